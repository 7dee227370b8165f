''' <summary>
''' A small web browser form with fake error pop-ups: TextBox1 supplies an address to the WebBrowser
''' control, and two buttons step back and forward through the control's own history. Each typed
''' address and each completed page URL is appended to ListBox1 on Form2's default instance, and the
''' History menu shows that same instance modally. Almost every handler also shows a critical MsgBox
''' whose text is fixed and shown unconditionally, so it appears whatever the browser really did.
''' Every MsgBox is modal, so the code after it waits until the user dismisses the box.
''' </summary>
Public Class Form1
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        MsgBox("345t6432gfq453g43ygt87347b 9t", vbCritical, "4t4f4tggr")
        ' GoForward returns False and stays put when there is no forward entry. That return value
        ' is ignored here.
        WebBrowser1.GoForward()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        MsgBox("unknown Global error in | filesafev2.dll", vbCritical, "4t4f4tggr")
        ' As with the forward button, GoBack does nothing when there is no earlier page, and the
        ' result is not checked.
        WebBrowser1.GoBack()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The text is passed as typed. A bare host such as the one used in Form1_Load is accepted
        ' as well as a full URL.
        WebBrowser1.Navigate(TextBox1.Text)
        ' This records the typed text, and DocumentCompleted later adds the resolved URL too. So
        ' typing google.com can leave two entries for one visit, "google.com" and the full address
        ' the page ended on.
        Form2.ListBox1.Items.Add(TextBox1.Text)
        ' This pop-up runs right after the Add above, so it appears on every click even though the
        ' entry was stored.
        MsgBox("failed to save history to memory", vbCritical, "4t4f4tggr")
    End Sub

    Private Sub HistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HistoryToolStripMenuItem.Click
        ' ShowDialog blocks this form until Form2 is closed. Because the default instance is
        ' reused, it lists everything added so far in this run.
        Form2.ShowDialog()

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MsgBox("there was an error while trying to load: C:\Windows\System32\yourmomloader.dll reinstalling the program may fix this problem", vbCritical, "ERROR CODE [ 69 ]")
        ' Navigate is asynchronous, so the rest of this handler runs before the first page
        ' finishes loading.
        WebBrowser1.Navigate("google.com")
        ' The history is seeded with the https form, while Navigate gets the bare host.
        ' DocumentCompleted then appends the address actually reached.
        Form2.ListBox1.Items.Add("https://google.com")
        ' Load finishes before any DocumentCompleted can be raised on the UI thread, so script
        ' error dialogs are suppressed before the first page renders.
        WebBrowser1.ScriptErrorsSuppressed = True
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        MsgBox("there was an error while trying to load: C:\Windows\System32\Filesahgerfpi49dx.dll reinstalling the program may fix this problem", vbCritical, "ERROR CODE [ 69 ]")
        ' Url holds the address the document ended on, after any redirect, so the box shows that
        ' rather than what was typed.
        TextBox1.Text = WebBrowser1.Url.ToString
        ' DocumentCompleted can fire more than once for a page that has frames, so one visit may
        ' add several entries here.
        Form2.ListBox1.Items.Add(WebBrowser1.Url.ToString)
        MsgBox("failed to save history to memory", vbCritical, "4t4f4tggr")
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The box is shown on every tick while Timer1 is enabled. Since ticks keep arriving during
        ' a modal box, several boxes can pile up.
        MsgBox("there was an error while trying to load: C:\Windows\System32\yourmomloader.dll reinstalling the program may fix this problem", vbCritical, "ERROR CODE [ 69 ]")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' The handler only shows a message. It never closes the form or the application, so the
        ' Exit menu item leaves the window open.
        MsgBox("there was an error while trying to load: C:\Windows\System32\applicationkiller.dll reinstalling the program may fix this problem", vbCritical, "I guess you're stuck here now")
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' e.Cancel is never set, so the form still closes once all 30 modal boxes in this handler
        ' have been dismissed one after another.
        MsgBox("there was an error while trying to load: C:\Windows\System32\sys.dll reinstalling the program may fix this problem", vbCritical, "345tr4t")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pckilller.dll reinstalling the program may fix this problem", vbCritical, "4tgw")
        MsgBox("there was an error while trying to load: C:\Windows\System32\PCoptimizerproinstaller.exe reinstalling the program may fix this problem", vbCritical, "5yg5a4e3")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker.exe reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker1.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")

        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker2.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker3.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker4.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker5.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker6.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker7.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker8.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker9.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker10.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker11.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")
        MsgBox("there was an error while trying to load: C:\Windows\System32\pcfucker12.dll reinstalling the program may fix this problem", vbCritical, "4tygsrf")

        MsgBox("there was an error while trying to load: C:\Windows\System32\syskiller.dll reinstalling the program may fix this problem", vbCritical, "$E45t")
        MsgBox("there was an error while trying to load: C:\Windows\System32\unale.dll reinstalling the program may fix this problem", vbCritical, "543tydfd")
        MsgBox("there was an error while trying to load: C:\Windows\System32\funny.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        ' The last eleven boxes repeat identical text and title, so the user sees the same message
        ' eleven times in a row.
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")
        MsgBox("there was an error while trying to load: C:\Windows\System32\iexplorekill.dll reinstalling the program may fix this problem", vbCritical, "4t4fgr")

    End Sub
End Class
