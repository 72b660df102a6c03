' STAND-IN for the Token device SDK's data classes (namespace TokenDLL), which can't be had. Written
' from what OKC_Token reads and writes; field names are the JSON keys. Amounts are in hundredths,
' quantities in thousandths.
Namespace TokenDLL
    Public Class Basket
        Public basketID As String
        Public createInvoice As Boolean
        Public documentType As Integer
        Public isVoid As Boolean
        Public isWayBill As Boolean
        Public note As String
        Public taxFreeAmount As Long
        Public customerInfo As CustomerInfo
        Public infoReceiptInfo As InfoReceiptInfo
        Public items As New List(Of Item)
        Public paymentItems As New List(Of PaymentItem)

        ''' <summary>Total of the lines in hundredths: price × quantity / 1000 per line.</summary>
        Public Function calculatePrice() As Long
            Return items.Sum(Function(i) CLng(Math.Round(i.price * i.quantity / 1000D)))
        End Function
    End Class

    Public Class Item
        Public barcode As String
        Public name As String
        Public pluNo As Integer
        Public price As Long
        Public sectionNo As Integer
        Public taxPercent As Double
        Public vatID As Integer
        Public unit As String
        Public quantity As Long
    End Class

    Public Class PaymentItem
        Public amount As Long
        Public type As Integer
        Public isVoid As Boolean
    End Class

    Public Class CustomerInfo
        Public taxID As String
        Public name As String
    End Class

    Public Class InfoReceiptInfo
        Public documentDate As String
        Public serialNo As String
        Public documentNo As String
    End Class

    Public Class ReceiptInfo
        Public status As Integer
        Public message As String
        Public zNo As Integer
        Public receiptNo As Integer
        Public paymentCount As Integer
        Public paymentItems As New List(Of PaymentItemReceipt)
    End Class

    Public Class PaymentItemReceipt
        Public type As Integer
        Public amount As Long
    End Class

    Public Class FiscalInfo
        Public sections As New List(Of Section)
    End Class

    ''' <summary>A department: type 0 is a normal one, any other a meal-voucher one.</summary>
    Public Class Section
        Public sectionNo As Integer
        Public taxPercent As Double
        Public name As String
        Public limit As Double
        Public type As Integer
    End Class
End Namespace
