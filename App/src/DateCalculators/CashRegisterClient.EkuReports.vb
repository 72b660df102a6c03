' Both overrides turn string inputs into integers and dates and return SendReportRequest's result
' as a string, one selecting a report by first and last number, the other by start and end date.
Imports Localization

Namespace DateCalculators
Partial Public Class CashRegisterClient
    Inherits OKC

    Public Overrides Function rapor_ekubelgeokumafisno(firstNumber As String, lastNumber As String, reportOption As String) As String
        ' Each number is passed twice, and CInt throws on non-numeric text.
        Return CStr(SendReportRequest(App.Currency.ExtDeviceFunction.GMP_EXT_DEVICE_FUNC_EKU_RAPOR_FISTEN_FISE, CInt(firstNumber), CInt(firstNumber), CInt(lastNumber), CInt(lastNumber), CDate(Messages.afw()), CDate(Messages.afw()), CInt(reportOption)))
    End Function

    Public Overrides Function rapor_ekubelgeokumadonemsel(startDate As String, endDate As String, reportOption As String) As String
        ' Number arguments are zero.
        Return CStr(SendReportRequest(16, 0, 0, 0, 0, CDate(startDate), CDate(endDate), CInt(reportOption)))
    End Function

End Class
End Namespace
