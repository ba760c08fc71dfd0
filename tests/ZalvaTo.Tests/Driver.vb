Imports System.Reflection

' The forms share the default instances and the port information file, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as a person would, on the test's own thread: the main form is made by
''' My.Application as the program makes it, the Actiontmr steps run while messages are pumped,
''' and a message box is answered by a timer that ticks while the box waits.
''' </summary>
Module Driver
    Public Function StartMainForm() As SerComm
        Dim app = ZalvaTo.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main = ZalvaTo.My.MyProject.Forms.SerComm
        main.Show()
        WaitForStatus(main, "Buffer cleared.")
        Return main
    End Function

    Public Function Labels(form As SerComm) As String()
        Return {form.COMlbl.Text, form.BRLbl.Text, form.DBLbl.Text, form.PLbl.Text, form.SBLbl.Text}
    End Function

    Public Function DesignerTitle() As String
        Using form As New SerComm
            Return form.Text
        End Using
    End Function

    ''' <summary>Pumps until the status shows the text and no step is waiting to run.</summary>
    Public Sub WaitForStatus(form As SerComm, status As String)
        PumpUntil(Function() form.StatusLbl.Text = status AndAlso Not form.Actiontmr.Enabled)
        Assert.Equal(status, form.StatusLbl.Text)
    End Sub

    Public Sub PumpUntil(done As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(20)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Acts on the next form of that type once it shows, while it waits for a person; the function
    ''' tells whether it came.
    ''' </summary>
    Public Function WhenShown(typeName As String, act As Action(Of Form)) As Func(Of Boolean)
        Dim seen = False
        Dim tmr As New Timer With {.Interval = 50, .Enabled = True}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.GetType().Name = typeName AndAlso f.Visible Then
                                         seen = True
                                         tmr.Dispose()
                                         act(f)
                                         Exit For
                                     End If
                                 Next
                             End Sub
        Return Function() seen
    End Function

    Public Function AnswerMessageBox(answer As DialogResult) As Func(Of Boolean)
        Return WhenShown("MessageBoxForm", Sub(f) f.DialogResult = answer)
    End Function

    ''' <summary>Loads a HEX file with double quotes and CR LF line ends into the buffer.</summary>
    Public Sub LoadHexFile(form As SerComm, hexFile As String)
        File.WriteAllText(hexFile, """:0300000002003EBB""" & vbCrLf & """:00000001FF""" & vbCrLf)
        SetField(form, "SrcFile", hexFile)
        SetField(form, "SrcFileName", Path.GetFileName(hexFile))
        RunStep(form, 2)
        WaitForStatus(form, "File loaded to buffer.")
    End Sub

    Public Sub SetField(form As Object, name As String, value As Object)
        form.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, value)
    End Sub

    ''' <summary>Runs step n of the form, as its menu item does once a dialog has been answered.</summary>
    Public Sub RunStep(form As SerComm, n As Integer)
        GetType(SerComm).GetMethod("UpdateStatus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {n})
    End Sub

    Public Sub WritePortFile(portName As String, baudRate As Integer, dataBits As Integer, parity As Integer, stopBits As Integer)
        File.WriteAllLines(PortFile, {"Caution", portName, CStr(baudRate), CStr(dataBits), CStr(parity), CStr(stopBits)})
    End Sub
End Module
