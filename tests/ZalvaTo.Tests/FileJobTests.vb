''' <summary>
''' Tests of start-up and the file jobs, driving the real main form through the Driver helpers on
''' the test thread. Each test writes or deletes the port information file before StartMainForm, so
''' the labels it checks come from known settings. StartAndLoad adds the two-record HEX file, loaded
''' through step 2. Dispose disposes the form and deletes the temporary HEX file.
''' </summary>
Public Class FileJobTests
    Implements IDisposable

    Private Main As SerComm
    Private ReadOnly HexFile As String = Path.Combine(Path.GetTempPath(), "zalvato-test.hex")

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Main is still Nothing if a test fails before the form starts.
        Main?.Dispose()
        File.Delete(HexFile)
    End Sub

    Private Sub StartAndLoad()
        ' Parity 0 indexes PortPStr to "None".
        WritePortFile("COM7", 9600, 8, 0, 1)
        Main = StartMainForm()
        LoadHexFile(Main, HexFile)
    End Sub

    <Fact>
    Public Sub StartShowsThePortFileSettings()
        WritePortFile("COM7", 9600, 7, 2, 2)
        Main = StartMainForm()
        ' Parity 2 indexes PortPStr to "Even", while data bits and stop bits show as written.
        Assert.Equal({"COM7", "9600", "7", "Even", "2"}, Labels(Main))
        Assert.Equal("Buffer cleared.", Main.StatusLbl.Text)
        Assert.Equal(DesignerTitle(), Main.Text)
        Assert.Equal("Version:1.0.0", Main.VerLbl.Text)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub StartWithoutAWholePortFileSaysSoAndWritesTheDefaults(cutShort As Boolean)
        File.Delete(PortFile)
        ' Holds three of the six lines, so both cases count as no whole file.
        If cutShort Then File.WriteAllLines(PortFile, {"Caution", "COM7", "9600"})
        ' Set up before start, because the box shows while the form loads and blocks until the
        ' timer answers it.
        Dim told = AnswerMessageBox(DialogResult.OK)
        Main = StartMainForm()
        Assert.True(told())
        Assert.Equal({"COM2", "2400", "8", "None", "1"}, Labels(Main))
        ' Skip(1) drops the "Caution" line, and parity is written as its number, so "None" is
        ' stored as 0.
        Assert.Equal({"COM2", "2400", "8", "0", "1"}, File.ReadAllLines(PortFile).Skip(1))
    End Sub

    <Fact>
    Public Sub LoadDropsDoubleQuotesAndEndsLinesWithCR()
        StartAndLoad()
        Assert.Equal(":0300000002003EBB" & vbCr & ":00000001FF" & vbCr, Main.HexRTB.Text)
        Assert.Equal(Main.Tag & "zalvato-test.hex", Main.Text)
        Assert.True(Main.MnuFileSave.Enabled AndAlso Main.MnuFileSaveAs.Enabled)
    End Sub

    <Fact>
    Public Sub SaveEmptiesTheFileAndWritesTheBuffer()
        StartAndLoad()
        Main.MnuFileSave.PerformClick()
        WaitForStatus(Main, "Buffer saved to file.")
        ' The file held quotes and CR LF ends, so equality with the buffer shows it was emptied
        ' before writing.
        Assert.Equal(Main.HexRTB.Text, File.ReadAllText(HexFile))
    End Sub

    <Fact>
    Public Sub ClearBufferAsksFirst()
        StartAndLoad()
        Dim asked = AnswerMessageBox(DialogResult.No)
        Main.MnuActClrBuf.PerformClick()
        Assert.True(asked())
        ' Answering No leaves the loaded buffer as it is.
        Assert.NotEqual("", Main.HexRTB.Text)
        AnswerMessageBox(DialogResult.Yes)
        Main.MnuActClrBuf.PerformClick()
        WaitForStatus(Main, "Buffer cleared.")
        Assert.Equal("", Main.HexRTB.Text)
        Assert.False(Main.MnuFileSave.Enabled)
    End Sub

    <Fact>
    Public Sub QuitEndsTheProgram()
        WritePortFile("COM7", 9600, 8, 0, 1)
        ' Runs as a separate process because only ending the whole program shows that quitting
        ' works.
        Using program = Process.Start("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZalvaTo.exe"))
            Dim title = DesignerTitle()
            ' The anchored name matches only the main window's exact title, and --sync waits until
            ' it shows.
            Using xdo = Process.Start("xdotool", $"search --sync --onlyvisible --name ""^{title}$"" windowfocus key alt+F4")
                xdo.WaitForExit(30000)
            End Using
            Assert.True(program.WaitForExit(30000))
            Assert.Equal(0, program.ExitCode)
        End Using
    End Sub
End Class
