<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PortDlg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PortDlg))
        Me.ApplyBtn = New System.Windows.Forms.Button()
        Me.COMlbl = New System.Windows.Forms.Label()
        Me.PortCmb = New System.Windows.Forms.ComboBox()
        Me.BRLbl = New System.Windows.Forms.Label()
        Me.BRCmb = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DBLbl = New System.Windows.Forms.Label()
        Me.DBCmb = New System.Windows.Forms.ComboBox()
        Me.PLbl = New System.Windows.Forms.Label()
        Me.PCmb = New System.Windows.Forms.ComboBox()
        Me.SBLbl = New System.Windows.Forms.Label()
        Me.SBCmb = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ResetBtn = New System.Windows.Forms.Button()
        Me.RefreshBtn = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ApplyBtn
        '
        Me.ApplyBtn.BackColor = System.Drawing.SystemColors.Control
        Me.ApplyBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ApplyBtn.Enabled = False
        Me.ApplyBtn.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplyBtn.ForeColor = System.Drawing.Color.Black
        Me.ApplyBtn.Location = New System.Drawing.Point(186, 226)
        Me.ApplyBtn.Margin = New System.Windows.Forms.Padding(4)
        Me.ApplyBtn.Name = "ApplyBtn"
        Me.ApplyBtn.Size = New System.Drawing.Size(70, 26)
        Me.ApplyBtn.TabIndex = 7
        Me.ApplyBtn.Text = "&Apply"
        Me.ApplyBtn.UseVisualStyleBackColor = False
        '
        'COMlbl
        '
        Me.COMlbl.AutoSize = True
        Me.COMlbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMlbl.Location = New System.Drawing.Point(7, 12)
        Me.COMlbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.COMlbl.Name = "COMlbl"
        Me.COMlbl.Size = New System.Drawing.Size(67, 18)
        Me.COMlbl.TabIndex = 234
        Me.COMlbl.Tag = "COM Port: "
        Me.COMlbl.Text = "&COM Port"
        '
        'PortCmb
        '
        Me.PortCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortCmb.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortCmb.FormattingEnabled = True
        Me.PortCmb.Location = New System.Drawing.Point(86, 8)
        Me.PortCmb.Margin = New System.Windows.Forms.Padding(4)
        Me.PortCmb.Name = "PortCmb"
        Me.PortCmb.Size = New System.Drawing.Size(77, 26)
        Me.PortCmb.TabIndex = 0
        '
        'BRLbl
        '
        Me.BRLbl.AutoSize = True
        Me.BRLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BRLbl.Location = New System.Drawing.Point(7, 46)
        Me.BRLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BRLbl.Name = "BRLbl"
        Me.BRLbl.Size = New System.Drawing.Size(71, 18)
        Me.BRLbl.TabIndex = 236
        Me.BRLbl.Tag = "COM Port: "
        Me.BRLbl.Text = "&Baud rate:"
        '
        'BRCmb
        '
        Me.BRCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BRCmb.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BRCmb.FormattingEnabled = True
        Me.BRCmb.Items.AddRange(New Object() {"75", "110", "134", "150", "300", "600", "1200", "1800", "2400", "4800", "7200", "9600", "14400", "19200", "38400", "57600", "115200", "128000"})
        Me.BRCmb.Location = New System.Drawing.Point(86, 42)
        Me.BRCmb.Margin = New System.Windows.Forms.Padding(4)
        Me.BRCmb.Name = "BRCmb"
        Me.BRCmb.Size = New System.Drawing.Size(104, 26)
        Me.BRCmb.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(198, 45)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 18)
        Me.Label1.TabIndex = 237
        Me.Label1.Tag = "COM Port: "
        Me.Label1.Text = "bps"
        '
        'DBLbl
        '
        Me.DBLbl.AutoSize = True
        Me.DBLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DBLbl.Location = New System.Drawing.Point(7, 80)
        Me.DBLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DBLbl.Name = "DBLbl"
        Me.DBLbl.Size = New System.Drawing.Size(66, 18)
        Me.DBLbl.TabIndex = 239
        Me.DBLbl.Tag = "COM Port: "
        Me.DBLbl.Text = "&Data bits:"
        '
        'DBCmb
        '
        Me.DBCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DBCmb.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DBCmb.FormattingEnabled = True
        Me.DBCmb.Items.AddRange(New Object() {"4", "5", "6", "7", "8"})
        Me.DBCmb.Location = New System.Drawing.Point(86, 76)
        Me.DBCmb.Margin = New System.Windows.Forms.Padding(4)
        Me.DBCmb.Name = "DBCmb"
        Me.DBCmb.Size = New System.Drawing.Size(56, 26)
        Me.DBCmb.TabIndex = 2
        '
        'PLbl
        '
        Me.PLbl.AutoSize = True
        Me.PLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLbl.Location = New System.Drawing.Point(7, 114)
        Me.PLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PLbl.Name = "PLbl"
        Me.PLbl.Size = New System.Drawing.Size(48, 18)
        Me.PLbl.TabIndex = 241
        Me.PLbl.Tag = "COM Port: "
        Me.PLbl.Text = "&Parity:"
        '
        'PCmb
        '
        Me.PCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PCmb.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PCmb.FormattingEnabled = True
        Me.PCmb.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.PCmb.Location = New System.Drawing.Point(86, 110)
        Me.PCmb.Margin = New System.Windows.Forms.Padding(4)
        Me.PCmb.Name = "PCmb"
        Me.PCmb.Size = New System.Drawing.Size(104, 26)
        Me.PCmb.TabIndex = 3
        '
        'SBLbl
        '
        Me.SBLbl.AutoSize = True
        Me.SBLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SBLbl.Location = New System.Drawing.Point(7, 148)
        Me.SBLbl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.SBLbl.Name = "SBLbl"
        Me.SBLbl.Size = New System.Drawing.Size(66, 18)
        Me.SBLbl.TabIndex = 243
        Me.SBLbl.Tag = "COM Port: "
        Me.SBLbl.Text = "&Stop bits:"
        '
        'SBCmb
        '
        Me.SBCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SBCmb.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SBCmb.FormattingEnabled = True
        Me.SBCmb.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.SBCmb.Location = New System.Drawing.Point(86, 144)
        Me.SBCmb.Margin = New System.Windows.Forms.Padding(4)
        Me.SBCmb.Name = "SBCmb"
        Me.SBCmb.Size = New System.Drawing.Size(56, 26)
        Me.SBCmb.TabIndex = 4
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(244, 207)
        Me.TabControl1.TabIndex = 244
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.COMlbl)
        Me.TabPage2.Controls.Add(Me.SBCmb)
        Me.TabPage2.Controls.Add(Me.PortCmb)
        Me.TabPage2.Controls.Add(Me.SBLbl)
        Me.TabPage2.Controls.Add(Me.BRLbl)
        Me.TabPage2.Controls.Add(Me.PCmb)
        Me.TabPage2.Controls.Add(Me.BRCmb)
        Me.TabPage2.Controls.Add(Me.PLbl)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.DBCmb)
        Me.TabPage2.Controls.Add(Me.DBLbl)
        Me.TabPage2.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(236, 176)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Port Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ResetBtn
        '
        Me.ResetBtn.BackColor = System.Drawing.SystemColors.Control
        Me.ResetBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ResetBtn.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetBtn.ForeColor = System.Drawing.Color.Black
        Me.ResetBtn.Location = New System.Drawing.Point(99, 226)
        Me.ResetBtn.Margin = New System.Windows.Forms.Padding(4)
        Me.ResetBtn.Name = "ResetBtn"
        Me.ResetBtn.Size = New System.Drawing.Size(70, 26)
        Me.ResetBtn.TabIndex = 6
        Me.ResetBtn.Text = "&Reset"
        Me.ResetBtn.UseVisualStyleBackColor = False
        '
        'RefreshBtn
        '
        Me.RefreshBtn.BackColor = System.Drawing.SystemColors.Control
        Me.RefreshBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshBtn.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshBtn.ForeColor = System.Drawing.Color.Black
        Me.RefreshBtn.Location = New System.Drawing.Point(12, 226)
        Me.RefreshBtn.Margin = New System.Windows.Forms.Padding(4)
        Me.RefreshBtn.Name = "RefreshBtn"
        Me.RefreshBtn.Size = New System.Drawing.Size(70, 26)
        Me.RefreshBtn.TabIndex = 5
        Me.RefreshBtn.Text = "Re&fresh"
        Me.RefreshBtn.UseVisualStyleBackColor = False
        '
        'PortDlg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 261)
        Me.Controls.Add(Me.RefreshBtn)
        Me.Controls.Add(Me.ResetBtn)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ApplyBtn)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(280, 300)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(280, 300)
        Me.Name = "PortDlg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Port Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ApplyBtn As System.Windows.Forms.Button
    Friend WithEvents COMlbl As System.Windows.Forms.Label
    Friend WithEvents PortCmb As System.Windows.Forms.ComboBox
    Friend WithEvents BRLbl As System.Windows.Forms.Label
    Friend WithEvents BRCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DBLbl As System.Windows.Forms.Label
    Friend WithEvents DBCmb As System.Windows.Forms.ComboBox
    Friend WithEvents PLbl As System.Windows.Forms.Label
    Friend WithEvents PCmb As System.Windows.Forms.ComboBox
    Friend WithEvents SBLbl As System.Windows.Forms.Label
    Friend WithEvents SBCmb As System.Windows.Forms.ComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ResetBtn As System.Windows.Forms.Button
    Friend WithEvents RefreshBtn As System.Windows.Forms.Button
End Class
