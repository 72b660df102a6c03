' Converts between text and bytes. Two helpers decode through .NET encodings. A hand-written pair
' converts text to and from a single-byte form using a fixed character-to-byte table.
' EncodeTurkish writes one byte per character and then a zero terminator, and DecodeTurkish reads
' bytes until that terminator, so the encoder's output can be passed to the decoder.
Namespace DateCalculators

Friend Class TurkishCodec

    Public Shared Function DecodeUtf8(ByVal data As Byte()) As String
        ' 65001 is the UTF-8 code page, and the whole array is decoded.
        Return System.Text.Encoding.GetEncoding(65001).GetString(data)
    End Function

    Public Shared Function DecodeSegment(ByVal data() As Byte, ByVal offset As Integer, ByVal count As Integer) As String
        ' The code page comes from Localization.Messages.yu() on every call, and only count bytes
        ' from offset are read; a range running past the array end throws.
        Return System.Text.Encoding.GetEncoding(Localization.Messages.yu()).GetString(data, offset, count)
    End Function

    Public Shared Function EncodeTurkish(ByVal text As String) As Byte()
        ' A VB array declaration gives the upper bound, so this holds text.Length + 1 bytes, and
        ' the extra slot takes the terminator. If text is Nothing, this line throws.
        Dim result(text.Length) As Byte
        Dim position As Integer = 0
        For Each ch As Char In text
            Select Case ch
                Case ChrW(286)
                    result(position) = &HD0
                Case ChrW(220)
                    result(position) = &HDC
                Case ChrW(350)
                    result(position) = &HDE
                Case ChrW(304)
                    result(position) = &HDD
                Case ChrW(214)
                    result(position) = &HD6
                Case ChrW(199)
                    result(position) = &HC7
                Case ChrW(73)
                    result(position) = &H49
                Case ChrW(287)
                    result(position) = &HF0
                Case ChrW(252)
                    result(position) = &HFC
                Case ChrW(351)
                    result(position) = &HFE
                Case ChrW(105)
                    result(position) = &H69
                Case ChrW(246)
                    result(position) = &HF6
                Case ChrW(231)
                    result(position) = &HE7
                Case ChrW(305)
                    result(position) = &HFD
                Case ChrW(&H20AC)
                    result(position) = &H80
                ' Any other character must have a code below 256, or Convert.ToByte throws
                ' OverflowException; for example, ChrW(300) fails here.
                Case Else
                    result(position) = Convert.ToByte(ch)
            End Select
            position += 1
        Next
        ' Here position equals text.Length, the last slot, so an empty string encodes to the
        ' single byte zero.
        result(position) = &H0
        Return result
    End Function

    Public Shared Function DecodeTurkish(ByVal data() As Byte) As String
        ' Output is built by appending to the value returned by Localization.Messages.xn().
        Dim result As String = Localization.Messages.xn()
        ' The bound data.Length is one past the last index, and the check below exits before it is
        ' read, so input with no terminator is decoded to its end.
        For position As Integer = 0 To data.Length
            If position >= data.Length Then
                Exit For
            End If
            ' The first zero byte ends decoding and later bytes are ignored; for example, {65, 0,
            ' 66} decodes only the 65.
            If data(position) = &H0 Then
                Exit For
            End If
            ' Each byte the encoder's table produces is turned back into text through its own
            ' Localization.Messages call. The tested values are distinct, so the order of the
            ' tests does not matter.
            If data(position) = &HD0 Then
                result += Localization.Messages.yv()
            ElseIf data(position) = &HDC Then
                result += Localization.Messages.yw()
            ElseIf data(position) = &HDE Then
                result += Localization.Messages.yx()
            ElseIf data(position) = &HDD Then
                result += Localization.Messages.yy()
            ElseIf data(position) = &HD6 Then
                result += Localization.Messages.yz()
            ElseIf data(position) = &HC7 Then
                result += Localization.Messages.za()
            ElseIf data(position) = &H49 Then
                result += Localization.Messages.zb()
            ElseIf data(position) = &HF0 Then
                result += Localization.Messages.zc()
            ElseIf data(position) = &HFC Then
                result += Localization.Messages.zd()
            ElseIf data(position) = &HFE Then
                result += Localization.Messages.ze()
            ElseIf data(position) = &H69 Then
                result += Localization.Messages.zf()
            ElseIf data(position) = &HF6 Then
                result += Localization.Messages.zg()
            ElseIf data(position) = &HE7 Then
                result += Localization.Messages.zh()
            ElseIf data(position) = &HFD Then
                result += Localization.Messages.zi()
            ElseIf data(position) = &H80 Then
                result += Localization.Messages.zj()
            Else
                result += ChrW(data(position))
            End If
        Next
        Return result
    End Function

End Class

End Namespace
