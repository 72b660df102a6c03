' Declares constants and plain value holders only, with no methods: integer enums for currencies,
' item units, tax and transaction bit flags, and function and status codes, plus structures for
' totals, payments, dates, times, report stamps and memory status. The App.Currency and
' DateCalculators namespaces are each opened more than once, and VB merges these blocks. Because
' the numbers carry the meaning, explicit enum values must stay fixed and implicitly numbered
' enums depend on member order. Flag enums use one bit per member, so values combine with Or and
' are tested with And.
Namespace App.Currency
''' <summary>
''' Values match ISO 4217 numeric currency codes. CURRENCY_NONE is 0, which is also what an unset
''' CurrencyCode variable holds.
''' </summary>
Public Enum CurrencyCode As Integer
    CURRENCY_NONE = 0
    CURRENCY_TL = 949
    CURRENCY_DOLAR = 840
    CURRENCY_EU = 978
    CURRENCY_GPR = 826
End Enum

Public Enum PromotionType As Integer
    ITEM_PROMOTION_DISCOUNT = 1
    ITEM_PROMOTION_INCREASE = 2
End Enum

Public Enum DiscountSubtype As Integer
    DICOUNT_SUBTYPE_BANKING_INDIRIM = 1
    DICOUNT_SUBTYPE_RECEIPT_INDIRIM = 2
    DICOUNT_SUBTYPE_BANKING_INDIRIM_MATRAHSIZ = 3
    DICOUNT_SUBTYPE_VAS_INDIRIM = 4
End Enum

''' <summary>
''' Values come in blocks with gaps: 0 to 4, 11 to 14, 31 to 37, 51 to 62, 71 to 83 and 91 to 100.
''' CType on an integer outside these still succeeds but yields a value that has no member name.
''' </summary>
Public Enum ItemUnit As Integer
    ITEM_NONE = 0
    ITEM_NUMBER = 1
    ITEM_KILOGRAM = 2
    ITEM_GRAM = 3
    ITEM_LITRE = 4
    ITEM_DUZINE = 11
    ITEM_DEMET = 12
    ITEM_KASA = 13
    ITEM_BAG = 14
    ITEM_MILIGRAM = 31
    ITEM_TON = 32
    ITEM_ONS = 33
    ITEM_DESIGRAM = 34
    ITEM_SANTIGRAM = 35
    ITEM_POUND = 36
    ITEM_KENTAL = 37
    ITEM_METRE = 51
    ITEM_SANTIMETRE = 52
    ITEM_MILIMETRE = 53
    ITEM_DEKAMETRE = 54
    ITEM_HEKTAMETRE = 55
    ITEM_KILOMETRE = 56
    ITEM_DESIMETRE = 57
    ITEM_MIKRON = 58
    ITEM_INC = 59
    ITEM_FOOT = 60
    ITEM_YARD = 61
    ITEM_MIL = 62
    ITEM_METREKUP = 71
    ITEM_DESIMETREKUP = 72
    ITEM_SANTIMETREKUP = 73
    ITEM_MILIMETREKUP = 74
    ITEM_DEKALITRE = 75
    ITEM_HEKTOLITRE = 76
    ITEM_KILOLITRE = 77
    ITEM_DESILITRE = 78
    ITEM_SANTILITRE = 79
    ITEM_MILILITRE = 80
    ITEM_INCKUP = 81
    ITEM_GALLON = 82
    ITEM_BUSHEL = 83
    ITEM_METREKARE = 91
    ITEM_DEKAMETREKARE = 92
    ITEM_AR = 93
    ITEM_KILOMETREKARE = 94
    ITEM_DESIMETREKARE = 95
    ITEM_SANTIMETREKARE = 96
    ITEM_MILIMETREKARE = 97
    ITEM_DONUM = 98
    ITEM_HEKTAR = 99
    ITEM_INCKARE = 100
End Enum

''' <summary>
''' Each member is a single bit (&amp;H1000, &amp;H2000, &amp;H8000), and &amp;H4000 is not used.
''' Test a flag with (value And flag) &lt;&gt; 0, because an equality test fails once another bit is
''' also set.
''' </summary>
Public Enum ItemTaxFlags As Integer
    ITEM_OPTION_TAX_EXCEPTION_TAXLESS = &H1000
    ITEM_TAX_EXCEPTION_VAT_INCLUDED_TO_PRICE = &H2000
    ITEM_TAX_EXCEPTION_VAT_NOT_INCLUDED_TO_PRICE = &H8000
End Enum

''' <summary>
''' Every member is a distinct bit, so a transaction state is the Or of several members. There is no
''' Flags attribute, so ToString of a combination prints the number instead of member names.
''' </summary>
Public Enum TransactionFlags As Integer
    FLG_XTRANS_GMP3 = &H2
    FLG_XTRANS_FROM_FILE = &H4
    FLG_XTRANS_TAXFREE_PARAMETERS_SET = &H100
    FLG_XTRANS_TICKETTING_EXISTS = &H200
    FLG_XTRANS_FULL_RCPT_CANCEL = &H1000
    FLG_XTRANS_NONEY_COLLECTION_EXISTS = &H2000
    FLG_XTRANS_TAXLESS_ITEM_EXISTS = &H4000

    FLG_XTRANS_INVOICE_PARAMETERS_SET = &H8000
    FLG_XTRANS_TICKET_HEADER_PRINTED = &H20000
    FLG_XTRANS_TICKET_TOTALS_AND_PAYMENTS_PRINTED = &H40000
    FLG_XTRANS_TICKET_FOOTER_BEFORE_MF_PRINTED = &H80000
    FLG_XTRANS_TICKET_FOOTER_MF_PRINTED = &H100000
    FLG_XTRANS_ONLINE_INVOICE_PARAMETERS_SET = &H200000
End Enum

End Namespace

Namespace App.Currency
''' <summary>
''' These amounts are signed Int64, while PaymentAmounts uses ULong. Converting a negative total
''' with CULng throws OverflowException under VB's default overflow checking.
''' </summary>
Public Structure TotalAmounts
    Public TotalAmount As Int64 'Ana Ticari Muhruru Fis Toplami
    Public classicTotalAmount As Int64 'Hasil Fis Toplam Tutari
    Public e_invoiceTotalAmount As Int64 'Hasil e-Faturaca Tutari
    Public e_archiveTotalAmount As Int64 'Hasil e-Arsivce Tutari
    Public creditTotalAmount As Int64 'Hasil Matrahsiz Tutari
    Public cashTotalAmount As Int64 'Safi Nakit Tutari
End Structure

Public Structure PaymentAmounts
    Public cardAmount As ULong
    Public fastAmount As ULong
    Public mobileAmount As ULong
    Public otherAmount As ULong
End Structure

End Namespace

Namespace DateCalculators
''' <summary>
''' MarshalAs U2 makes interop marshal taxRate as a two-byte unsigned integer, the same width as the
''' field.
''' </summary>
<Serializable>
Public Structure TaxRateRecord
    <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U2)> Public taxRate As UInt16
End Structure

''' <summary>
''' Nothing here rejects a zero or out-of-range day or month. Building a System.DateTime from such a
''' value throws ArgumentOutOfRangeException.
''' </summary>
Public Structure DeviceDate
    Public day As Byte
    Public month As Byte
    Public year As UShort
End Structure

Public Structure DeviceTime
    Public hour As Byte
    Public minute As Byte
    Public second As Byte
End Structure

Public Structure Operators2
    Public supervisor As String
    Public cashier As String
End Structure

''' <summary>
''' [date] is bracketed because Date is a VB keyword.
''' </summary>
Public Structure ZFNoStamp
    Public ZNo As UInteger
    Public FNo As UInteger
    Public [date] As DeviceDate
    Public time As DeviceTime
End Structure

Public Structure EkuReport
    Public EKUNo As UInteger
    Public Password As Operators2
    Public start As ZFNoStamp
    Public finish As ZFNoStamp
End Structure

End Namespace

Namespace App.Currency
Public Enum TlvFunctionInfo As Integer
    TLV_FUNC_INFO_DEVICE = &HEF10
    TLV_FUNC_INFO_FISCAL = &HEF11
    TLV_FUNC_INFO_FRAM = &HEF12
    TLV_FUNC_INFO_DB = &HEF13
    TLV_FUNC_INFO_DAILY = &HEF14
    TLV_FUNC_INFO_EVENT = &HEF15
    TLV_FUNC_INFO_EKU = &HEF16
End Enum

''' <summary>
''' Members have no explicit values, so they run from 0 (SALE) to 4 (INFO). Inserting a member
''' shifts every later value.
''' </summary>
Public Enum TransactionFiscalType As Integer
    TRANSACTION_FISCAL_TYPE_SALE
    TRANSACTION_FISCAL_TYPE_REFUND
    TRANSACTION_FISCAL_TYPE_VOID
    TRANSACTION_FISCAL_TYPE_NON_FISCAL_SALE
    TRANSACTION_FISCAL_TYPE_INFO
End Enum

''' <summary>
''' Numbering starts at 1 and each later member adds one, so GMP_EXT_DEVICE_FUNC_BIT_Z_RAPOR is 2
''' and GMP_EXT_DEVICE_FUNC_BIT_Z_RAPOR_GONDER_P16 is 41. Inserting or removing a member renumbers
''' everything after it.
''' </summary>
Friend Enum ExtDeviceFunction As Integer
    GMP_EXT_DEVICE_FUNC_BIT_PARAM_YUKLE = 1
    GMP_EXT_DEVICE_FUNC_BIT_Z_RAPOR
    GMP_EXT_DEVICE_FUNC_BIT_X_RAPOR
    GMP_EXT_DEVICE_FUNC_BIT_MALI_RAPOR
    GMP_EXT_DEVICE_FUNC_BIT_EKU_RAPOR
    GMP_EXT_DEVICE_FUNC_BIT_MALI_KUMULATIF
    GMP_EXT_DEVICE_FUNC_BIT_Z_RAPOR_GONDER
    GMP_EXT_DEVICE_FUNC_BIT_KASIYER_SEC
    GMP_EXT_DEVICE_FUNC_BIT_KASIYER_LOGOUT
    GMP_EXT_DEVICE_FUNC_BIT_AVANS
    GMP_EXT_DEVICE_FUNC_BIT_ODEME
    GMP_EXT_DEVICE_FUNC_BIT_CEKMECE_ACMA
    GMP_EXT_DEVICE_FUNC_READ_CARD
    GMP_EXT_DEVICE_FUNC_GET_CARD_PUAN
    GMP_EXT_DEVICE_FUNC_BIT_BANKA_GUN_SONU
    GMP_EXT_DEVICE_FUNC_BIT_BANKA_PARAM_YUKLE
    GMP_EXT_DEVICE_FUNC_BANKA_IADE
    GMP_EXT_DEVICE_FUNC_GET_UNIQUE_ID_LIST
    GMP_EXT_DEVICE_FUNC_EKU_RAPOR_SON_FIS_KOPYA
    GMP_EXT_DEVICE_FUNC_EKU_RAPOR_SON_KOPYA
    GMP_EXT_DEVICE_FUNC_EKU_RAPOR_IKI_Z_ARASI
    GMP_EXT_DEVICE_FUNC_EKU_RAPOR_IKI_TARIH_ARASI
    GMP_EXT_DEVICE_FUNC_EKU_RAPOR_FISTEN_FISE
    GMP_EXT_DEVICE_FUNC_EKU_RAPOR_Z_KOPYA
    GMP_EXT_DEVICE_FUNC_EKU_RAPOR_DETAIL
    GMP_EXT_DEVICE_FUNC_EKU_RAPOR_SUMMARY
    GMP_EXT_DEVICE_FUNC_CHANGE_RECEIPT_HEADER
    GMP_EXT_DEVICE_FUNC_BANKA_IPTAL
    GMP_EXT_DEVICE_FUNC_KASIYER_TANIMLA
    GMP_EXT_DEVICE_FUNC_TRANS_INQUERY
    GMP_EXT_DEVICE_FUNC_TRANS_STATUS
    GMP_EXT_DEVICE_FUNC_CREATE_UNIQUE_ID
    GMP_EXT_DEVICE_FUNC_LOAD_BACKGROUND_TO_FRONT
    GMP_EXT_DEVICE_FUNC_LOYALTY_IDENTIFICATION
    GMP_EXT_DEVICE_FUNC_GET_INVOICE_INFO
    GMP_EXT_DEVICE_FUNC_PAYMENT_VAS_IPTAL
    GMP_EXT_DEVICE_FUNC_CHECK_PAYMENT_STATUS
    GMP_EXT_DEVICE_FUNC_BIT_AYLIK_RAPOR_GONDER
    GMP_EXT_DEVICE_FUNC_NTP_CHECK
    GMP_EXT_DEVICE_FUNC_PAPER_EJECT
    GMP_EXT_DEVICE_FUNC_BIT_Z_RAPOR_GONDER_P16
End Enum

End Namespace

Namespace DateCalculators
''' <summary>
''' ID is an array, so copying a TlvField copies only the reference, and both copies share one
''' array. A new TlvField has ID Nothing and Size 0.
''' </summary>
Public Structure TlvField
    Public ID As Byte()
    Public Size As UInt16
End Structure

''' <summary>
''' Implicit numbering gives VIRGIN 0 through UNDEFINED 3, so a default EkuMemoryStatus reports
''' EKU_STATUS_VIRGIN.
''' </summary>
Public Enum EkuStatus As Integer
    EKU_STATUS_VIRGIN = 0
    EKU_STATUS_ACTIVE
    EKU_STATUS_CLOSED
    EKU_STATUS_UNDEFINED
End Enum

Public Structure FileEntry
    Public fileName As String
    Public fileSize As Integer
End Structure

Public Structure EkuMemoryStatus
    Public LastRecord As EkuRecord
    Public MapFreeArea As UInteger
    Public MapUsedArea As UInteger
    Public DataFreeArea As UInteger
    Public DataUsedArea As UInteger
    Public HeaderUsed As UShort
    Public HeaderTotal As UShort
    Public Status As EkuStatus
    Public CpuCRC As UShort
End Structure

Public Enum InvoiceFlag As Integer
    INVOICE_FLAG_IRSALIYE = 1
End Enum

Public Structure ItemGroup
    Public groupId As UInteger
    Public groupFlag As UInteger
    Public name As String
End Structure

Public Structure FunctionFlags
    Public Fiscal As Byte
    Public [Event] As Byte
    Public Daily As Byte
    Public RFU As Byte
End Structure

Public Structure ReceiptStamp
    Public DateTime As UInteger
    Public ZNo As UShort
    Public FNo As UShort
End Structure

End Namespace

Namespace DateCalculators
''' <summary>
''' Numbering starts at 1, so an unset ConditionRule.id is 0 and matches no member.
''' </summary>
Public Enum Gmp3ConditionId As Integer
    GMP3_CONTITION_ID_PAYMENT_TOTAL_AMOUNT = 1
    GMP3_CONTITION_ID_IS_TICKET_PAYMENT_COMPLETED
End Enum

Public Enum ComparisonOperator As Integer
    EIsEqual
    EIsBigger
    EIsEqualOrBigger
    EIsSmaller
    EIsEqualOrSmaller
End Enum

Public Enum ExemptionType As Integer
    MATRAHSIZ_TYPE_ILAC = 1
    MATRAHSIZ_TYPE_MUAYANE = 2
    MATRAHSIZ_TYPE_MUAYANE_RECETE = 3
    MATRAHSIZ_TYPE_INVOICE_COLLECTION = 4
End Enum

Public Structure ConditionRule
    Public id As Gmp3ConditionId
    Public eTestFormule As ComparisonOperator
    Public ui64TestValue As ULong
    Public IfTrue_GOTO As UShort
    Public IfFalse_GOTO As UShort
End Structure

''' <summary>
''' Unlike DeviceDate, year comes first here. Field order matters when marshalling, since VB
''' structures default to sequential layout.
''' </summary>
Public Structure TimeStamp
    Public year As UShort
    Public month As Byte
    Public day As Byte
    Public hour As Byte
    Public minute As Byte
    Public second As Byte
End Structure

End Namespace
