''' <summary>
''' One test for each job of the program, run as a user runs it, with the stand-in browser engine of stubs/.
''' </summary>
<FixtureLifeCycle(LifeCycle.InstancePerTestCase)>
Public Class Form1Tests
    ' The captions of the boxes of Load, DocumentCompleted and the timer, and of those of GO, "<", ">" and saving.
    Private Const LoadErrorBox = "ERROR CODE [ 69 ]", FailedBox = "4t4f4tggr", MainWindow = "Internet Explorer v0.069"

    ''' <summary>
    ''' NUnit builds a new fixture for each test because of InstancePerTestCase, so each test gets
    ''' its own ProgramRun and its log starts empty.
    ''' </summary>
    Private ReadOnly Run As New ProgramRun()

    ' The Load box, the main window, then the two boxes of DocumentCompleted for the start page.
    Private ReadOnly StartLog As String() = {LoadErrorBox, MainWindow, LoadErrorBox, FailedBox}

    <Test> Public Sub StartShowsItsBoxThenTheWindowAndLoadsGoogle()
        Run.Run(Sub()
                    Assert.That(Run.Log, [Is].EqualTo(StartLog))
                    Assert.That(Run.Form1.TextBox1.Text, [Is].EqualTo("http://google.com/"))
                    ' The history holds two entries: the address as entered, then the address the
                    ' page completed at.
                    Assert.That(Run.History, [Is].EqualTo({"https://google.com", "http://google.com/"}))
                End Sub)
    End Sub

    <Test> Public Sub GoLoadsTheTypedAddressAndAddsBothToTheHistory()
        Run.Run(Sub()
                    For Each page In {"a", "b"}
                        Dim before = Run.Log.Count, history = Run.History.Count
                        Run.Go("example.org/" & page, "http://example.org/" & page)
                        ' The page may complete while the save box is still open, so the boxes' order is not fixed.
                        Assert.That(Run.Log.Skip(before), [Is].EquivalentTo({FailedBox, LoadErrorBox, FailedBox}))
                        ' Each GO adds two entries, the typed address and the resolved one. Two
                        ' pages therefore add four entries in all.
                        Assert.That(Run.History.Skip(history), [Is].EqualTo({"example.org/" & page, "http://example.org/" & page}))
                    Next
                End Sub)
    End Sub

    <Test> Public Sub BackShowsItsBoxThenLoadsTheEarlierPage()
        Run.Run(Sub()
                    Run.Go("example.org/a", "http://example.org/a")
                    Dim before = Run.Log.Count
                    ' Back returns to the start page without dropping "example.org/a", because
                    ' only Go removes the pages after the current one.
                    Run.Click(Run.Form1.Button2, "http://google.com/")
                    Assert.That(Run.Log.Skip(before), [Is].EqualTo({FailedBox, LoadErrorBox, FailedBox}))
                    Assert.That(Run.History.Last(), [Is].EqualTo("http://google.com/"))
                End Sub)
    End Sub

    ''' <summary>
    ''' Right after start the stub's history holds one page, so CanGoBack is False. Back then posts
    ''' no load events, and only the button's own box is logged.
    ''' </summary>
    <Test> Public Sub BackWithNoEarlierPageShowsOnlyItsBox()
        Run.Run(Sub()
                    Run.Form1.Button2.PerformClick()
                    Application.DoEvents() ' runs the page events, had any been posted
                    Assert.That(Run.Log.Skip(StartLog.Length), [Is].EqualTo({FailedBox}))
                    Assert.That(Run.Form1.TextBox1.Text, [Is].EqualTo("http://google.com/"))
                    Assert.That(Run.History, [Is].EqualTo({"https://google.com", "http://google.com/"}))
                End Sub)
    End Sub

    <Test> Public Sub ForwardShowsItsBoxThenLoadsTheLaterPage()
        Run.Run(Sub()
                    Run.Go("example.org/a", "http://example.org/a")
                    ' Back leaves "example.org/a" in the history after the current page, so the
                    ' Forward click below can load it again.
                    Run.Click(Run.Form1.Button2, "http://google.com/")
                    Dim before = Run.Log.Count
                    Run.Click(Run.Form1.Button3, "http://example.org/a")
                    Assert.That(Run.Log.Skip(before), [Is].EqualTo({FailedBox, LoadErrorBox, FailedBox}))
                    Assert.That(Run.History.Last(), [Is].EqualTo("http://example.org/a"))
                End Sub)
    End Sub

    <Test> Public Sub HistoryOpensAsADialogListingTheHistoryEachTime()
        Run.Run(Sub()
                    Run.Form1.HistoryToolStripMenuItem.PerformClick()
                    Run.Form1.HistoryToolStripMenuItem.PerformClick()
                    ' Each opening logs the box before the dialog, then the dialog's list, then
                    ' the box after it. The two identical halves show that reopening adds nothing
                    ' to the history.
                    Dim opened = {"4t4fgr", "Form2: https://google.com http://google.com/", "436ttt6g34432t89t34t76"}
                    Assert.That(Run.Log.Skip(StartLog.Length), [Is].EqualTo(opened.Concat(opened)))
                End Sub)
    End Sub

    <Test> Public Sub TimerShowsItsBoxOnEachTick()
        Run.Run(Sub()
                    ' A short interval makes two ticks arrive well within WaitUntil's ten-second
                    ' deadline.
                    Run.Form1.Timer1.Interval = 50
                    ' At least two boxes must follow the start log. Every later box must carry the
                    ' load error caption, including any tick that comes before Stop.
                    Run.WaitUntil(Function() Run.Log.Count >= StartLog.Length + 2)
                    Run.Form1.Timer1.Stop()
                    Assert.That(Run.Log.Skip(StartLog.Length), [Is].All.EqualTo(LoadErrorBox))
                End Sub)
    End Sub

    <Test> Public Sub ExitShowsItsBoxAndTheWindowStaysOpen()
        Run.Run(Sub()
                    Run.Form1.ExitToolStripMenuItem.PerformClick()
                    Assert.That(Run.Log.Skip(StartLog.Length), [Is].EqualTo({"I guess you're stuck here now"}))
                    ' The window is closed afterwards by ProgramRun once the steps return, so this
                    ' checks only that Exit itself leaves it open.
                    Assert.That(Run.Form1.Visible AndAlso Not Run.Form1.IsDisposed)
                End Sub)
    End Sub

    <Test> Public Sub ClosingShowsThirtyBoxesInTurnThenCloses()
        ' With no steps, ProgramRun closes the window as soon as the start page has completed.
        ' Every box logged after the start log therefore comes from closing.
        Run.Run()
        ' The expected boxes are 3 + 13 + 2 + 12 = 30 in all, logged in the order they are closed.
        Dim boxes = {"345tr4t", "4tgw", "5yg5a4e3"}.Concat(Enumerable.Repeat("4tygsrf", 13)).Concat({"$E45t", "543tydfd"}).Concat(Enumerable.Repeat("4t4fgr", 12))
        Assert.That(Run.Log.Skip(StartLog.Length), [Is].EqualTo(boxes))
        ' Main has returned, so the window must have closed and been disposed after the last box.
        Assert.That(Run.Form1.IsDisposed)
    End Sub
End Class
