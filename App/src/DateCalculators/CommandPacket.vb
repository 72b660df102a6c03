Namespace DateCalculators
Public Class CommandPacket
    ''' <summary>
    ''' sub command kodu değeri her zaman için Atk yazılımının önerdiklerinden olmak zorundadır. (0x00 gelen değer hariç)
    ''' </summary>
    Public subCommand As UInteger

    ''' <summary>
    ''' dönüş kodu her zamanın başarılı olmasını ifade eder. (0 olarak geleceğinden tanımlamada gerek yoktur.)
    ''' (Atk tarafından gelen tag leri büyük ihtimalle kullanmayacağız, eğer kullanırsak flagleri yazılımcıya göndereceğiz.)
    ''' </summary>
    Public retcode As UInteger

    ''' <summary>
    ''' (0xEEEE5002 ve 0xEEEE5003 Tag'leri atk tarafından geliyor, yazılımdan isteyecek olan verilerin tag lerini yazılım pos tarafına göndermiyor.)
    ''' </summary>
    Public tag As UInteger

    ''' <summary>
    ''' response datanın alındığı indexi gösterir.
    ''' </summary>
    Public indexOfSubCommand As UShort

    ''' <summary>
    ''' data length
    ''' </summary>
    Public lengthOfData As UShort

    ''' <summary>
    ''' lengtOfData kadar datayı tutar.
    ''' </summary>
    Public pData() As Byte

    ''' <summary>
    ''' With no modifier, this constructor is still Public in a class.
    ''' </summary>
    Sub New()
        ' Reserves 100 bytes, indices 0 to 99, so a lengthOfData above 100 would read past the end
        ' of this buffer.
        ReDim pData(99)
    End Sub
End Class
End Namespace
