Namespace App.Currency
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the other part of this partial class attach handlers to these controls with
    ''' Handles clauses. Assigning a new control to one of these fields moves those handlers to the
    ''' new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents lbl_sonuc As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents chk_sepetsatis As CheckBox
    Friend WithEvents cmb_kasiyerkod As ComboBox
    Friend WithEvents txt_kasiyersifre As TextBox
    Friend WithEvents TaxIdTextBox As TextBox
    Friend WithEvents txt_musteri_plaka As TextBox
    Friend WithEvents txt_sira As TextBox
    Friend WithEvents txt_seri As TextBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents cmb_odeme As ComboBox
    Friend WithEvents cmb_takist As ComboBox
    Friend WithEvents cmb_yemekcekiodeme As ComboBox
    Friend WithEvents cmb_bankaodeme As ComboBox
    Friend WithEvents txt_okcmesaj3 As TextBox
    Friend WithEvents txt_okcmesaj2 As TextBox
    Friend WithEvents txt_okcmesaj1 As TextBox
    Friend WithEvents txt_gbp As TextBox
    Friend WithEvents txt_eur As TextBox
    Friend WithEvents txt_usd As TextBox

    ''' <summary>
    ''' Dim at class level declares a Private field. The form instance holds one value for as long
    ''' as it lives, and every handler in either part of the class reads and writes that same value.
    ''' Double holds binary floating point values.
    ''' </summary>
    Dim tutar As Double
End Class
End Namespace
