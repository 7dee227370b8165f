' A stand-in for the browser engine that Mono's WebBrowser control loads when MONO_BROWSER_ENGINE=webkit.
' It keeps the history of addresses and raises the load events for each page, but fetches and draws no page.
Public Class WebBrowser
    Implements IWebBrowser, INavigation

    Private ReadOnly Pages As New List(Of String)
    Private Current As Integer = -1
    Private Context As SynchronizationContext
    Private ReadOnly CurrentDocument As New Document(Me)

    Friend ReadOnly Property Url As String
        Get
            Return If(Current < 0, Nothing, Pages(Current))
        End Get
    End Property

    Public Function Load(handle As IntPtr, width As Integer, height As Integer) As Boolean Implements IWebBrowser.Load
        Context = SynchronizationContext.Current
        Return True
    End Function

    ''' <summary>
    ''' Makes the address absolute as a browser does ("google.com" becomes "http://google.com/"), drops the pages
    ''' after the current one and loads the new page; an address that is empty or not one is ignored.
    ''' </summary>
    Public Sub Go(url As String) Implements INavigation.Go
        Dim address As Uri = Nothing
        If Not Uri.TryCreate(url, UriKind.Absolute, address) AndAlso Not Uri.TryCreate("http://" & url, UriKind.Absolute, address) Then Return
        Pages.RemoveRange(Current + 1, Pages.Count - Current - 1)
        Pages.Add(address.AbsoluteUri)
        Current += 1
        Raise(address.AbsoluteUri)
    End Sub

    Public Function Back() As Boolean Implements INavigation.Back
        If Not CanGoBack Then Return False
        Current -= 1
        Raise(Pages(Current))
        Return True
    End Function

    Public Function Forward() As Boolean Implements INavigation.Forward
        If Not CanGoForward Then Return False
        Current += 1
        Raise(Pages(Current))
        Return True
    End Function

    ''' <summary>
    ''' Raises the load events of a page on the UI thread after the caller returns, as loading is asynchronous.
    ''' </summary>
    Private Sub Raise(address As String)
        Context.Post(Sub(state)
                         RaiseEvent LoadStarted(Me, New LoadStartedEventArgs(address, Nothing))
                         RaiseEvent LoadCommited(Me, New LoadCommitedEventArgs(address))
                         RaiseEvent LoadFinished(Me, New LoadFinishedEventArgs(address))
                     End Sub, Nothing)
    End Sub

    Public ReadOnly Property CanGoBack As Boolean Implements INavigation.CanGoBack
        Get
            Return Current > 0
        End Get
    End Property

    Public ReadOnly Property CanGoForward As Boolean Implements INavigation.CanGoForward
        Get
            Return Current < Pages.Count - 1
        End Get
    End Property

    Public ReadOnly Property HistoryCount As Integer Implements INavigation.HistoryCount
        Get
            Return Pages.Count
        End Get
    End Property

    Public ReadOnly Property Navigation As INavigation Implements IWebBrowser.Navigation
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property Document As IDocument Implements IWebBrowser.Document
        Get
            Return CurrentDocument
        End Get
    End Property

    Public Property Offline As Boolean Implements IWebBrowser.Offline

    ' Nothing is drawn, so the control's calls about its window, size and focus have nothing to do, nor has its
    ' Refresh, which it calls whenever the form is enabled again, for instance after each message box.
    Public Sub Reload() Implements INavigation.Reload
    End Sub

    Public Sub Reload([option] As ReloadOption) Implements INavigation.Reload
    End Sub

    Public Sub Shutdown() Implements IWebBrowser.Shutdown
    End Sub

    Public Sub FocusIn(focus As FocusOption) Implements IWebBrowser.FocusIn
    End Sub

    Public Sub FocusOut() Implements IWebBrowser.FocusOut
    End Sub

    Public Sub Activate() Implements IWebBrowser.Activate
    End Sub

    Public Sub Deactivate() Implements IWebBrowser.Deactivate
    End Sub

    Public Sub Resize(width As Integer, height As Integer) Implements IWebBrowser.Resize
    End Sub

    Public Sub Render(data As Byte()) Implements IWebBrowser.Render
        Throw New NotSupportedException()
    End Sub

    Public Sub Render(html As String) Implements IWebBrowser.Render
        Throw New NotSupportedException()
    End Sub

    Public Sub Render(html As String, uri As String, contentType As String) Implements IWebBrowser.Render
        Throw New NotSupportedException()
    End Sub

    Public Sub ExecuteScript(script As String) Implements IWebBrowser.ExecuteScript
        Throw New NotSupportedException()
    End Sub

    Public ReadOnly Property Initialized As Boolean Implements IWebBrowser.Initialized
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public ReadOnly Property Window As IWindow Implements IWebBrowser.Window
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public Sub Home() Implements INavigation.Home
        Throw New NotSupportedException()
    End Sub

    Public Sub [Stop]() Implements INavigation.Stop
        Throw New NotSupportedException()
    End Sub

    Public Sub Go(index As Integer) Implements INavigation.Go
        Throw New NotSupportedException()
    End Sub

    Public Sub Go(index As Integer, relative As Boolean) Implements INavigation.Go
        Throw New NotSupportedException()
    End Sub

    Public Sub Go(url As String, flags As LoadFlags) Implements INavigation.Go
        Throw New NotSupportedException()
    End Sub

    Public Event KeyDown As NodeEventHandler Implements IWebBrowser.KeyDown
    Public Event KeyPress As NodeEventHandler Implements IWebBrowser.KeyPress
    Public Event KeyUp As NodeEventHandler Implements IWebBrowser.KeyUp
    Public Event MouseClick As NodeEventHandler Implements IWebBrowser.MouseClick
    Public Event MouseDoubleClick As NodeEventHandler Implements IWebBrowser.MouseDoubleClick
    Public Event MouseDown As NodeEventHandler Implements IWebBrowser.MouseDown
    Public Event MouseEnter As NodeEventHandler Implements IWebBrowser.MouseEnter
    Public Event MouseLeave As NodeEventHandler Implements IWebBrowser.MouseLeave
    Public Event MouseMove As NodeEventHandler Implements IWebBrowser.MouseMove
    Public Event MouseUp As NodeEventHandler Implements IWebBrowser.MouseUp
    Public Event Focus As EventHandler Implements IWebBrowser.Focus
    ' Declared with its parameters: a delegate type with a return value cannot be named in a Visual Basic event.
    Public Event CreateNewWindow(sender As Object, e As CreateNewWindowEventArgs) Implements IWebBrowser.CreateNewWindow
    Public Event Alert As AlertEventHandler Implements IWebBrowser.Alert
    Public Event LoadStarted As LoadStartedEventHandler Implements IWebBrowser.LoadStarted
    Public Event LoadCommited As LoadCommitedEventHandler Implements IWebBrowser.LoadCommited
    Public Event ProgressChanged As ProgressChangedEventHandler Implements IWebBrowser.ProgressChanged
    Public Event LoadFinished As LoadFinishedEventHandler Implements IWebBrowser.LoadFinished
    Public Event StatusChanged As StatusChangedEventHandler Implements IWebBrowser.StatusChanged
    Public Event SecurityChanged As SecurityChangedEventHandler Implements IWebBrowser.SecurityChanged
    Public Event ContextMenuShown As ContextMenuEventHandler Implements IWebBrowser.ContextMenuShown
    Public Event NavigationRequested As NavigationRequestedEventHandler Implements IWebBrowser.NavigationRequested
End Class
