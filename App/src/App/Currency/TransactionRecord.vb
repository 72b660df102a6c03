' A plain record of a 64-bit handle, three text fields that start empty, an unsigned receipt
' amount and a status byte.
Namespace App.Currency
Public Class TransactionRecord
    Public Handle As ULong
    Public szMasterOkcSicilNo As String = String.Empty
    Public szUserDefinedTranGroup As String = String.Empty
    Public szUserDefinedTranSubGroup As String = String.Empty
    Public ReceiptAmount As UInteger
    Public Status As Byte
End Class
End Namespace
