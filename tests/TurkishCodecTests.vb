''' <summary>
''' Checks that EncodeTurkish writes one byte per character plus a trailing zero, and throws
''' OverflowException for a character outside its table.
''' </summary>
Public Class TurkishCodecTests
    <Fact>
    Public Sub EncodeTurkish_WritesTheDeviceCodePageAndATerminator()
        Assert.Equal(New Byte() {&H41, &HF0, &HDD, &H80, &H0}, TurkishCodec.EncodeTurkish("Ağİ€"))
    End Sub

    <Fact>
    Public Sub EncodeTurkish_RefusesACharacterOutsideTheTable()
        Assert.Throws(Of OverflowException)(Function() TurkishCodec.EncodeTurkish("Ω"))
    End Sub
End Class
