Namespace DateCalculators
Public Class HardwareInfo
    ''' <summary>
    ''' Device serial number
    ''' </summary>
    Public szHardwareReference As String = String.Empty

    ''' <summary>
    ''' ObtainMemoryReport functionu ile dönen HardwareSerial
    ''' </summary>
    Public szHardwareSerial As String = String.Empty

    ''' <summary>
    ''' The four area counts are unsigned, so subtracting a larger count from a smaller one throws
    ''' OverflowException.
    ''' </summary>
    Public MapFreeArea As UInteger

    Public MapUsedArea As UInteger

    Public DataFreeArea As UInteger

    Public DataUsedArea As UInteger
End Class

Public Class DeviceState
    ''' <summary>
    ''' Both members are created along with the instance, so neither is Nothing unless it is
    ''' reassigned.
    ''' </summary>
    Public Device As New DeviceInfo

    Public Eku As EkuMemoryStatus = New EkuMemoryStatus()
End Class
End Namespace
