' Plain data holders for card data, a flagged response message, customer details and a table of
' payment entries. Only VasPaymentTable has logic, in its constructor, and nbPaymentCount starts
' at 0.
Namespace DateCalculators
Public Class CardData
    Public inputType As Byte = 0
    Public pan As String = String.Empty
    Public holderName As String = String.Empty
    ''' <summary>
    ''' Upper bound 2 gives three bytes.
    ''' </summary>
    Public type(2) As Byte
End Class

Public Class ResponseMessage
    ''' <summary>
    ''' by thia value determine custom field display flag
    ''' </summary>
    Public flag As UInteger

    ''' <summary>
    ''' the len field determine length of message
    ''' </summary>
    Public len As UShort

    ''' <summary>
    ''' the message field determine string of message
    ''' </summary>
    Public message As String = String.Empty
End Class

Public Class CustomerInfo
    ''' <summary>
    ''' Upper bound 23 gives a 24-byte array.
    ''' </summary>
    Public name(23) As Byte
    Public CustomerId As String = String.Empty
    Public ServiceId As UShort
    Public u16AppId As UShort
    Public CustomerIdType As UShort
    Public TotalDiscountAmount As UInteger
End Class

Friend Class VasPaymentTable
    Public nbPaymentCount As Byte ' 0 for invisible
    Public List() As VasPaymentEntry

    Public Sub New()
        nbPaymentCount = 0
        ' With MAX_VAS_PAYMENT_COUNT at 4, this makes slots List(0) through List(3). The loop then
        ' fills each slot, so none is Nothing after construction.
        ReDim List(MAX_VAS_PAYMENT_COUNT - 1)
        For i As Integer = 0 To MAX_VAS_PAYMENT_COUNT - 1
            List(i) = New VasPaymentEntry()
        Next
    End Sub

    Public Const MAX_VAS_PAYMENT_NAME As Integer = 16
    Public Const MAX_VAS_PAYMENT_COUNT As Integer = 4

    Public Class VasPaymentEntry
        ''' <summary>
        ''' This public field and the PaymentName property share storage, so setting either one
        ''' changes what the other returns.
        ''' </summary>
        Public paymentNameField As String = String.Empty

        Public PaymentType As ULong = 0

        Public Property PaymentName As String
            Get
                Return paymentNameField
            End Get
            Set(value As String)
                paymentNameField = value
            End Set
        End Property
    End Class
End Class
End Namespace
