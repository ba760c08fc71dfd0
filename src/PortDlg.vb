' Serial port settings dialog: on load or Refresh it lists the ports the system reports and
' preselects the saved settings, Reset restores those saved values, and Apply writes the choices
' back into the shared PortNumber, PortBR, PortDB, PortP and PortSB values before asking SerComm
' to update. Each label click moves focus to its matching combo box.
Imports System.IO.Ports
Public Class PortDlg
    Private Sub COMlbl_Click(sender As Object, e As EventArgs) Handles COMlbl.Click
        PortCmb.Focus()
    End Sub

    Private Sub BRLbl_Click(sender As Object, e As EventArgs) Handles BRLbl.Click
        BRCmb.Focus()
    End Sub

    Private Sub DBLbl_Click(sender As Object, e As EventArgs) Handles DBLbl.Click
        DBCmb.Focus()
    End Sub

    Private Sub PLbl_Click(sender As Object, e As EventArgs) Handles PLbl.Click
        PCmb.Focus()
    End Sub

    Private Sub SBLbl_Click(sender As Object, e As EventArgs) Handles SBLbl.Click
        SBCmb.Focus()
    End Sub

    Private Sub ApplyBtn_Click(sender As Object, e As EventArgs) Handles ApplyBtn.Click
        PortNumber = PortCmb.Text
        ' Val reads the leading number of the text, so "9600" gives 9600.
        PortBR = Val(BRCmb.Text)
        PortDB = Val(DBCmb.Text)
        ' Parity is kept as a list position, so it depends on the order of PCmb's items; with
        ' nothing selected this stores -1.
        PortP = PCmb.SelectedIndex
        ' The conversion to Integer rounds half to even, so a "1.5" stop bits choice is stored as 2.
        PortSB = Val(SBCmb.Text)
        ' Called only after all five shared values are set, so the update sees the new choices.
        SerComm.UpdatePortSettings()
        Close()
    End Sub

    Private Sub ResetBtn_Click(sender As Object, e As EventArgs) Handles ResetBtn.Click
        PortCmb.SelectedItem = PortNumber
        BRCmb.SelectedItem = CStr(PortBR)
        DBCmb.SelectedItem = CStr(PortDB)
        ' Unlike the load path, parity is restored here by index rather than by item.
        PCmb.SelectedIndex = PortP
        SBCmb.SelectedItem = CStr(PortSB)
        PortCmb.Focus()
        ' With no ports listed there is no port to apply.
        ApplyBtn.Enabled = PortCmb.Items.Count > 0
    End Sub

    ''' <summary>
    ''' Refresh reuses this handler; every control is disabled first, so a rescan that finds no
    ''' ports leaves them disabled.
    ''' </summary>
    Private Sub PortDlg_Load(sender As Object, e As EventArgs) Handles MyBase.Load, RefreshBtn.Click
        PortCmb.Enabled = False
        BRCmb.Enabled = False
        DBCmb.Enabled = False
        PCmb.Enabled = False
        SBCmb.Enabled = False
        ApplyBtn.Enabled = False
        ' Cleared before listing so repeated refreshes do not duplicate port names.
        PortCmb.Items.Clear()
        For Each port As String In SerialPort.GetPortNames()
            PortCmb.Items.Add(port)
        Next port
        If PortCmb.Items.Count > 0 Then
            '   Populating controls
        Else
            Msg = MsgBox("No COM ports available. Please check the connections and click 'Refresh' to scan for available COM ports.", MsgBoxStyle.Exclamation)
            Return
        End If
        PortCmb.Enabled = True
        PortCmb.SelectedItem = PortNumber
        BRCmb.Enabled = True
        BRCmb.SelectedItem = CStr(PortBR)
        DBCmb.Enabled = True
        DBCmb.SelectedItem = CStr(PortDB)
        PCmb.Enabled = True
        PCmb.SelectedItem = PortPStr(PortP)
        SBCmb.Enabled = True
        SBCmb.SelectedItem = CStr(PortSB)
        ApplyBtn.Enabled = True
        ' The first port is picked only when the saved port is not listed.
        If PortCmb.SelectedIndex = -1 Then PortCmb.SelectedIndex = 0
        PortCmb.Focus()
    End Sub
End Class
