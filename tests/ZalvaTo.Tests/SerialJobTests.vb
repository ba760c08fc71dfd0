Imports System.Threading.Tasks

''' <summary>
''' The serial jobs over the trainer stand-in (stubs/trainer.sh), which tests/run.sh starts; the
''' process runs with the modem-line shim.
''' </summary>
Public Class SerialJobTests
    Implements IDisposable

    ''' <summary>
    ''' Each path is taken from the environment, with a default when the variable is unset.
    ''' </summary>
    Private ReadOnly Port As String = If(Environment.GetEnvironmentVariable("PORT"), "/dev/ttyUSB0")
    Private ReadOnly TrainerEnd As String = If(Environment.GetEnvironmentVariable("TRAINER"), "/tmp/zalvato-trainer")
    ''' <summary>
    ''' Collects what the form sends, so a download can be compared with the buffer.
    ''' </summary>
    Private ReadOnly Received As String = If(Environment.GetEnvironmentVariable("RECEIVED"), "/tmp/zalvato-received.hex")
    Private ReadOnly HexFile As String = Path.Combine(Path.GetTempPath(), "zalvato-serial.hex")
    Private Main As SerComm

    Private Sub Start(portName As String)
        WritePortFile(portName, 9600, 8, 0, 1)
        Main = StartMainForm()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Main must be set, so every test calls Start first.
        Main.SerPort.Close()
        Main.Dispose()
        File.Delete(HexFile)
    End Sub

    <Fact>
    Public Sub OpenClosePortFollowsTheLabel()
        Start(Port)
        Main.MnuActOCPort.PerformClick()
        Assert.True(Main.SerPort.IsOpen)
        Assert.Equal("Open", Main.PortStatusLbl.Text)
        Assert.True(Main.MnuFileUL.Enabled)
        Main.MnuActOCPort.PerformClick()
        Assert.False(Main.SerPort.IsOpen)
        Assert.Equal("Closed", Main.PortStatusLbl.Text)
        Assert.False(Main.MnuFileUL.Enabled)
    End Sub

    <Fact>
    Public Sub OpenPortThatDoesNotExistSaysSo()
        ' The suffix gives a name that matches no device, so opening fails and the box shows.
        Start(Port & "-missing")
        Dim told = AnswerMessageBox(DialogResult.OK)
        Main.MnuActOCPort.PerformClick()
        Assert.True(told())
        Assert.Equal("Closed", Main.PortStatusLbl.Text)
    End Sub

    <Fact>
    Public Sub DownloadSendsTheBufferOnlyWhenConfirmed()
        Start(Port)
        LoadHexFile(Main, HexFile)
        Main.MnuActOCPort.PerformClick()
        ' Emptied so the file holds only this test's download.
        File.WriteAllText(Received, "")
        ' Cancel first: nothing may be sent, and the status must say the download was cancelled.
        AnswerMessageBox(DialogResult.Cancel)
        Main.MnuFileDL.PerformClick()
        WaitForStatus(Main, "Download cancelled.")
        AnswerMessageBox(DialogResult.OK)
        Main.MnuFileDL.PerformClick()
        ' Eight bits per character: two records of 18 and 12 characters with CR ends make 30, so
        ' 240 bits.
        WaitForStatus(Main, $"Download completed.. Bits transmitted: {Main.HexRTB.TextLength * 8}.")
        ' Bytes can still be reaching the file after the status shows.
        PumpUntil(Function() File.ReadAllText(Received).Length >= Main.HexRTB.TextLength)
        Assert.Equal(Main.HexRTB.Text, File.ReadAllText(Received))
    End Sub

    <Fact>
    Public Sub UploadDropsWhatComesBeforeTheFirstRecord()
        Start(Port)
        Main.MnuActOCPort.PerformClick()
        File.WriteAllText(TrainerEnd, "stale")
        ' The five stale bytes wait unread when the upload starts, so the test shows they are
        ' dropped.
        PumpUntil(Function() Main.SerPort.BytesToRead = 5)
        Main.MnuFileUL.PerformClick()
        ' The end record starts at index 21 (2 + 17 + 2), so the count is 21 + 12 = 33 bytes, 264
        ' bits, and its final LF is left unread.
        Dim sent = "~~:0300000002003EBB" & vbCrLf & ":00000001FF" & vbCrLf
        Task.Run(Sub()
                     ' The delay lets the upload start waiting before the records arrive.
                     Threading.Thread.Sleep(1000)
                     File.WriteAllText(TrainerEnd, sent)
                     ' Ends a read that would wait for ever, so that a failing test does not hang.
                     Threading.Thread.Sleep(20000)
                     Main.SerPort.Close()
                 End Sub)
        ' All bytes up to the one after the end record count; the stale ones were dropped first.
        WaitForStatus(Main, $"Upload completed. Bits received: {(sent.IndexOf(":00000001FF") + 12) * 8}.")
        ' The first record keeps its CR LF, but the end record ends at its CR because the read
        ' stops there.
        Assert.Equal(":0300000002003EBB" & vbCrLf & ":00000001FF" & vbCr, Main.HexRTB.Text)
    End Sub

    <Fact>
    Public Sub UploadLeavesTheWindowWorkingAndClosingThePortCancelsIt()
        Start(Port)
        Main.MnuActOCPort.PerformClick()
        Dim waiting As String = Nothing
        ' The main form is shown already, so this acts on the next tick: one that comes while the
        ' upload waits only if the window keeps working.
        WhenShown("SerComm", Sub(f)
                                 ' Records the status shown while the upload waits, then closes
                                 ' the port, which must cancel it.
                                 waiting = Main.StatusLbl.Text
                                 Main.MnuActOCPort.PerformClick()
                             End Sub)
        Task.Run(Sub()
                     ' Ends a read that blocks the window, so that a failing test does not hang.
                     Threading.Thread.Sleep(10000)
                     ' If no tick came by now, the read is blocking; the end record releases it so
                     ' the test fails instead of hanging.
                     If waiting Is Nothing Then File.WriteAllText(TrainerEnd, ":00000001FF" & vbCrLf)
                 End Sub)
        Main.MnuFileUL.PerformClick()
        WaitForStatus(Main, "Upload cancelled.")
        Assert.Equal("Ready for upload . . .", waiting)
    End Sub

    <Fact>
    Public Sub ChangePortSettingsAppliesAndResets()
        ' A second name for the stand-in's port, so that one of the two is not the first port listed.
        Dim other = Port & "-2"
        ' -f replaces a link left over from an earlier run.
        Process.Start("ln", $"-sf {Port} {other}").WaitForExit()
        ' Taking the last listed of the two means the dialog's first entry cannot match the saved
        ' port by chance.
        Dim saved = Ports.SerialPort.GetPortNames().Last(Function(p) p = Port OrElse p = other)
        Start(saved)
        Dim opened As String = Nothing
        WhenShown("PortDlg", Sub(f)
                                 Dim dlg = DirectCast(f, PortDlg)
                                 ' What the dialog selects on opening, before any change.
                                 opened = dlg.PortCmb.Text
                                 dlg.PortCmb.SelectedItem = Port
                                 dlg.BRCmb.SelectedItem = "4800"
                                 dlg.DBCmb.SelectedItem = "7"
                                 dlg.PCmb.SelectedItem = "Odd"
                                 dlg.SBCmb.SelectedItem = "2"
                                 dlg.ApplyBtn.PerformClick()
                             End Sub)
        Main.MnuActChgPort.PerformClick()
        ' Removed before the asserts so a failing one does not leave the link behind.
        File.Delete(other)
        Assert.Equal(saved, opened)
        Assert.Equal({Port, "4800", "7", "Odd", "2"}, Labels(Main))
        ' Parity is stored as its index, so "Odd" is written as 1.
        Assert.Equal({Port, "4800", "7", "1", "2"}, File.ReadAllLines(PortFile).Skip(1))
        Dim shown As String() = Nothing
        WhenShown("PortDlg", Sub(f)
                                 Dim dlg = DirectCast(f, PortDlg)
                                 dlg.BRCmb.SelectedItem = "110"
                                 dlg.PCmb.SelectedItem = "Space"
                                 ' Reset must go back to the applied settings, not to the defaults
                                 ' or to the unapplied 110 and Space.
                                 dlg.ResetBtn.PerformClick()
                                 shown = {dlg.PortCmb.Text, dlg.BRCmb.Text, dlg.DBCmb.Text, dlg.PCmb.Text, dlg.SBCmb.Text}
                                 ' Closing without Apply leaves the saved settings unchanged.
                                 dlg.Close()
                             End Sub)
        Main.MnuActChgPort.PerformClick()
        Assert.Equal({Port, "4800", "7", "Odd", "2"}, shown)
    End Sub
End Class
