' Holds two signed 16-bit values, bkmId and rescode, both zero until assigned.
Namespace DateCalculators
Public Class BkmResult
    Public bkmId As Int16
    Public rescode As Int16
End Class
End Namespace
