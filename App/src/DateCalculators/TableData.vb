Namespace DateCalculators
Public Class TableCell
    ''' <summary>
    ''' Bu field kerterizin tipini belirliyor (0 caption, 1 Data demek gibi).
    ''' </summary>
    Public typeOfData As Integer

    ''' <summary>
    ''' Mesaj stringi.
    ''' </summary>
    Public data As String

End Class

Public Class TableRow
    Public indexOfLine As Integer
    Public numberOfColomns As Integer
    ''' <summary>
    ''' Fifty slots, indices 0 to 49, all Nothing until cells are assigned.
    ''' </summary>
    Public pstColomnArray(49) As TableCell


End Class

Public Class TableData
    Public numberOfLines As Integer
    ''' <summary>
    ''' Both arrays hold fifty rows that start as Nothing, and numberOfLines is not checked against
    ''' that size.
    ''' </summary>
    Public pstCaptionArray(49) As TableRow
    Public pstLineArray(49) As TableRow


End Class
End Namespace
