Namespace DateCalculators
Public Class DeviceUniqueId
    ''' <summary>
    ''' kullanıcıyı oluştururken unique bir id belirlemek ve bunu yazılıma göndermek için bir dizi
    ''' </summary>
    Public uniqueId() As Byte


    ''' <summary>
    ''' kullanıcı kayıtın da kullanılabilir fakat kullanılmıyor. 0 geliyor
    ''' </summary>
    Public reserved1 As UShort

    ''' <summary>
    ''' kullanıcı kayıtın da kullanılabilir fakat kullanılmıyor. 0 geliyor
    ''' </summary>
    Public reserved2 As UInteger

    Public Sub New()
        ' ReDim takes the upper bound, so this allocates 24 bytes, indices 0 to 23.
        ReDim uniqueId(23)
    End Sub
End Class
End Namespace
