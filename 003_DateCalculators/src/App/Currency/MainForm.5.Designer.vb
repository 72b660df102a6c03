Namespace App.Currency
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_dep12 As Windows.Forms.TextBox
    Friend WithEvents Department12ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Department11CheckBox As Windows.Forms.CheckBox
    Friend WithEvents txt_dep11 As Windows.Forms.TextBox
    Friend WithEvents Department11ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Department10CheckBox As Windows.Forms.CheckBox
    Friend WithEvents txt_dep10 As Windows.Forms.TextBox
    Friend WithEvents Department10ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Department9CheckBox As Windows.Forms.CheckBox
    Friend WithEvents txt_dep9 As Windows.Forms.TextBox
    Friend WithEvents Department9ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Department8CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Department7CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Department6CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Department5CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Department4CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Department3CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Department2CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Department1CheckBox As Windows.Forms.CheckBox
    Friend WithEvents Label33 As Windows.Forms.Label
    Friend WithEvents Label36 As Windows.Forms.Label
    Friend WithEvents Label35 As Windows.Forms.Label
    Friend WithEvents btn_depkaydet As Windows.Forms.Button
    Friend WithEvents txt_dep8 As Windows.Forms.TextBox
    Friend WithEvents Department8ComboBox As Windows.Forms.ComboBox
    Friend WithEvents txt_dep7 As Windows.Forms.TextBox
    Friend WithEvents Department7ComboBox As Windows.Forms.ComboBox
    Friend WithEvents txt_dep6 As Windows.Forms.TextBox
    Friend WithEvents Department6ComboBox As Windows.Forms.ComboBox
    Friend WithEvents txt_dep5 As Windows.Forms.TextBox
    Friend WithEvents Department5ComboBox As Windows.Forms.ComboBox
    Friend WithEvents txt_dep4 As Windows.Forms.TextBox
    Friend WithEvents Department4ComboBox As Windows.Forms.ComboBox
    Friend WithEvents txt_dep3 As Windows.Forms.TextBox
    Friend WithEvents Department3ComboBox As Windows.Forms.ComboBox
    Friend WithEvents txt_dep2 As Windows.Forms.TextBox
    Friend WithEvents Department2ComboBox As Windows.Forms.ComboBox
    Friend WithEvents Department1ComboBox As Windows.Forms.ComboBox
    Friend WithEvents txt_dep1 As Windows.Forms.TextBox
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
