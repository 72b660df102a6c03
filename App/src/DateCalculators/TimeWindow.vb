Namespace DateCalculators
''' <summary>
''' BeforeManager defaults to 30 and, being a Byte, holds only 0 to 255.
''' </summary>
Public Class TimeWindow
    ''' <summary>
    ''' Start time of Parallel Bank transaction
    ''' </summary>
    Public szStartTime As String = String.Empty

    ''' <summary>
    ''' Starts empty, and no time format is checked here.
    ''' </summary>
    Public szEndTime As String = String.Empty


    ''' <summary>
    ''' Başlatılacak Pos e Sunucu cihaz süresi ne kadar önce olmalıdır. Örneğin 30dk önce
    ''' Bu zaman Manager tarafindan Pos e Sunucuya water mark olarak bildirilir.
    ''' </summary>
    Public BeforeManager As Byte = 30
End Class
End Namespace
