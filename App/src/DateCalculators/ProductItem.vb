Namespace DateCalculators
''' <summary>
''' Numeric fields start at zero, so a new item has tax index 0 and, per the limit field, no sale
''' time limit.
''' </summary>
Public Class ProductItem
    ''' <summary>
    ''' Department Name to show for this product
    ''' </summary>
    Public szDeptName As String = String.Empty

    ''' <summary>
    ''' Tax Index of Department in OB_TAX_STRUCT array, range is 0..19
    ''' </summary>
    Public u8TaxIndex As Byte

    ''' <summary>
    ''' Currency type
    ''' </summary>
    Public iCurrencyType As App.Currency.CurrencyCode

    ''' <summary>
    ''' Use unit type or not
    ''' </summary>
    ''' <remarks>
    ''' OB_UNIT_TYPE : Use Unit type
    ''' NO_UNIT_TYPE : Not use Unit type
    ''' </remarks>
    Public iUnitType As App.Currency.ItemUnit

    ''' <summary>
    ''' This product can sale forever if this field is zero or can be sale until the time on this field
    ''' </summary>
    Public u64Limit As ULong

    ''' <summary>
    ''' Department Price
    ''' </summary>
    Public u64Price As ULong

    ''' <summary>
    ''' Luch voucher number
    ''' </summary>
    Public bLuchVoucher As Byte
End Class

Public Class LogSettings
    ''' <summary>
    ''' this field is 1 in rel4.0 and previous versions
    ''' and it is struct version number that is used
    ''' in other field in and after previous version increased.
    ''' </summary>
    Public IsCheckStructVersion As Byte
    ''' <summary>
    ''' Size is held in kilobytes, so 1024 means one megabyte.
    ''' </summary>
    Public LogFileSize As Integer  'in KByte
    ''' <summary>
    ''' This has no initializer, so it is Nothing until set, unlike the empty-string defaults
    ''' elsewhere.
    ''' </summary>
    Public LogPath As String
End Class

Public Class NamedEntry
    ''' <summary>
    ''' Index of Application
    ''' </summary>
    Public index As UShort

    ''' <summary>
    ''' show operation loyalty is enable or not, If the value of this field is not 0 then loyalty operation be enable and
    ''' the 'name' field of this structure determinate loyalty operation name.
    ''' </summary>
    Public flags As UInteger

    ''' <summary>
    ''' Operation Name
    ''' </summary>
    Public name As String = String.Empty
End Class
End Namespace
