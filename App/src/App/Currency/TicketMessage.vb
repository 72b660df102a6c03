' Holds a byte type, an integer amount and message text that starts empty.
Namespace App.Currency
Public Class TicketMessage
    Public type As Byte
    Public amount As Integer
    Public ticketMsg As String = String.Empty
End Class
End Namespace
