Imports System.IO
Imports System.IO.Ports
Public Class SerComm

    ''' <summary>
    ''' SW is reused for both the hex file and the port settings file, and each use opens and closes
    ''' it within one method.
    ''' </summary>
    Dim SW As StreamWriter
    Dim SR As StreamReader
    Dim PR As StreamReader
    Dim DestFile As String
    Dim DestFileName As String
    Dim SrcFile As String
    Dim SrcFileName As String
    Dim TempStr As String
    ''' <summary>
    ''' HexStr holds the text being sent or received; its length times the data bits gives the bit
    ''' counts shown in the status label.
    ''' </summary>
    Dim HexStr As String
    ''' <summary>
    ''' EOS ends the receive loop once the end record is seen, and is reset before each upload.
    ''' </summary>
    Dim EOS As Boolean = False
    Dim I As Integer
    Dim FileState As Integer

    Private Sub MnuFileOpen_Click(sender As System.Object, e As System.EventArgs) Handles MnuFileOpen.Click
        OpenFileDlg.Filter = "HEX Files (*.hex)|*.hex"
        If OpenFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SrcFile = OpenFileDlg.FileName
            SrcFileName = OpenFileDlg.SafeFileName
            ' State 2 makes the timer call OpenFile and then queue state 3.
            UpdateStatus(2)
        End If
    End Sub

    Private Sub OpenFile()
        SR = My.Computer.FileSystem.OpenTextFileReader(SrcFile)
        HexRTB.Text = ""
        Do Until SR.EndOfStream
            TempStr = SR.ReadLine
            ' Each line is copied one character at a time with double-quote characters dropped,
            ' and a carriage return is added at its end, so a line holding "":00"" becomes ":00".
            For I = 1 To Len(TempStr)
                If Asc(Mid(TempStr, I, 1)) <> 34 Then
                    HexRTB.Text = HexRTB.Text + Mid(TempStr, I, 1)
                End If
            Next I
            HexRTB.Text = HexRTB.Text + vbCr
        Loop
        SR.Close()
        Me.Text = SWName + " - " + SrcFileName
        ' The destination is set to the opened file, so Save writes back to it without showing a
        ' dialog.
        DestFile = SrcFile
        DestFileName = SrcFileName
        MnuFileSave.Enabled = True
        MnuFileSaveAs.Enabled = True
        StatusLbl.Text = "File loaded to buffer."
    End Sub

    Private Sub SaveFile()
        ' Truncating first and then appending leaves the file holding exactly the buffer text.
        File.WriteAllText(DestFile, "")
        SW = File.AppendText(DestFile)
        SW.Write(HexRTB.Text)
        SW.Close()
        Me.Text = SWName + " - " + DestFileName
        StatusLbl.Text = "Buffer saved to file."
    End Sub

    Private Sub MnuFileDL_Click(sender As System.Object, e As System.EventArgs) Handles MnuFileDL.Click
        If SerPort.IsOpen = False Then
            SerPort.Open()
        End If
        ' State 7 asks the user to confirm before anything is sent.
        UpdateStatus(7)
    End Sub

    Private Sub MnuActClrBuf_Click(sender As System.Object, e As System.EventArgs) Handles MnuActClrBuf.Click
        Msg = MsgBox("Are you sure you want to clear the buffer?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Msg = vbYes Then
            ' State 0 empties the buffer and then queues state 4, which resets the title and the
            ' file menus.
            UpdateStatus(0)
        End If
    End Sub
    Private Sub GetPortInfo()
        On Error GoTo L0
        ' The file holds a caution line, which is skipped, then port name, baud rate, data bits,
        ' parity and stop bits, one per line, in the order UpdatePortSettings writes them.
        PR = My.Computer.FileSystem.OpenTextFileReader(PortFile)
        PR.ReadLine()
        PortNumber = PR.ReadLine
        ' Val returns 0 for text that is not a number, so a damaged line becomes 0 instead of
        ' raising an error.
        PortBR = Val(PR.ReadLine)
        PortDB = Val(PR.ReadLine)
        PortP = Val(PR.ReadLine)
        PortSB = Val(PR.ReadLine)
        PR.Close()
        ' Reading past the end gives no error, so a file cut short shows as stop bits 0.
        If PortSB = 0 Then Err.Raise(62)
        Exit Sub
L0:
        Err.Clear()
        MsgBox("Port Information File Corrupt or Missing. Applying Default Port Settings. You may update and save the settings through the 'Change Port Settings' option.", _
         vbInformation)
        PortNumber = "COM2"
        PortBR = 2400
        PortDB = 8
        PortP = 0
        PortSB = 1
        ' Writing the defaults back through UpdatePortSettings gives the next start a complete
        ' file.
        UpdatePortSettings()
    End Sub
    Sub UpdatePortSettings()
        With SerPort
            ' A port name cannot be changed while the port is open, so the port is closed first
            ' and the label shows Closed until the user opens it again.
            If .IsOpen Then
                .Close()
            End If
            PortStatusLbl.Text = "Closed"
            PortStatusLbl.BackColor = Color.Red
            PortStatusLbl.ForeColor = Color.White
            .PortName = PortNumber
            COMlbl.Text = .PortName
            .BaudRate = PortBR
            BRLbl.Text = .BaudRate
            .DataBits = PortDB
            DBLbl.Text = .DataBits
            .Parity = PortP
            PLbl.Text = PortPStr(.Parity)
            .StopBits = PortSB
            SBLbl.Text = .StopBits
            .Handshake = Handshake.None
            .ReadBufferSize = 1441792
            .WriteBufferSize = 1441792
            ' With infinite timeouts a write blocks until it is sent; ReadSerial calls ReadByte
            ' only after BytesToRead is above zero, so its reads do not wait.
            .ReadTimeout = SerialPort.InfiniteTimeout
            .WriteTimeout = SerialPort.InfiniteTimeout
        End With
        ' The file is rewritten on each call, so it always matches the settings just applied.
        File.WriteAllText(PortFile, "")
        SW = File.AppendText(PortFile)
        SW.WriteLine("Caution: Do not change the content of this file. It may corrupt the file.")
        SW.WriteLine(PortNumber)
        SW.WriteLine(PortBR)
        SW.WriteLine(PortDB)
        SW.WriteLine(PortP)
        SW.WriteLine(PortSB)
        SW.Close()
        UpdateStatus(13)
    End Sub

    Private Sub SerComm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If My.Application.IsNetworkDeployed = True Then
            VerLbl.Text = VerLbl.Tag + My.Application.Deployment.CurrentVersion.ToString()
        Else
            VerLbl.Text = VerLbl.Tag + Application.ProductVersion
        End If
        DestFile = ""
        DestFileName = ""
        GetPortInfo()
        ' When the file reads cleanly, this call is what applies the values; on the default path
        ' the settings are applied and saved a second time with the same values.
        UpdatePortSettings()
        UpdateStatus(0)
    End Sub

    Private Sub MnuFileSave_Click(sender As System.Object, e As System.EventArgs) Handles MnuFileSave.Click
        ' A buffer with no destination yet, such as a new or uploaded one, is saved through Save
        ' As.
        If DestFile = "" Then
            MnuFileSaveAs_Click(MnuFileSaveAs, e)
        Else
            UpdateStatus(5)
        End If
    End Sub

    Private Sub MnuFileSaveAs_Click(sender As System.Object, e As System.EventArgs) Handles MnuFileSaveAs.Click
        SaveFileDlg.Filter = "HEX Files (*.hex)|*.hex"
        SaveFileDlg.OverwritePrompt = True
        If SaveFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DestFile = SaveFileDlg.FileName
            ' Removing the directory and its trailing backslash leaves only the name, so
            ' folder\name.hex becomes name.hex.
            DestFileName = Replace(DestFile, Path.GetDirectoryName(SaveFileDlg.FileName) + "\", "")
            SaveFile()
        End If
    End Sub

    Private Sub MnuActOCPort_Click(sender As System.Object, e As System.EventArgs) Handles MnuActOCPort.Click
        On Error GoTo L0
        ' The toggle follows the label text, which UpdatePortSettings resets to Closed.
        If PortStatusLbl.Text = "Closed" Then
            If SerPort.IsOpen = False Then
                SerPort.Open()
            End If
            PortStatusLbl.Text = "Open"
            ' Download is offered only when the buffer has text.
            If HexRTB.Text <> "" Then
                MnuFileDL.Enabled = True
            End If
            MnuFileUL.Enabled = True
            PortStatusLbl.BackColor = Color.Lime
            PortStatusLbl.ForeColor = Color.Black
        Else
            If SerPort.IsOpen = True Then
                SerPort.Close()
            End If
            PortStatusLbl.Text = "Closed"
            MnuFileDL.Enabled = False
            MnuFileUL.Enabled = False
            PortStatusLbl.BackColor = Color.Red
            PortStatusLbl.ForeColor = Color.White
        End If
        Exit Sub
L0:
        Select Case Err.Number
            ' Error 57 gets its own message, other errors their description.
            Case 57
                MsgBox(COMlbl.Text + " does not exist. Please select the correct port number using the 'Change Port Settings' option.", vbCritical)
            Case Else
                MsgBox(Err.Description, vbCritical)
        End Select
        Err.Clear()
    End Sub
    Private Sub Actiontmr_Tick(sender As Object, e As EventArgs) Handles Actiontmr.Tick
        ' The timer is stopped first so each queued state runs once; an UpdateStatus call inside a
        ' case starts it again for the next state.
        Actiontmr.Enabled = False
        Select Case StatusLst.SelectedIndex
            Case 0 'New File
                HexRTB.Text = ""
                UpdateStatus(4)
            ' Cases with empty bodies only show their list text in the status label.
            Case 1
            Case 2  'Opening file
                OpenFile()
                UpdateStatus(3)
            Case 3  'File loaded to buffer.
                MnuFileSave.Enabled = True
                MnuFileSaveAs.Enabled = True
                If SerPort.IsOpen = True Then
                    MnuFileDL.Enabled = True
                End If
            Case 4
                Me.Text = SWName
                MnuFileSave.Enabled = False
                MnuFileSaveAs.Enabled = False
                MnuFileDL.Enabled = False
            Case 5
                SaveFile()
                UpdateStatus(6)
            Case 6  'Buffer saved to file
                MnuFileSave.Enabled = True
                MnuFileSaveAs.Enabled = True
                If SerPort.IsOpen = True Then
                    MnuFileDL.Enabled = True
                End If
            Case 7
                ' The buffer is copied so the bit counts refer to the text that was sent.
                HexStr = HexRTB.Text
                Msg = MsgBox("The buffer is ready for download. " +
                             "Prepare the Microprocessor/Microcontroller Trainer for Download and click 'OK'. Click 'Cancel' to cancel download.",
                             vbOKCancel + vbInformation)
                If Msg = vbOK Then
                    UpdateStatus(8)
                Else
                    UpdateStatus(14)
                End If
            Case 8  'Downloading from buffer . . .
                SerPort.RtsEnable = True
                WriteSerial()
            Case 9  'Download completed
                ' Tag holds the plain state text, so progress text is added to it rather than
                ' piled onto itself; 500 characters at 8 data bits show 4000.
                StatusLbl.Text = StatusLbl.Tag + ". Bits transmitted: " + CStr(Len(HexStr) * PortDB) + "."
            Case 10
                SerPort.DiscardInBuffer()
                ' The window keeps working while the upload waits, so Upload is off until it ends.
                MnuFileUL.Enabled = False
                HexStr = ""
                EOS = False
                ReadSerial()
            Case 11
            Case 12  'Upload completed
                StatusLbl.Text = StatusLbl.Tag + " Bits received: " + CStr(Len(HexStr) * PortDB) + "."
                SerPort.RtsEnable = False
                If SerPort.IsOpen = True Then
                    MnuFileDL.Enabled = True
                    MnuFileUL.Enabled = True
                End If
                MnuFileSave.Enabled = True
                MnuFileSaveAs.Enabled = True
            Case 13 'Port settings updated
            Case 14 'Download cancelled
            Case 15 'Upload cancelled
        End Select
    End Sub

    ''' <summary>
    ''' Each character is written separately and the label is updated after each one; any error ends
    ''' as state 14, "Download cancelled".
    ''' </summary>
    Private Sub WriteSerial()
        On Error GoTo L0
        SerPort.RtsEnable = True
        For I = 1 To Len(HexStr)
            SerPort.Write(Mid(HexStr, I, 1), 0, 1)
            StatusLbl.Text = StatusLbl.Tag + ". Bits transmitted: " + CStr(I * PortDB) + " . . ."
        Next I
        UpdateStatus(9) 'Download completed
        Exit Sub
L0:
        Err.Clear()
        UpdateStatus(14)
    End Sub

    ''' <summary>
    ''' Reads one byte at a time until the end record arrives. While no byte is waiting the window
    ''' keeps working, so closing the port ends the loop with an error; only the end record or an
    ''' error ends the loop, and any error ends as "Upload cancelled."
    ''' </summary>
    Private Sub ReadSerial()
        On Error GoTo L0
        SerPort.RtsEnable = True
        Do While EOS = False
            Do While SerPort.BytesToRead = 0
                ' DoEvents lets the window handle clicks and repaints while waiting, and the sleep
                ' keeps the wait from spinning the processor.
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
            HexStr = HexStr + Chr(SerPort.ReadByte)
            If HexStr <> "" And StatusLst.SelectedIndex <> 11 Then
                UpdateStatus(11)
            End If
            StatusLbl.Text = StatusLbl.Tag + ". Bits received: " + CStr(Len(HexStr) * PortDB) + " . . ."
            If Len(HexStr) >= 12 Then
                ' The match covers the eleven characters before the newest byte, so the end record
                ' counts once one more byte, such as a line end, has followed it.
                If Mid(HexStr, Len(HexStr) - 11, 11) = ":00000001FF" Then
                    EOS = True
                End If
            End If
        Loop
        ' ClearBuffer drops the destination, so received text is first saved through Save As.
        ClearBuffer()
        I = 1
        Do While Mid(HexStr, I, 1) <> ":"
            I = I + 1
        Loop
        ' Text from the first colon is kept, less the final received byte; with 20 characters and
        ' a colon at position 3, the 17 characters from position 3 are kept.
        HexRTB.Text = Mid(HexStr, I, Len(HexStr) - I) + vbCr
        SerPort.RtsEnable = False

        UpdateStatus(12) 'Upload completed
        Exit Sub
L0:
        Err.Clear()
        UpdateStatus(15)
    End Sub

    Private Sub ClearBuffer()
        HexRTB.Text = ""
        DestFile = ""
        DestFileName = ""
        MnuFileSave.Enabled = False
        MnuFileSaveAs.Enabled = False
        Me.Text = SWName
    End Sub
    Private Sub UpdateStatus(ByVal S As Integer)
        StatusLst.SelectedIndex = S
        ' Copying the item into both Tag and Text lets later steps add progress to Tag without
        ' losing the state text.
        StatusLbl.Tag = StatusLst.SelectedItem
        StatusLbl.Text = StatusLst.SelectedItem
        ' The state runs on the next timer tick after this method returns, not nested inside the
        ' caller.
        Actiontmr.Enabled = True
    End Sub

    Private Sub MnuFileUL_Click(sender As System.Object, e As System.EventArgs) Handles MnuFileUL.Click
        If SerPort.IsOpen = False Then
            SerPort.Open()
        End If
        UpdateStatus(10)
    End Sub

    Private Sub MnuFileQuit_Click(sender As System.Object, e As System.EventArgs) Handles MnuFileQuit.Click
        If SerPort.IsOpen = True Then
            SerPort.Close()
        End If
        End ' Quit Application
    End Sub

    Private Sub MnuActChgPort_Click(sender As System.Object, e As System.EventArgs) Handles MnuActChgPort.Click
        PortDlg.ShowDialog(Me)
    End Sub

End Class
