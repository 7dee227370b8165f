''' <summary>
''' Runs the program's own Main on the test's thread, which stays the one UI thread of Windows Forms under Mono.
''' Meanwhile the top message box is closed as a user closes it, and its caption logged; the history dialog is
''' logged with its list once shown, then closed. The steps run once the first page has completed; then the main
''' window is closed.
''' </summary>
Friend Class ProgramRun
    Friend ReadOnly Log As New List(Of String)
    Friend Form1 As iexplore.Form1
    Private Running As Boolean

    Friend Sub Run(Optional steps As Action = Nothing)
        ' Each run starts with new default instances, as a new process would.
        iexplore.My.MyProject.Forms.Form2 = Nothing
        Form1 = iexplore.My.MyProject.Forms.Form1
        Dim failure As ExceptionDispatchInfo = Nothing
        AddHandler Form1.Shown, Sub()
                                    Log.Add(Form1.Text)
                                    Try
                                        WaitUntil(Function() Form1.TextBox1.Text <> "")
                                        steps?.Invoke()
                                    Catch ex As Exception
                                        failure = ExceptionDispatchInfo.Capture(ex)
                                    End Try
                                    Form1.Close()
                                End Sub
        Dim context = SynchronizationContext.Current
        Running = True
        Dim closer As New Thread(Sub()
                                     Do While Running
                                         context.Post(AddressOf CloseTopWindow, Nothing)
                                         Thread.Sleep(20)
                                     Loop
                                 End Sub)
        closer.Start()
        GetType(iexplore.Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Running = False
        closer.Join()
        failure?.Throw()
    End Sub

    Private Sub CloseTopWindow(state As Object)
        If Not Running Then Return
        Dim box = Application.OpenForms.OfType(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm")
        If box IsNot Nothing Then
            Log.Add(box.Text)
            box.Close()
            Return
        End If
        Dim dialog = Application.OpenForms.OfType(Of iexplore.Form2)().FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
        If dialog IsNot Nothing Then
            Log.Add("Form2: " & String.Join(" ", History))
            dialog.Close()
        End If
    End Sub

    Friend ReadOnly Property History As List(Of String)
        Get
            Return iexplore.My.MyProject.Forms.Form2.ListBox1.Items.Cast(Of String)().ToList()
        End Get
    End Property

    ''' <summary>Types the address, clicks GO and waits until the page has completed.</summary>
    Friend Sub Go(address As String, resolved As String)
        Form1.TextBox1.Text = address
        Click(Form1.Button1, resolved)
    End Sub

    ''' <summary>Clicks the button and waits until the address box shows the page that it has completed.</summary>
    Friend Sub Click(button As Button, resolved As String)
        button.PerformClick()
        WaitUntil(Function() Form1.TextBox1.Text = resolved)
    End Sub

    Friend Sub WaitUntil(condition As Func(Of Boolean))
        Dim deadline = Date.Now.AddSeconds(10)
        Do Until condition()
            If Date.Now > deadline Then Throw New TimeoutException("The program did not reach the state in time.")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub
End Class
