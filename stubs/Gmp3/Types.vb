' STAND-IN for the GMP3 device library's types (namespace Arcelik.Okc.External), which cannot be had.
' Written from OkcTerminal's calls: only the types, fields and enum values it uses. Enums that the code
' reaches only by CType from an Integer keep one member, None = 0, because VB needs one.
Namespace Arcelik.Okc.External

    ''' <summary>Result of every device call: 0 is OK, any other value is an error that strerror describes.</summary>
    Public Enum ARStatus
        OK = 0
    End Enum
    Public Enum InfoLineLocation
        INFOLINE_LEFT
        INFOLINE_CENTER
    End Enum
    Public Enum InfoLineStyle
        INFOLINE_NORMAL
        INFOLINE_DOUBLE_WIDTH_HEIGHT
    End Enum
    Public Enum SubtotalType
        SUBTOTAL_VAT
        SUBTOTAL_PAYMENT
    End Enum
    Public Enum CashierStatus
        CASHIER_PASSWORD_CHANGE
    End Enum
    Public Enum dispatchSelection
        SendBoth
    End Enum
    ''' <summary>Any other value takes the item's discount value off the line as an amount.</summary>
    Public Enum DiscountType
        NO_DISCOUNT = 0
    End Enum
    ''' <summary>Sections are numbered 1 to 8; DEFAULT is no section (the item carries its own VAT rate).</summary>
    Public Enum SectionID
        [DEFAULT] = 0
    End Enum
    Public Enum AdjustmentMode
        ADJUSTMENT_DECREMENT
        ADJUSTMENT_INCREMENT
    End Enum
    Public Enum AdjustmentType
        ADJUSTMENT_AMOUNT
        ADJUSTMENT_PERCENT
    End Enum
    Public Enum EJReportMode
        FULL_REPORT
    End Enum
    ''' <summary>0 to 11; 0 is the local currency.</summary>
    Public Enum CurrencyID
        None = 0
    End Enum
    Public Enum CashierID
        None = 0
    End Enum
    Public Enum BankOperatorId
        None = 0
    End Enum
    Public Enum PaymentType
        None = 0
    End Enum
    Public Enum FoodCardOperatorId
        None = 0
    End Enum
    Public Enum HeaderStyle
        None = 0
    End Enum

    Public Structure CurrencyTable
        Public currencyId As CurrencyID
        Public descr As String
        Public rate As Double
    End Structure

    Public Structure Item
        Public name As String, productId As Integer, price As Double, section As SectionID
        Public vatRate As Double, quantity As Double, barcode As String, unit As Integer
        Public Sub New(name As String, productId As Integer, price As Double, section As SectionID, vatRate As Double, quantity As Double, barcode As String, unit As Integer)
            Me.name = name : Me.productId = productId : Me.price = price : Me.section = section
            Me.vatRate = vatRate : Me.quantity = quantity : Me.barcode = barcode : Me.unit = unit
        End Sub
    End Structure

    Public Structure ItemWithDiscount
        Public name As String, productId As Integer, price As Double, section As Integer, discountType As DiscountType
        Public discountValue As Double, vatRate As Double, quantity As Double, barcode As String, unit As Integer
        Public Sub New(name As String, productId As Integer, price As Double, section As Integer, discountType As DiscountType, discountValue As Double, vatRate As Double, quantity As Double, barcode As String, unit As Integer)
            Me.name = name : Me.productId = productId : Me.price = price : Me.section = section : Me.discountType = discountType
            Me.discountValue = discountValue : Me.vatRate = vatRate : Me.quantity = quantity : Me.barcode = barcode : Me.unit = unit
        End Sub
    End Structure

    Public Structure BillDate
        Public day As Integer, month As Integer, year As Integer
        Public Sub New(day As Integer, month As Integer, year As Integer)
            Me.day = day : Me.month = month : Me.year = year
        End Sub
    End Structure

    Public Structure EJReportDate
        Public minute As Integer, hour As Integer, day As Integer, month As Integer, year As Integer
        Public Sub New(minute As Integer, hour As Integer, day As Integer, month As Integer, year As Integer)
            Me.minute = minute : Me.hour = hour : Me.day = day : Me.month = month : Me.year = year
        End Sub
    End Structure

    Public Structure FiscalReportDate
        Public day As Integer, month As Integer, year As Integer
        Public Sub New(day As Integer, month As Integer, year As Integer)
            Me.day = day : Me.month = month : Me.year = year
        End Sub
    End Structure

    Public Structure PaymentDetails
        Public is_payment_completed As Boolean
    End Structure

    ''' <summary>statusCode 5: the last payment went through; 4: it failed (descr says why).</summary>
    Public Structure ReceiptStatus
        Public statusCode As Integer
        Public descr As String
    End Structure

    Public Structure OperatorIdBankPair
        Public name As String
    End Structure

    Public Structure VatInfo
        Public vatRate As Double
    End Structure

    Public Structure VatsTable
        Public vat() As VatInfo
        Public vat_count As Integer
    End Structure

    Public Structure SectionInfo
        Public vatId As Integer
        Public descr As String
        Public limit As Double
    End Structure

    Public Structure SectionsTable
        Public section() As SectionInfo
        Public section_count As Integer
    End Structure

    Public Structure HeaderInfo
        Public descr As String
    End Structure

End Namespace
