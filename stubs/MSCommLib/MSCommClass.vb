' Stands in for the MSComm serial-port control (MSCommLib.MSCommClass) that 003's Actiwatch.vb creates.
Public Enum InputModeConstants
    comInputModeText = 0
    comInputModeBinary = 1
End Enum

Public Class MSCommClass
    Public Property CommPort As Short
    Public Property Settings As String = "9600,n,8,1"
    Public Property InputMode As InputModeConstants
    Public Property InputLen As Short
    Public Property InBufferSize As Short = 1024
    Public Property RTSEnable As Boolean
    Public Property DTREnable As Boolean
    Public Property RThreshold As Short
    Public Property NullDiscard As Boolean
    Public Property PortOpen As Boolean
    Public Property InBufferCount As Short
    Public WriteOnly Property Output As Object
        Set(value As Object)
        End Set
    End Property
    Public ReadOnly Property Input As Object
        Get
            Return ""
        End Get
    End Property
End Class
