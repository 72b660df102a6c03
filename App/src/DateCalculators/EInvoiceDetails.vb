' Data holders for invoice details, a withholding party and buyer information, with no logic
' beyond storing values. EInvoiceDetails and WithholdingParty wrap private backing fields in
' read/write properties. Their setters store each value unchanged, with no validation or trimming,
' so their strings stay Nothing until assigned. BuyerInfo exposes public fields instead, and its
' strings start as String.Empty. None of the three classes refers to another, so any link between
' them lies with the caller.
Namespace DateCalculators
Public Class EInvoiceDetails
    Public Property RecipientName As String
        Get
            Return _AliciAdiSoyadi
        End Get
        Set(value As String)
            _AliciAdiSoyadi = value
        End Set
    End Property

    Public Property RecipientAddress As String
        Get
            Return _AliciAdres
        End Get
        Set(value As String)
            _AliciAdres = value
        End Set
    End Property

    Public Property RecipientTitle As String
        Get
            Return _AliciUnvan
        End Get
        Set(value As String)
            _AliciUnvan = value
        End Set
    End Property

    Public Property SellerName As String
        Get
            Return _SaticiAdiSoyadi
        End Get
        Set(value As String)
            _SaticiAdiSoyadi = value
        End Set
    End Property

    Public Property InvoiceSeries As String
        Get
            Return _FaturaSeri
        End Get
        Set(value As String)
            _FaturaSeri = value
        End Set
    End Property

    Public Property InvoiceNumber As String
        Get
            Return _FaturaSira
        End Get
        Set(value As String)
            _FaturaSira = value
        End Set
    End Property

    Public Property InvoiceDate As String
        Get
            Return _FaturaTarih
        End Get
        Set(value As String)
            _FaturaTarih = value
        End Set
    End Property

    ''' <summary>
    ''' This rate is unsigned 16-bit, unlike WithholdingParty.WithholdingRate, which is Integer.
    ''' Copying from that one needs a narrowing conversion, and CUShort throws OverflowException for
    ''' values such as -1 or 70000.
    ''' </summary>
    Public Property WithholdingRate As UInt16
        Get
            Return _StopajOrani
        End Get
        Set(value As UInt16)
            _StopajOrani = value
        End Set
    End Property


    ''' <summary>
    ''' The backing field is Boolean, so this reads False until a caller sets it.
    ''' </summary>
    Public Property VatIncluded As Boolean
        Get
            Return _KDVDahil
        End Get
        Set(value As Boolean)
            _KDVDahil = value
        End Set
    End Property


    ''' <summary>
    ''' None of the backing fields has an initializer, so on a new instance every string property
    ''' above returns Nothing, not an empty string. The numeric and Boolean properties read 0 and
    ''' False.
    ''' </summary>
    Private _AliciAdiSoyadi As String

    Private _AliciAdres As String

    Private _AliciUnvan As String

    Private _SaticiAdiSoyadi As String

    Private _FaturaSeri As String

    Private _FaturaSira As String

    Private _FaturaTarih As String

    Private _StopajOrani As UInt16

    Private _KDVDahil As Boolean

End Class

Public Class WithholdingParty
    ''' <summary>
    ''' The constructor is empty, so all strings start as Nothing and both rates start at 0.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property FullName As String
        Get
            Return _AdiSoyadi
        End Get
        Set(value As String)
            _AdiSoyadi = value
        End Set
    End Property

    Public Property Address As String
        Get
            Return _Adres
        End Get
        Set(value As String)
            _Adres = value
        End Set
    End Property

    Public Property TaxOffice As String
        Get
            Return _VergiDairesi
        End Get
        Set(value As String)
            _VergiDairesi = value
        End Set
    End Property

    Public Property Title As String
        Get
            Return _Unvan
        End Get
        Set(value As String)
            _Unvan = value
        End Set
    End Property

    Public Property TaxOrIdNumber As String
        Get
            Return _VknTckn
        End Get
        Set(value As String)
            _VknTckn = value
        End Set
    End Property

    ''' <summary>
    ''' This rate is Integer, so negative values are accepted here even though EInvoiceDetails keeps
    ''' its rate as UInt16.
    ''' </summary>
    Public Property WithholdingRate As Integer
        Get
            Return _StopajOrani
        End Get
        Set(value As Integer)
            _StopajOrani = value
        End Set
    End Property

    ''' <summary>
    ''' This rate is stored apart from WithholdingRate, and neither setter reads or changes the
    ''' other.
    ''' </summary>
    Public Property TevkifatRate As Integer
        Get
            Return _TevkifatOrani
        End Get
        Set(value As Integer)
            _TevkifatOrani = value
        End Set
    End Property

    Private _AdiSoyadi As String

    Private _Adres As String

    Private _VergiDairesi As String

    Private _Unvan As String

    Private _VknTckn As String

    Private _StopajOrani As Integer

    Private _TevkifatOrani As Integer

End Class

''' <summary>
''' This class uses public fields rather than properties, and each string starts as String.Empty, so
''' a read returns Nothing only if a caller assigns it. IDDate has upper bound 2, so it holds three
''' bytes, all zero at first.
''' </summary>
Public Class BuyerInfo
    ''' <summary>
    ''' Alıcı Firma - Ad
    ''' </summary>
    Public BuyerName As String = String.Empty

    ''' <summary>
    ''' Alıcı Firma - Soyad
    ''' </summary>
    Public BuyerSurname As String = String.Empty

    ''' <summary>
    ''' Alıcı Firma - VKN
    ''' </summary>
    Public VKN As String = String.Empty

    ''' <summary>
    ''' Temel Bilgiler - Düzenleme Tarihi
    ''' </summary>
    Public IDDate(2) As Byte

    ''' <summary>
    ''' Temel Bilgiler - İl
    ''' </summary>
    Public City As String = String.Empty

    ''' <summary>
    ''' Temel Bilgiler - Ülke
    ''' </summary>
    Public Country As String = String.Empty

    ''' <summary>
    ''' Temel Bilgiler - Ülke Kodu
    ''' </summary>
    Public CountryCode As String = String.Empty

    ''' <summary>
    ''' Fatura Numarası
    ''' </summary>
    Public Identifier As String = String.Empty

    ''' <summary>
    ''' Temel Bilgiler - Fatura Tipi
    ''' </summary>
    Public Ettn As String = String.Empty
End Class

End Namespace
