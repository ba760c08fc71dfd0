<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerComm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SerComm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuFileDL = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuFileUL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuFileQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuActions = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuActChgPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuActClrBuf = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuActOCPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerLbl = New System.Windows.Forms.Label()
        Me.HexRTB = New System.Windows.Forms.RichTextBox()
        Me.BufferLbl = New System.Windows.Forms.Label()
        Me.SerPort = New System.IO.Ports.SerialPort(Me.components)
        Me.OpenFileDlg = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDlg = New System.Windows.Forms.SaveFileDialog()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SBLbl = New System.Windows.Forms.Label()
        Me.PLbl = New System.Windows.Forms.Label()
        Me.DBLbl = New System.Windows.Forms.Label()
        Me.BRLbl = New System.Windows.Forms.Label()
        Me.COMlbl = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PortStatusLbl = New System.Windows.Forms.Label()
        Me.StatusLbl = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusLst = New System.Windows.Forms.ListBox()
        Me.Actiontmr = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuActions})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(653, 25)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuFile
        '
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFileOpen, Me.MnuFileSave, Me.MnuFileSaveAs, Me.ToolStripMenuItem2, Me.MnuFileDL, Me.MnuFileUL, Me.ToolStripMenuItem1, Me.MnuFileQuit})
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Size = New System.Drawing.Size(37, 19)
        Me.MnuFile.Text = "&File"
        '
        'MnuFileOpen
        '
        Me.MnuFileOpen.Name = "MnuFileOpen"
        Me.MnuFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MnuFileOpen.Size = New System.Drawing.Size(170, 22)
        Me.MnuFileOpen.Text = "L&oad"
        '
        'MnuFileSave
        '
        Me.MnuFileSave.Enabled = False
        Me.MnuFileSave.Name = "MnuFileSave"
        Me.MnuFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MnuFileSave.Size = New System.Drawing.Size(170, 22)
        Me.MnuFileSave.Text = "&Save"
        '
        'MnuFileSaveAs
        '
        Me.MnuFileSaveAs.Enabled = False
        Me.MnuFileSaveAs.Name = "MnuFileSaveAs"
        Me.MnuFileSaveAs.Size = New System.Drawing.Size(170, 22)
        Me.MnuFileSaveAs.Text = "Save &As"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(167, 6)
        '
        'MnuFileDL
        '
        Me.MnuFileDL.Enabled = False
        Me.MnuFileDL.Name = "MnuFileDL"
        Me.MnuFileDL.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.MnuFileDL.Size = New System.Drawing.Size(170, 22)
        Me.MnuFileDL.Text = "&Download"
        '
        'MnuFileUL
        '
        Me.MnuFileUL.Enabled = False
        Me.MnuFileUL.Name = "MnuFileUL"
        Me.MnuFileUL.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.MnuFileUL.Size = New System.Drawing.Size(170, 22)
        Me.MnuFileUL.Text = "&Upload"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(167, 6)
        '
        'MnuFileQuit
        '
        Me.MnuFileQuit.Name = "MnuFileQuit"
        Me.MnuFileQuit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MnuFileQuit.Size = New System.Drawing.Size(170, 22)
        Me.MnuFileQuit.Text = "&Quit"
        '
        'MnuActions
        '
        Me.MnuActions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuActChgPort, Me.ToolStripMenuItem3, Me.MnuActClrBuf, Me.ToolStripMenuItem4, Me.MnuActOCPort})
        Me.MnuActions.Name = "MnuActions"
        Me.MnuActions.Size = New System.Drawing.Size(59, 19)
        Me.MnuActions.Text = "&Actions"
        '
        'MnuActChgPort
        '
        Me.MnuActChgPort.Name = "MnuActChgPort"
        Me.MnuActChgPort.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.MnuActChgPort.Size = New System.Drawing.Size(227, 22)
        Me.MnuActChgPort.Text = "Chan&ge Port Settings"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(224, 6)
        '
        'MnuActClrBuf
        '
        Me.MnuActClrBuf.Name = "MnuActClrBuf"
        Me.MnuActClrBuf.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.MnuActClrBuf.Size = New System.Drawing.Size(227, 22)
        Me.MnuActClrBuf.Text = "Clear &Buffer"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(224, 6)
        '
        'MnuActOCPort
        '
        Me.MnuActOCPort.Name = "MnuActOCPort"
        Me.MnuActOCPort.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.MnuActOCPort.Size = New System.Drawing.Size(227, 22)
        Me.MnuActOCPort.Text = "&Open/Close Port"
        '
        'VerLbl
        '
        Me.VerLbl.AutoSize = True
        Me.VerLbl.BackColor = System.Drawing.Color.Transparent
        Me.VerLbl.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerLbl.ForeColor = System.Drawing.Color.Green
        Me.VerLbl.Location = New System.Drawing.Point(13, 476)
        Me.VerLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.VerLbl.Name = "VerLbl"
        Me.VerLbl.Size = New System.Drawing.Size(63, 19)
        Me.VerLbl.TabIndex = 223
        Me.VerLbl.Tag = "Version:"
        Me.VerLbl.Text = "Version:"
        '
        'HexRTB
        '
        Me.HexRTB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.HexRTB.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HexRTB.ForeColor = System.Drawing.Color.SaddleBrown
        Me.HexRTB.Location = New System.Drawing.Point(17, 196)
        Me.HexRTB.Margin = New System.Windows.Forms.Padding(4)
        Me.HexRTB.Name = "HexRTB"
        Me.HexRTB.ReadOnly = True
        Me.HexRTB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.HexRTB.Size = New System.Drawing.Size(623, 248)
        Me.HexRTB.TabIndex = 224
        Me.HexRTB.TabStop = False
        Me.HexRTB.Text = ""
        '
        'BufferLbl
        '
        Me.BufferLbl.AutoSize = True
        Me.BufferLbl.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BufferLbl.ForeColor = System.Drawing.Color.Navy
        Me.BufferLbl.Location = New System.Drawing.Point(17, 170)
        Me.BufferLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BufferLbl.Name = "BufferLbl"
        Me.BufferLbl.Size = New System.Drawing.Size(64, 23)
        Me.BufferLbl.TabIndex = 225
        Me.BufferLbl.Tag = "Buffer:"
        Me.BufferLbl.Text = "Buffer:"
        '
        'SerPort
        '
        '
        'OpenFileDlg
        '
        Me.OpenFileDlg.FileName = "OpenFileDialog1"
        '
        'SaveFileDlg
        '
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(17, 32)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 23)
        Me.Label6.TabIndex = 254
        Me.Label6.Tag = "COM Port: "
        Me.Label6.Text = "Port:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 147)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 18)
        Me.Label7.TabIndex = 265
        Me.Label7.Tag = "COM Port: "
        Me.Label7.Text = "Stop bits:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(17, 125)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 18)
        Me.Label8.TabIndex = 263
        Me.Label8.Tag = "COM Port: "
        Me.Label8.Text = "Parity:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(17, 104)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 18)
        Me.Label9.TabIndex = 261
        Me.Label9.Tag = "COM Port: "
        Me.Label9.Text = "Data bits:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(17, 82)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 18)
        Me.Label11.TabIndex = 258
        Me.Label11.Tag = "COM Port: "
        Me.Label11.Text = "Baud rate:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(17, 62)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 18)
        Me.Label12.TabIndex = 256
        Me.Label12.Tag = "COM Port: "
        Me.Label12.Text = "COM Port:"
        '
        'SBLbl
        '
        Me.SBLbl.AutoSize = True
        Me.SBLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SBLbl.Location = New System.Drawing.Point(100, 147)
        Me.SBLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SBLbl.Name = "SBLbl"
        Me.SBLbl.Size = New System.Drawing.Size(15, 18)
        Me.SBLbl.TabIndex = 272
        Me.SBLbl.Tag = ""
        Me.SBLbl.Text = "1"
        '
        'PLbl
        '
        Me.PLbl.AutoSize = True
        Me.PLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLbl.Location = New System.Drawing.Point(100, 125)
        Me.PLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PLbl.Name = "PLbl"
        Me.PLbl.Size = New System.Drawing.Size(42, 18)
        Me.PLbl.TabIndex = 271
        Me.PLbl.Tag = ""
        Me.PLbl.Text = "None"
        '
        'DBLbl
        '
        Me.DBLbl.AutoSize = True
        Me.DBLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DBLbl.Location = New System.Drawing.Point(100, 104)
        Me.DBLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DBLbl.Name = "DBLbl"
        Me.DBLbl.Size = New System.Drawing.Size(15, 18)
        Me.DBLbl.TabIndex = 270
        Me.DBLbl.Tag = ""
        Me.DBLbl.Text = "8"
        '
        'BRLbl
        '
        Me.BRLbl.AutoSize = True
        Me.BRLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BRLbl.Location = New System.Drawing.Point(100, 82)
        Me.BRLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BRLbl.Name = "BRLbl"
        Me.BRLbl.Size = New System.Drawing.Size(50, 18)
        Me.BRLbl.TabIndex = 269
        Me.BRLbl.Tag = "bits per second"
        Me.BRLbl.Text = "128000"
        '
        'COMlbl
        '
        Me.COMlbl.AutoSize = True
        Me.COMlbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlbl.Location = New System.Drawing.Point(101, 62)
        Me.COMlbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COMlbl.Name = "COMlbl"
        Me.COMlbl.Size = New System.Drawing.Size(52, 18)
        Me.COMlbl.TabIndex = 268
        Me.COMlbl.Tag = ""
        Me.COMlbl.Text = "COM88"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(490, 36)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(150, 150)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 274
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "For technical support and upgrades of this software" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "you can reach us via e-mail at supp" & _
        "ort@vendor.example.")
        '
        'PortStatusLbl
        '
        Me.PortStatusLbl.BackColor = System.Drawing.Color.Red
        Me.PortStatusLbl.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortStatusLbl.ForeColor = System.Drawing.Color.White
        Me.PortStatusLbl.Location = New System.Drawing.Point(100, 32)
        Me.PortStatusLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PortStatusLbl.Name = "PortStatusLbl"
        Me.PortStatusLbl.Size = New System.Drawing.Size(68, 23)
        Me.PortStatusLbl.TabIndex = 278
        Me.PortStatusLbl.Tag = "COM Port: "
        Me.PortStatusLbl.Text = "Closed"
        Me.PortStatusLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusLbl
        '
        Me.StatusLbl.AutoSize = True
        Me.StatusLbl.BackColor = System.Drawing.Color.Transparent
        Me.StatusLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StatusLbl.Location = New System.Drawing.Point(73, 449)
        Me.StatusLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.StatusLbl.Name = "StatusLbl"
        Me.StatusLbl.Size = New System.Drawing.Size(67, 18)
        Me.StatusLbl.TabIndex = 280
        Me.StatusLbl.Tag = "Status:"
        Me.StatusLbl.Text = "New File."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 448)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 19)
        Me.Label1.TabIndex = 279
        Me.Label1.Tag = "Status:"
        Me.Label1.Text = "Status:"
        '
        'StatusLst
        '
        Me.StatusLst.FormattingEnabled = True
        Me.StatusLst.ItemHeight = 18
        Me.StatusLst.Items.AddRange(New Object() {"New file.", "Opening file . . .", "Loading file to buffer . . .", "File loaded to buffer.", "Buffer cleared.", "Saving buffer to file . . .", "Buffer saved to file.", "Ready for Download . . .", "Downloading from buffer . . .", "Download completed.", "Ready for upload . . .", "Uploading to buffer . . .", "Upload completed.", "Port settings updated.", "Download cancelled.", "Upload cancelled."})
        Me.StatusLst.Location = New System.Drawing.Point(192, 28)
        Me.StatusLst.Name = "StatusLst"
        Me.StatusLst.Size = New System.Drawing.Size(125, 40)
        Me.StatusLst.TabIndex = 281
        Me.StatusLst.Visible = False
        '
        'Actiontmr
        '
        Me.Actiontmr.Interval = 10
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'SerComm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 504)
        Me.Controls.Add(Me.StatusLst)
        Me.Controls.Add(Me.StatusLbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PortStatusLbl)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.SBLbl)
        Me.Controls.Add(Me.PLbl)
        Me.Controls.Add(Me.DBLbl)
        Me.Controls.Add(Me.BRLbl)
        Me.Controls.Add(Me.COMlbl)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BufferLbl)
        Me.Controls.Add(Me.HexRTB)
        Me.Controls.Add(Me.VerLbl)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "SerComm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Melvimex Serial Communication Utility - "
        Me.Text = "Melvimex Serial Communication Utility"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileDL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileUL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuFileQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuActions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuActChgPort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerLbl As System.Windows.Forms.Label
    Friend WithEvents HexRTB As System.Windows.Forms.RichTextBox
    Friend WithEvents BufferLbl As System.Windows.Forms.Label
    Friend WithEvents SerPort As System.IO.Ports.SerialPort
    Friend WithEvents MnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuActClrBuf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents SBLbl As System.Windows.Forms.Label
    Friend WithEvents PLbl As System.Windows.Forms.Label
    Friend WithEvents DBLbl As System.Windows.Forms.Label
    Friend WithEvents BRLbl As System.Windows.Forms.Label
    Friend WithEvents COMlbl As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents MnuActOCPort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortStatusLbl As System.Windows.Forms.Label
    Friend WithEvents StatusLbl As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusLst As System.Windows.Forms.ListBox
    Friend WithEvents Actiontmr As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
End Class
