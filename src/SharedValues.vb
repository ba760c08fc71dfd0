''' <summary>
''' Values that both forms share: the port settings, as read from and written to the port
''' information file, and the answer of the last message box.
''' </summary>
Module SharedValues
    ' Set from the main form's title when the program creates it.
    Public SWName As String
    Public Msg As String
    Public PortFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PortInfo.txt")
    Public PortNumber As String
    Public PortBR As Integer
    Public PortDB As Integer
    Public PortP As Integer
    Public PortSB As Integer
    ' Indexed by the System.IO.Ports.Parity value.
    Public PortPStr() As String = {"None", "Odd", "Even", "Mark", "Space"}
End Module
