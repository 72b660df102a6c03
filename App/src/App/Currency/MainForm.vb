Namespace App.Currency
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim at class level declares a Private field. The form instance holds one value for as long
    ''' as it lives, and every handler in either part of the class reads and writes that same value.
    ''' Double holds binary floating point values.
    ''' </summary>
    Dim tutar As Double
End Class
End Namespace
