Namespace App.Currency
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ActionButton8 As Button
    Friend WithEvents CaptionLabel6 As Label
    Friend WithEvents ActionButton30 As Button
    Friend WithEvents ActionButton29 As Button
    Friend WithEvents ActionButton28 As Button
    Friend WithEvents ActionButton32 As Button
    Friend WithEvents ActionButton33 As Button
    Friend WithEvents ActionButton3 As Button
    Friend WithEvents ActionButton20 As Button
    Friend WithEvents CaptionLabel17 As Label
    Friend WithEvents PaymentAmountBox As TextBox
    Friend WithEvents ActionButton37 As Button
    Friend WithEvents DepartmentAmountBox As TextBox
    Friend WithEvents ActionButton4 As Button
    Friend WithEvents CaptionLabel22 As Label
    Friend WithEvents ActionButton7 As Button
    Friend WithEvents ActionButton10 As Button
    Friend WithEvents DiscountAmountBox As TextBox
    Friend WithEvents ActionButton9 As Button
    Friend WithEvents ActionButton6 As Button
    Friend WithEvents CaptionLabel2 As Label
    Friend WithEvents ActionButton34 As Button
    Friend WithEvents ActionButton36 As Button
    Friend WithEvents DiscountAmountBox2 As TextBox
    Friend WithEvents ActionButton35 As Button
    Friend WithEvents ContentTabPage5 As TabPage
    Friend WithEvents ActionButton59 As Button
    Friend WithEvents ActionButton58 As Button
    Friend WithEvents ActionButton49 As Button
    Friend WithEvents ActionButton50 As Button
    Friend WithEvents ActionButton51 As Button
    Friend WithEvents ContentTextBox As TextBox
    Friend WithEvents ContentLabel As Label
    Friend WithEvents ActionButton31 As Button
    Friend WithEvents InputBox1 As TextBox
    Friend WithEvents InputBox2 As TextBox
    Friend WithEvents InputBox9 As TextBox
    Friend WithEvents ActionButton18 As Button
    Friend WithEvents ActionButton16 As Button
    Friend WithEvents InputBox7 As TextBox
    Friend WithEvents Button19 As Button
End Class
End Namespace
