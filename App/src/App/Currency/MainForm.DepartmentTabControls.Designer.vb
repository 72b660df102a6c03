Namespace App.Currency
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents Dep12TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep12ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep11CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep11TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep11ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep10CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep10TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep10ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep9CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep9TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep9ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep8CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep7CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep6CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep5CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep4CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep3CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep2CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Dep1CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Label33 As Windows.Forms.Label
    Friend WithEvents Label36 As Windows.Forms.Label
    Friend WithEvents Label35 As Windows.Forms.Label
    Friend WithEvents SaveButton As Windows.Forms.Button
    Friend WithEvents Dep8TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep8ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep7TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep7ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep6TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep6ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep5TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep5ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep4TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep4ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep3TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep3ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep2TextBox As Windows.Forms.TextBox
    Friend WithEvents Dep2ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep1ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Dep1TextBox As Windows.Forms.TextBox
    Friend WithEvents TabPage6 As Windows.Forms.TabPage
    Friend WithEvents Button46 As Windows.Forms.Button
    Friend WithEvents Button56 As Windows.Forms.Button
    Friend WithEvents Button45 As Windows.Forms.Button
    Friend WithEvents Button44 As Windows.Forms.Button
    Friend WithEvents Label41 As Windows.Forms.Label
    Friend WithEvents Label40 As Windows.Forms.Label
    Friend WithEvents Label39 As Windows.Forms.Label
    Friend WithEvents Label38 As Windows.Forms.Label
    Friend WithEvents Label37 As Windows.Forms.Label
    Friend WithEvents Label34 As Windows.Forms.Label
End Class
End Namespace
