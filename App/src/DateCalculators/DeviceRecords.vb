Namespace App.Currency
''' <summary>
''' The receipt header: ten text fields, read and written by the card-terminal SDK.
''' </summary>
Public Class MerchantInfo
    Public szMerchName1, szMerchName2, szMerchAddr1, szMerchAddr2, szMerchAddr3 As String
    Public VATOffice, VATNumber, MersisNo, TicariSicilNo, WebAddress As String
End Class
End Namespace

Namespace DateCalculators
''' <summary>
''' One currency of an ExchangeProfile; rate is scaled by 10^numberOfCentDigit.
''' </summary>
Public Class ExchangeRecord
    Public code As UShort
    Public rate As ULong
    Public numberOfCentDigit, centSeperator, tousandSeperator, locationOfSign As Byte
    Public prefix, sign As String
End Class

''' <summary>
''' The state of the open receipt as the device reports it; amounts in hundredths.
''' </summary>
Public Class ReceiptData
    Public TotalReceiptAmount, TotalReceiptPayment, KatkiPayiAmount, KasaAvansAmount, invoiceAmount As UInteger
    Public ZNo, FNo As UInteger
    Public stPayment(23) As ReceiptPayment
End Class

''' <summary>
''' One payment in ReceiptData: what was paid and what was due before it.
''' </summary>
Public Class ReceiptPayment
    Public payAmount, orgAmount As UInteger
End Class

''' <summary>
''' A payment sent to the device.
''' </summary>
Public Class PaymentItem
    Public typeOfPayment As ULong
    Public subtypeOfPayment, payAmount, payAmountBonus, transactionFlag As UInteger
    Public payAmountCurrencyCode, bankBkmId, numberOfinstallments, rawDataLen As UShort
    Public rawData As Byte()
End Class

''' <summary>
''' A sale line sent to the device.
''' </summary>
Public Class ItemRecord
    Public type, subType, deptIndex, pluPriceIndex, countPrecition, unitType As Byte
    Public amount, count As UInteger
    Public currency As UShort
    Public name, barcode As String
End Class

''' <summary>
''' Invoice data; source 0 invoice, 1 e-invoice, 2 e-archive.
''' </summary>
Public Class TransactionRequest
    Public source As Byte
    Public no, tck_no, vk_no, [date] As Byte()
End Class

Public Class HashResult
    Public szHashExpireDate As String
End Class

Public Class DeviceStatus
End Class

Public Class DeviceInfo
End Class

Public Class EkuRecord
End Class

Public Class ApplicationInfo
    Public u16AppId As UShort
    Public name As Byte()
End Class

Public Class WaybillRecord
    Public IrsaliyeNo, ETTN, CustomerTCKN_VKN, CustomerName, CustomerAdress, DriverTCKN_VKN, DriverName, VehiclePlate As String
    Public TransferDate As UInteger
End Class
End Namespace
