''' <summary>
''' Plain value type holding one Byte, nine Short and four Integer fields with no logic, so
''' assigning it to another variable copies every field.
''' </summary>
Public Structure watchstruct
    Public ucType As Byte
    Public ulSerNum As Integer
    Public usFWVer As Short
    Public usHWVer As Short
    Public usBattHr As Short
    Public ulSystemModeFlags As Integer
    Public uiEpochSamples As Short
    Public uDelayTime As Short
    Public ulCurrentTime As Integer
    Public ulSystemStatusFlags As Integer
    Public uiPage As Short
    Public uiBuffCount As Short
    Public uiSamples As Short
    Public usBattRunHr As Short
End Structure
