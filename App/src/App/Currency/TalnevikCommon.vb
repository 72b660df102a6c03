' Declares report structures. SeatTotalsA, B and C share one layout: a UInt16 count, a reserved
' UInt16 and two Int64 totals. The other structures hold every figure as a String and nest
' CountAndAmount and SalesTotals into ReportSummary, DocumentTotals and finally ReceiptReport. All
' are value types, so assigning a ReceiptReport copies every nested structure.
Namespace App.Currency
''' <summary>
''' A, B and C are distinct types despite identical fields, so a value of one cannot be assigned to
''' another directly.
''' </summary>
Public Structure SeatTotalsA
    Public KoltukSayisi As UInt16
    Public reserved As UInt16 'hizalama icin eklendi
    Public totalAmount As Int64
    Public totalTax As Int64
End Structure

Public Structure SeatTotalsB
    Public KoltukSayisi As UInt16
    Public reserved As UInt16 'hizalama icin eklendi
    Public totalAmount As Int64
    Public totalTax As Int64
End Structure

Public Structure SeatTotalsC
    Public KoltukSayisi As UInt16
    Public reserved As UInt16 'hizalama icin eklendi
    Public totalAmount As Int64
    Public totalTax As Int64
End Structure

Public Structure TaxSummary
    ''' <summary>
    ''' Figures are text, so arithmetic needs parsing first. In a new value these fields are
    ''' Nothing, not empty strings.
    ''' </summary>
    Public VergiToplamTutari As String
    Public VergiOrani As String
    Public VergiToplamKDV As String
End Structure

Public Structure SalesTotals
    Public ToplamAdedi As String
    Public KDV_Toplami As String
    Public SatisTutariToplami As String
End Structure

Public Structure CountAndAmount
    Public Adedi As String
    Public ToplamTutari As String
End Structure

Public Structure ReportSummary
    Public stFaturaBilgi As CountAndAmount
    Public stYemekKarti As CountAndAmount
    Public stAvans As CountAndAmount
    Public stFaturaTahsilati As CountAndAmount
    Public stCariHesap As CountAndAmount
    Public stDiger As CountAndAmount

    Public stGenelToplam As CountAndAmount

    Public OtoparkFisiAdedi As String
    Public MaliFisYemekKartiTutari As String
    Public MaliFisFaturaTahsilatTutari As String
    Public MaliFisDigerMatrahsiz As String
End Structure

Public Structure DocumentTotals
    Public stFatura As SalesTotals
    Public stSMM As SalesTotals
    Public stGiderPusulasi As SalesTotals
    Public stMM As SalesTotals
    Public stBilet As SalesTotals
End Structure

Public Structure ReceiptReport
    Public stOKCFisi As SalesTotals
    Public stBilgiFisleri As ReportSummary
    Public stDiger As DocumentTotals
End Structure
End Namespace
