' Declares the controls of a Windows Forms form as Friend WithEvents fields, so handlers elsewhere
' in the partial class can attach to them with Handles clauses once the designer's initialization
' code creates them. Most fields form twelve numbered sets: check box, text box and combo box for
' each suffix 1 through 12. The rest are two tab pages, buttons, labels, three txt_okcmesaj text
' boxes and text boxes named for USD, EUR and GBP.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Test
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents Button61 As Button
    ''' <summary>
    ''' Each suffix is shared by one check box, text box and combo box, and suffixes 1 to 12 all
    ''' exist. Code that builds control names from the number must keep all three types in step.
    ''' </summary>
    Friend WithEvents chk_dep12 As CheckBox
    Friend WithEvents txt_dep12 As TextBox
    Friend WithEvents cmb_dep12 As ComboBox
    Friend WithEvents chk_dep11 As CheckBox
    Friend WithEvents txt_dep11 As TextBox
    Friend WithEvents cmb_dep11 As ComboBox
    Friend WithEvents chk_dep10 As CheckBox
    Friend WithEvents txt_dep10 As TextBox
    Friend WithEvents cmb_dep10 As ComboBox
    Friend WithEvents chk_dep9 As CheckBox
    Friend WithEvents txt_dep9 As TextBox
    Friend WithEvents cmb_dep9 As ComboBox
    Friend WithEvents chk_dep8 As CheckBox
    Friend WithEvents chk_dep7 As CheckBox
    Friend WithEvents chk_dep6 As CheckBox
    Friend WithEvents chk_dep5 As CheckBox
    Friend WithEvents chk_dep4 As CheckBox
    Friend WithEvents chk_dep3 As CheckBox
    Friend WithEvents chk_dep2 As CheckBox
    Friend WithEvents chk_dep1 As CheckBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents btn_depkaydet As Button
    Friend WithEvents txt_dep8 As TextBox
    Friend WithEvents cmb_dep8 As ComboBox
    Friend WithEvents txt_dep7 As TextBox
    Friend WithEvents cmb_dep7 As ComboBox
    Friend WithEvents txt_dep6 As TextBox
    Friend WithEvents cmb_dep6 As ComboBox
    Friend WithEvents txt_dep5 As TextBox
    Friend WithEvents cmb_dep5 As ComboBox
    Friend WithEvents txt_dep4 As TextBox
    Friend WithEvents cmb_dep4 As ComboBox
    Friend WithEvents txt_dep3 As TextBox
    Friend WithEvents cmb_dep3 As ComboBox
    Friend WithEvents txt_dep2 As TextBox
    Friend WithEvents cmb_dep2 As ComboBox
    Friend WithEvents cmb_dep1 As ComboBox
    Friend WithEvents txt_dep1 As TextBox
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents Button46 As Button
    Friend WithEvents Button56 As Button
    Friend WithEvents Button45 As Button
    Friend WithEvents Button44 As Button
    Friend WithEvents Label41 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents txt_okcmesaj3 As TextBox
    Friend WithEvents txt_okcmesaj2 As TextBox
    Friend WithEvents txt_okcmesaj1 As TextBox
    ''' <summary>
    ''' These three text boxes are named for currency codes (GBP, EUR, USD).
    ''' </summary>
    Friend WithEvents txt_gbp As TextBox
    Friend WithEvents txt_eur As TextBox
    Friend WithEvents txt_usd As TextBox

    ''' <summary>
    ''' At class scope, Dim declares a Private Double field that every method of the partial class
    ''' shares. It starts at 0 on each new form instance, while the control fields stay Nothing
    ''' until the designer code creates them.
    ''' </summary>
    Dim tutar As Double
End Class
