Namespace App.Currency
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ResultLabel As Label
    Friend WithEvents MainTabControl As TabControl
    Friend WithEvents FirstTabPage As TabPage
    Friend WithEvents Button53 As Button
    Friend WithEvents Button52 As Button
    Friend WithEvents Button47 As Button
    Friend WithEvents BasketSaleCheckBox As CheckBox
    Friend WithEvents Button25 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents CashierCodeComboBox As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Button13 As Button
    Friend WithEvents CashierPasswordTextBox As TextBox
    Friend WithEvents Button54 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents Button12 As Button
    Friend WithEvents IdNumberTextBox As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Button15 As Button
    Friend WithEvents CustomerPlateTextBox As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents QueueNumberTextBox As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents SerialNumberTextBox As TextBox
    Friend WithEvents Button68 As Button
    Friend WithEvents SecondTabPage As TabPage
    Friend WithEvents PaymentComboBox As ComboBox
    Friend WithEvents Button43 As Button
    Friend WithEvents Button42 As Button
    Friend WithEvents Button41 As Button
    Friend WithEvents Button40 As Button
    Friend WithEvents Button39 As Button
    Friend WithEvents TakistComboBox As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents MealCardPaymentComboBox As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents BankPaymentComboBox As ComboBox
    Friend WithEvents ActionButton26 As Button
End Class
End Namespace
