Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' Each test starts frmMain as the program shows it, in a temporary working folder of its own.
' The settings are set in memory only; no test saves the user's settings file.
Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' Shared default settings instance; Start writes _picked and _exe here before each form is
    ''' built, so the form reads the test's values when it starts.
    ''' </summary>
    Private ReadOnly settings As Global.MugenAI.My.MySettings = Global.MugenAI.My.MySettings.Default
    ''' <summary>
    ''' A fresh random folder name for each test instance, created by Start and deleted by Dispose.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private form As Global.MugenAI.frmMain

    ''' <summary>
    ''' Order matters: the files and the batch must exist and the current directory must point at
    ''' the folder before the form is created. Otherwise the form's start-up scan and PLAY would use
    ''' another directory.
    ''' </summary>
    Private Function Start(picked As String, exe As String, ParamArray files As String()) As Global.MugenAI.frmMain
        Directory.CreateDirectory(folder)
        For Each name As String In files
            File.WriteAllText(Path.Combine(folder, name), "")
        Next
        ' PLAY hands ai_brinetix.bat to the system, which under Mono needs the exec bit.
        File.WriteAllText(Path.Combine(folder, "ai_brinetix.bat"), "")
        ' WaitForExit makes sure the bit is set before any test presses PLAY.
        Process.Start("chmod", "+x " + Path.Combine(folder, "ai_brinetix.bat")).WaitForExit()
        Directory.SetCurrentDirectory(folder)
        settings._picked = picked
        settings._exe = exe
        form = New Global.MugenAI.frmMain()
        form.Show()
        ' Lets pending messages run, so the form's start-up work is finished before the caller
        ' asserts.
        Application.DoEvents()
        Return form
    End Function

    ' Types each line into whatever modal window is open, one per timer tick.
    Private Sub Answer(ParamArray keys As String())
        ' Must be called before the click that opens the dialog. That click blocks until the
        ' dialog closes, and the ticks then fire inside the dialog's own message loop.
        Dim queue As New Queue(Of String)(keys)
        Dim timer As New Timer() With {.Interval = 700}
        AddHandler timer.Tick, Sub()
                                   ' The 700 ms gap gives each window time to open before keys
                                   ' arrive; the tick after the last key stops the timer.
                                   If queue.Count = 0 Then timer.Stop() Else SendKeys.Send(queue.Dequeue())
                               End Sub
        timer.Start()
    End Sub

    ' The window manager minimizes the window a moment after PLAY asks it to.
    Private Function Minimized(f As Form) As Boolean
        ' Polls twenty times at 100 ms, giving roughly two seconds before reporting False.
        For i As Integer = 1 To 20
            Application.DoEvents()
            If f.WindowState = FormWindowState.Minimized Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ''' <summary>
    ''' Expected batch text; flags start with a space so they follow the quoted name, and with ""
    ''' the line ends at "mugen.exe".
    ''' </summary>
    Private Function Batch(info As String, flags As String) As String
        Return "@echo off" + vbCrLf + vbCrLf + "REM (" + info + ") " + vbCrLf + vbCrLf +
            "start """" /d . ""mugen.exe""" + flags + vbCrLf + "exit /b"
    End Function

    ' Under Mono, closing the first form shown on a thread ends that thread's message loop, and
    ' the next test's dialogs would close at once: forms are hidden instead.
    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then form.Hide()
        ' Leaves the folder before deleting it, since it is still the working directory.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub StartRestoresModeAndFindsGameInFolder()
        ' With _exe "NULL" the scan runs; it passes over MugenAI.exe and the text file and takes
        ' mugen.exe, while "b" restores the P2 mode.
        Dim f = Start("b", "NULL", "MugenAI.exe", "readme.txt", "mugen.exe")
        Assert.True(f.rbP2.Checked)
        Assert.True(f.rbP2.Font.Bold)
        Assert.False(f.rbNormal.Font.Bold)
        Assert.Equal("Disable P2 partner's AI (P4)", f.lblInfo.Text)
        Assert.Equal("mugen.exe", f.lblpath.Text)
        Assert.Equal("mugen.exe", settings._exe)
    End Sub

    <Fact>
    Public Sub StartShowsStoredGameWithoutScanning()
        ' kfm.exe is not in the folder, yet it is shown: a stored name is used as is.
        Dim f = Start("e", "kfm.exe", "mugen.exe")
        Assert.True(f.rbNormal.Font.Bold)
        Assert.Equal("Normal gameplay", f.lblInfo.Text)
        Assert.Equal("kfm.exe", f.lblpath.Text)
        Assert.Equal("kfm.exe", settings._exe)
    End Sub

    <Fact>
    Public Sub StartScanSkipsThisProgram()
        ' No other executable exists, so the label stays empty and the setting keeps "NULL".
        Dim f = Start("e", "NULL", "MugenAI.exe", "readme.txt")
        Assert.Equal("", f.lblpath.Text)
        Assert.Equal("NULL", settings._exe)
    End Sub

    <Fact>
    Public Sub PickedModeTurnsBoldIsStoredAndFocusesPlay()
        Dim f = Start("e", "mugen.exe")
        f.rbVS.PerformClick()
        Assert.True(f.rbVS.Font.Bold)
        Assert.False(f.rbNormal.Font.Bold)
        Assert.Equal("Disable both partner's AI (P3 and P4)", f.lblInfo.Text)
        Assert.Equal("c", settings._picked)
        Assert.Same(f.btnPlay, f.ActiveControl)
        f.Hide()
        ' A second form built from the same settings shows the stored letter "c" is read back as
        ' the VS choice.
        form = New Global.MugenAI.frmMain()
        form.Show()
        Assert.True(form.rbVS.Checked)
    End Sub

    <Fact>
    Public Sub PlayWritesBatchForEachModeAndMinimizes()
        Dim f = Start("e", "mugen.exe")
        Dim modes = {
            Tuple.Create(f.rbP1, "Disable P1 partner's AI (P3)", " -p1.ai 0 -p3.ai 0"),
            Tuple.Create(f.rbP2, "Disable P2 partner's AI (P4)", " -p2.ai 0 -p4.ai 0"),
            Tuple.Create(f.rbVS, "Disable both partner's AI (P3 and P4)", " -p1.ai 0 -p2.ai 0 -p3.ai 0 -p4.ai 0"),
            Tuple.Create(f.rbNormal, "Normal gameplay", "")}
        ' Each pass overwrites the same batch, so each read checks only the mode just clicked;
        ' minimizing is checked once at the end.
        For Each m In modes
            m.Item1.PerformClick()
            f.btnPlay.PerformClick()
            Assert.Equal(Batch(m.Item2, m.Item3), File.ReadAllText(Path.Combine(folder, "ai_brinetix.bat")))
        Next
        Assert.True(Minimized(f))
    End Sub

    <Fact>
    Public Sub BrowseStoresGameFromThisFolder()
        Dim f = Start("e", "mugen.exe", "mugen.exe", "kfm.exe")
        Answer("kfm.exe", "{ENTER}")
        f.btnBrowse.PerformClick()
        Assert.Equal("kfm.exe", f.lblpath.Text)
        Assert.Equal("kfm.exe", settings._exe)
    End Sub

    <Fact>
    Public Sub BrowseElsewhereWarnsAndKeepsStoredGame()
        Dim f = Start("a", "mugen.exe", "mugen.exe")
        Dim elsewhere As String = Path.Combine(folder, "other")
        Directory.CreateDirectory(elsewhere)
        File.WriteAllText(Path.Combine(elsewhere, "kfm.exe"), "")
        ' The first ENTER accepts the file dialog; the second closes the warning.
        Answer(Path.Combine(elsewhere, "kfm.exe"), "{ENTER}", "{ENTER}")
        f.btnBrowse.PerformClick()
        Assert.Equal("mugen.exe", settings._exe)
        Assert.Equal("mugen.exe", f.lblpath.Text)
        ' The warning launches nothing: the batch is not written.
        Assert.Equal("", File.ReadAllText("ai_brinetix.bat"))
    End Sub
End Class
