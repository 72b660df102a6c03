Namespace App.Currency
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ResultLabel = New System.Windows.Forms.Label()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.FirstTabPage = New System.Windows.Forms.TabPage()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.BasketSaleCheckBox = New System.Windows.Forms.CheckBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CashierCodeComboBox = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.CashierPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.IdNumberTextBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.CustomerPlateTextBox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.QueueNumberTextBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.SerialNumberTextBox = New System.Windows.Forms.TextBox()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.SecondTabPage = New System.Windows.Forms.TabPage()
        Me.PaymentComboBox = New System.Windows.Forms.ComboBox()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.TakistComboBox = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MealCardPaymentComboBox = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BankPaymentComboBox = New System.Windows.Forms.ComboBox()
        Me.ActionButton26 = New System.Windows.Forms.Button()
        Me.ActionButton8 = New System.Windows.Forms.Button()
        Me.CaptionLabel6 = New System.Windows.Forms.Label()
        Me.ActionButton30 = New System.Windows.Forms.Button()
        Me.ActionButton29 = New System.Windows.Forms.Button()
        Me.ActionButton28 = New System.Windows.Forms.Button()
        Me.ActionButton32 = New System.Windows.Forms.Button()
        Me.ActionButton33 = New System.Windows.Forms.Button()
        Me.ActionButton3 = New System.Windows.Forms.Button()
        Me.ActionButton20 = New System.Windows.Forms.Button()
        Me.CaptionLabel17 = New System.Windows.Forms.Label()
        Me.PaymentAmountBox = New System.Windows.Forms.TextBox()
        Me.ActionButton37 = New System.Windows.Forms.Button()
        Me.DepartmentAmountBox = New System.Windows.Forms.TextBox()
        Me.ActionButton4 = New System.Windows.Forms.Button()
        Me.CaptionLabel22 = New System.Windows.Forms.Label()
        Me.ActionButton7 = New System.Windows.Forms.Button()
        Me.ActionButton10 = New System.Windows.Forms.Button()
        Me.DiscountAmountBox = New System.Windows.Forms.TextBox()
        Me.ActionButton9 = New System.Windows.Forms.Button()
        Me.ActionButton6 = New System.Windows.Forms.Button()
        Me.CaptionLabel2 = New System.Windows.Forms.Label()
        Me.ActionButton34 = New System.Windows.Forms.Button()
        Me.ActionButton36 = New System.Windows.Forms.Button()
        Me.DiscountAmountBox2 = New System.Windows.Forms.TextBox()
        Me.ActionButton35 = New System.Windows.Forms.Button()
        Me.ContentTabPage5 = New System.Windows.Forms.TabPage()
        Me.ActionButton59 = New System.Windows.Forms.Button()
        Me.ActionButton58 = New System.Windows.Forms.Button()
        Me.ActionButton49 = New System.Windows.Forms.Button()
        Me.ActionButton50 = New System.Windows.Forms.Button()
        Me.ActionButton51 = New System.Windows.Forms.Button()
        Me.ContentTextBox = New System.Windows.Forms.TextBox()
        Me.ContentLabel = New System.Windows.Forms.Label()
        Me.ActionButton31 = New System.Windows.Forms.Button()
        Me.InputBox1 = New System.Windows.Forms.TextBox()
        Me.InputBox2 = New System.Windows.Forms.TextBox()
        Me.InputBox9 = New System.Windows.Forms.TextBox()
        Me.ActionButton18 = New System.Windows.Forms.Button()
        Me.ActionButton16 = New System.Windows.Forms.Button()
        Me.InputBox7 = New System.Windows.Forms.TextBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.BankComboBox = New System.Windows.Forms.ComboBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ContentButton = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.CodeTextBox = New System.Windows.Forms.TextBox()
        Me.ReportButton = New System.Windows.Forms.Button()
        Me.MersisTextBox = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.RegistryNoTextBox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.ReportTextBox = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TaxNoTextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TaxOfficeTextBox = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TitleTextBox5 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TitleTextBox4 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TitleTextBox3 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TitleTextBox2 = New System.Windows.Forms.TextBox()
        Me.TitleTextBox1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ReceiptLimitTextBox = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Dep12CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep12TextBox = New System.Windows.Forms.TextBox()
        Me.Dep12ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep11CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep11TextBox = New System.Windows.Forms.TextBox()
        Me.Dep11ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep10CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep10TextBox = New System.Windows.Forms.TextBox()
        Me.Dep10ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep9CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep9TextBox = New System.Windows.Forms.TextBox()
        Me.Dep9ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep8CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep7CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep6CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep5CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep4CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep3CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep2CheckBox = New System.Windows.Forms.CheckBox()
        Me.Dep1CheckBox = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.Dep8TextBox = New System.Windows.Forms.TextBox()
        Me.Dep8ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep7TextBox = New System.Windows.Forms.TextBox()
        Me.Dep7ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep6TextBox = New System.Windows.Forms.TextBox()
        Me.Dep6ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep5TextBox = New System.Windows.Forms.TextBox()
        Me.Dep5ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep4TextBox = New System.Windows.Forms.TextBox()
        Me.Dep4ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep3TextBox = New System.Windows.Forms.TextBox()
        Me.Dep3ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep2TextBox = New System.Windows.Forms.TextBox()
        Me.Dep2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep1ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dep1TextBox = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Message3Box = New System.Windows.Forms.TextBox()
        Me.Message2Box = New System.Windows.Forms.TextBox()
        Me.Message1Box = New System.Windows.Forms.TextBox()
        Me.GbpBox = New System.Windows.Forms.TextBox()
        Me.EurBox = New System.Windows.Forms.TextBox()
        Me.UsdBox = New System.Windows.Forms.TextBox()
        Me.MainTabControl.SuspendLayout
        Me.FirstTabPage.SuspendLayout
        Me.SecondTabPage.SuspendLayout
        Me.ContentTabPage5.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.TabPage6.SuspendLayout
        Me.SuspendLayout
        '
        'ResultLabel
        '
        Me.ResultLabel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ResultLabel.ForeColor = System.Drawing.Color.Black
        Me.ResultLabel.Location = New System.Drawing.Point(0, 479)
        Me.ResultLabel.Name = Localization.Messages.ResultLabelName()
        Me.ResultLabel.Size = New System.Drawing.Size(441, 116)
        Me.ResultLabel.TabIndex = 304
        Me.ResultLabel.Text = Localization.Messages.ResultLabelText()
        Me.ResultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.FirstTabPage)
        Me.MainTabControl.Controls.Add(Me.SecondTabPage)
        Me.MainTabControl.Controls.Add(Me.ContentTabPage5)
        Me.MainTabControl.Controls.Add(Me.TabPage3)
        Me.MainTabControl.Controls.Add(Me.TabPage4)
        Me.MainTabControl.Controls.Add(Me.TabPage6)
        Me.MainTabControl.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.MainTabControl.Location = New System.Drawing.Point(8, 6)
        Me.MainTabControl.Margin = New System.Windows.Forms.Padding(2)
        Me.MainTabControl.Name = Localization.Messages.MainTabControlName()
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(435, 469)
        Me.MainTabControl.TabIndex = 303
        '
        'FirstTabPage
        '
        Me.FirstTabPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FirstTabPage.Controls.Add(Me.Button53)
        Me.FirstTabPage.Controls.Add(Me.Button52)
        Me.FirstTabPage.Controls.Add(Me.Button47)
        Me.FirstTabPage.Controls.Add(Me.BasketSaleCheckBox)
        Me.FirstTabPage.Controls.Add(Me.Button25)
        Me.FirstTabPage.Controls.Add(Me.Button21)
        Me.FirstTabPage.Controls.Add(Me.Button17)
        Me.FirstTabPage.Controls.Add(Me.Button11)
        Me.FirstTabPage.Controls.Add(Me.Button5)
        Me.FirstTabPage.Controls.Add(Me.Button1)
        Me.FirstTabPage.Controls.Add(Me.Label4)
        Me.FirstTabPage.Controls.Add(Me.CashierCodeComboBox)
        Me.FirstTabPage.Controls.Add(Me.Label5)
        Me.FirstTabPage.Controls.Add(Me.Button13)
        Me.FirstTabPage.Controls.Add(Me.CashierPasswordTextBox)
        Me.FirstTabPage.Controls.Add(Me.Button54)
        Me.FirstTabPage.Controls.Add(Me.Button14)
        Me.FirstTabPage.Controls.Add(Me.Label10)
        Me.FirstTabPage.Controls.Add(Me.Button12)
        Me.FirstTabPage.Controls.Add(Me.IdNumberTextBox)
        Me.FirstTabPage.Controls.Add(Me.Label13)
        Me.FirstTabPage.Controls.Add(Me.Button15)
        Me.FirstTabPage.Controls.Add(Me.CustomerPlateTextBox)
        Me.FirstTabPage.Controls.Add(Me.Button2)
        Me.FirstTabPage.Controls.Add(Me.QueueNumberTextBox)
        Me.FirstTabPage.Controls.Add(Me.Label23)
        Me.FirstTabPage.Controls.Add(Me.SerialNumberTextBox)
        Me.FirstTabPage.Controls.Add(Me.Button68)
        Me.FirstTabPage.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FirstTabPage.ForeColor = System.Drawing.Color.Black
        Me.FirstTabPage.Location = New System.Drawing.Point(4, 23)
        Me.FirstTabPage.Margin = New System.Windows.Forms.Padding(2)
        Me.FirstTabPage.Name = Localization.Messages.FirstTabPageName()
        Me.FirstTabPage.Padding = New System.Windows.Forms.Padding(2)
        Me.FirstTabPage.Size = New System.Drawing.Size(427, 442)
        Me.FirstTabPage.TabIndex = 0
        Me.FirstTabPage.Text = Localization.Messages.FirstTabPageText()
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button53.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button53.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button53.Location = New System.Drawing.Point(12, 404)
        Me.Button53.Name = Localization.Messages.Button53Name()
        Me.Button53.Size = New System.Drawing.Size(195, 23)
        Me.Button53.TabIndex = 307
        Me.Button53.Text = Localization.Messages.Button53Text()
        Me.Button53.UseVisualStyleBackColor = False
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button52.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button52.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button52.Location = New System.Drawing.Point(218, 405)
        Me.Button52.Name = Localization.Messages.Button52Name()
        Me.Button52.Size = New System.Drawing.Size(195, 22)
        Me.Button52.TabIndex = 304
        Me.Button52.Text = Localization.Messages.Button52Text()
        Me.Button52.UseVisualStyleBackColor = False
        '
        'Button47
        '
        Me.Button47.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button47.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button47.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button47.Location = New System.Drawing.Point(216, 376)
        Me.Button47.Name = Localization.Messages.Button47Name()
        Me.Button47.Size = New System.Drawing.Size(195, 22)
        Me.Button47.TabIndex = 303
        Me.Button47.Text = Localization.Messages.Button47Text()
        Me.Button47.UseVisualStyleBackColor = False
        '
        'BasketSaleCheckBox
        '
        Me.BasketSaleCheckBox.AutoSize = True
        Me.BasketSaleCheckBox.Location = New System.Drawing.Point(18, 179)
        Me.BasketSaleCheckBox.Margin = New System.Windows.Forms.Padding(2)
        Me.BasketSaleCheckBox.Name = Localization.Messages.BasketSaleCheckBoxName()
        Me.BasketSaleCheckBox.Size = New System.Drawing.Size(132, 22)
        Me.BasketSaleCheckBox.TabIndex = 298
        Me.BasketSaleCheckBox.Text = Localization.Messages.BasketSaleCheckBoxText()
        Me.BasketSaleCheckBox.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button25.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button25.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button25.Location = New System.Drawing.Point(216, 239)
        Me.Button25.Name = Localization.Messages.Button25Name()
        Me.Button25.Size = New System.Drawing.Size(195, 22)
        Me.Button25.TabIndex = 297
        Me.Button25.Text = Localization.Messages.Button25Text()
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button21.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button21.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button21.Location = New System.Drawing.Point(216, 348)
        Me.Button21.Name = Localization.Messages.Button21Name()
        Me.Button21.Size = New System.Drawing.Size(195, 22)
        Me.Button21.TabIndex = 296
        Me.Button21.Text = Localization.Messages.Button21Text()
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button17.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.Black
        Me.Button17.Location = New System.Drawing.Point(319, 104)
        Me.Button17.Name = Localization.Messages.Button17Name()
        Me.Button17.Size = New System.Drawing.Size(94, 22)
        Me.Button17.TabIndex = 291
        Me.Button17.Text = Localization.Messages.Button17Text()
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button11.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button11.Location = New System.Drawing.Point(216, 320)
        Me.Button11.Name = Localization.Messages.Button11Name()
        Me.Button11.Size = New System.Drawing.Size(195, 22)
        Me.Button11.TabIndex = 290
        Me.Button11.Text = Localization.Messages.Button11Text()
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(119, 6)
        Me.Button5.Name = Localization.Messages.Button5Name()
        Me.Button5.Size = New System.Drawing.Size(91, 22)
        Me.Button5.TabIndex = 289
        Me.Button5.Text = Localization.Messages.Button5Text()
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(216, 103)
        Me.Button1.Name = Localization.Messages.Button1Name()
        Me.Button1.Size = New System.Drawing.Size(97, 22)
        Me.Button1.TabIndex = 273
        Me.Button1.Text = Localization.Messages.Button1Text()
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(216, 6)
        Me.Label4.Name = Localization.Messages.Label4Name()
        Me.Label4.Size = New System.Drawing.Size(195, 20)
        Me.Label4.TabIndex = 274
        Me.Label4.Text = Localization.Messages.Label4Text()
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CashierCodeComboBox
        '
        Me.CashierCodeComboBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CashierCodeComboBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CashierCodeComboBox.ForeColor = System.Drawing.Color.Black
        Me.CashierCodeComboBox.FormattingEnabled = True
        Me.CashierCodeComboBox.Items.AddRange(New Object() {Localization.Messages.CashierCodeItem1(), Localization.Messages.CashierCodeItem2(), Localization.Messages.CashierCodeItem3(), Localization.Messages.CashierCodeItem4(), Localization.Messages.CashierCodeItem5()})
        Me.CashierCodeComboBox.Location = New System.Drawing.Point(216, 29)
        Me.CashierCodeComboBox.Name = Localization.Messages.CashierCodeComboBoxName()
        Me.CashierCodeComboBox.Size = New System.Drawing.Size(196, 22)
        Me.CashierCodeComboBox.TabIndex = 275
        Me.CashierCodeComboBox.Text = Localization.Messages.CashierCodeItem1()
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(216, 52)
        Me.Label5.Name = Localization.Messages.Label5Name()
        Me.Label5.Size = New System.Drawing.Size(195, 22)
        Me.Label5.TabIndex = 276
        Me.Label5.Text = Localization.Messages.Label5Text()
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button13.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button13.Location = New System.Drawing.Point(216, 295)
        Me.Button13.Name = Localization.Messages.Button13Name()
        Me.Button13.Size = New System.Drawing.Size(195, 22)
        Me.Button13.TabIndex = 281
        Me.Button13.Text = Localization.Messages.Button13Text()
        Me.Button13.UseVisualStyleBackColor = False
        '
        'CashierPasswordTextBox
        '
        Me.CashierPasswordTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CashierPasswordTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CashierPasswordTextBox.ForeColor = System.Drawing.Color.Black
        Me.CashierPasswordTextBox.Location = New System.Drawing.Point(216, 76)
        Me.CashierPasswordTextBox.Name = Localization.Messages.CashierPasswordTextBoxName()
        Me.CashierPasswordTextBox.Size = New System.Drawing.Size(196, 22)
        Me.CashierPasswordTextBox.TabIndex = 277
        Me.CashierPasswordTextBox.Text = Localization.Messages.CashierPasswordTextBoxText()
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button54.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button54.ForeColor = System.Drawing.Color.Black
        Me.Button54.Location = New System.Drawing.Point(16, 6)
        Me.Button54.Name = Localization.Messages.Button54Name()
        Me.Button54.Size = New System.Drawing.Size(97, 22)
        Me.Button54.TabIndex = 151
        Me.Button54.Text = Localization.Messages.Button54Text()
        Me.Button54.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button14.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button14.Location = New System.Drawing.Point(216, 183)
        Me.Button14.Name = Localization.Messages.Button14Name()
        Me.Button14.Size = New System.Drawing.Size(195, 22)
        Me.Button14.TabIndex = 238
        Me.Button14.Text = Localization.Messages.Button14Text()
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Black
        Me.Label10.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(17, 31)
        Me.Label10.Name = Localization.Messages.Label10Name()
        Me.Label10.Size = New System.Drawing.Size(195, 22)
        Me.Label10.TabIndex = 241
        Me.Label10.Text = Localization.Messages.Label10Text()
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button12.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button12.Location = New System.Drawing.Point(216, 156)
        Me.Button12.Name = Localization.Messages.Button12Name()
        Me.Button12.Size = New System.Drawing.Size(195, 22)
        Me.Button12.TabIndex = 239
        Me.Button12.Text = Localization.Messages.Button12Text()
        Me.Button12.UseVisualStyleBackColor = False
        '
        'IdNumberTextBox
        '
        Me.IdNumberTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.IdNumberTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.IdNumberTextBox.ForeColor = System.Drawing.Color.Black
        Me.IdNumberTextBox.Location = New System.Drawing.Point(17, 55)
        Me.IdNumberTextBox.Name = Localization.Messages.IdNumberTextBoxName()
        Me.IdNumberTextBox.Size = New System.Drawing.Size(196, 22)
        Me.IdNumberTextBox.TabIndex = 242
        Me.IdNumberTextBox.Text = Localization.Messages.IdNumberTextBoxText()
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(16, 78)
        Me.Label13.Name = Localization.Messages.Label13Name()
        Me.Label13.Size = New System.Drawing.Size(195, 22)
        Me.Label13.TabIndex = 243
        Me.Label13.Text = Localization.Messages.Label13Text()
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button15.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button15.Location = New System.Drawing.Point(216, 212)
        Me.Button15.Name = Localization.Messages.Button15Name()
        Me.Button15.Size = New System.Drawing.Size(195, 22)
        Me.Button15.TabIndex = 237
        Me.Button15.Text = Localization.Messages.Button15Text()
        Me.Button15.UseVisualStyleBackColor = False
        '
        'CustomerPlateTextBox
        '
        Me.CustomerPlateTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CustomerPlateTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CustomerPlateTextBox.ForeColor = System.Drawing.Color.Black
        Me.CustomerPlateTextBox.Location = New System.Drawing.Point(17, 102)
        Me.CustomerPlateTextBox.Name = Localization.Messages.CustomerPlateTextBoxName()
        Me.CustomerPlateTextBox.Size = New System.Drawing.Size(196, 22)
        Me.CustomerPlateTextBox.TabIndex = 244
        Me.CustomerPlateTextBox.Text = Localization.Messages.CustomerPlateTextBoxText()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button2.Location = New System.Drawing.Point(216, 131)
        Me.Button2.Name = Localization.Messages.Button2Name()
        Me.Button2.Size = New System.Drawing.Size(195, 22)
        Me.Button2.TabIndex = 235
        Me.Button2.Text = Localization.Messages.Button2Text()
        Me.Button2.UseVisualStyleBackColor = False
        '
        'QueueNumberTextBox
        '
        Me.QueueNumberTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.QueueNumberTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.QueueNumberTextBox.ForeColor = System.Drawing.Color.Black
        Me.QueueNumberTextBox.Location = New System.Drawing.Point(111, 152)
        Me.QueueNumberTextBox.Name = Localization.Messages.QueueNumberTextBoxName()
        Me.QueueNumberTextBox.Size = New System.Drawing.Size(103, 22)
        Me.QueueNumberTextBox.TabIndex = 247
        Me.QueueNumberTextBox.Text = Localization.Messages.CashierCodeItem2()
        Me.QueueNumberTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Black
        Me.Label23.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(17, 127)
        Me.Label23.Name = Localization.Messages.Label23Name()
        Me.Label23.Size = New System.Drawing.Size(195, 22)
        Me.Label23.TabIndex = 245
        Me.Label23.Text = Localization.Messages.Label23Text()
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SerialNumberTextBox
        '
        Me.SerialNumberTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.SerialNumberTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SerialNumberTextBox.ForeColor = System.Drawing.Color.Black
        Me.SerialNumberTextBox.Location = New System.Drawing.Point(17, 152)
        Me.SerialNumberTextBox.Name = Localization.Messages.SerialNumberTextBoxName()
        Me.SerialNumberTextBox.Size = New System.Drawing.Size(62, 22)
        Me.SerialNumberTextBox.TabIndex = 246
        Me.SerialNumberTextBox.Text = Localization.Messages.SerialNumberTextBoxText()
        '
        'Button68
        '
        Me.Button68.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button68.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button68.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button68.Location = New System.Drawing.Point(216, 266)
        Me.Button68.Name = Localization.Messages.Button68Name()
        Me.Button68.Size = New System.Drawing.Size(195, 22)
        Me.Button68.TabIndex = 288
        Me.Button68.Text = Localization.Messages.Button68Text()
        Me.Button68.UseVisualStyleBackColor = False
        '
        'SecondTabPage
        '
        Me.SecondTabPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SecondTabPage.Controls.Add(Me.PaymentComboBox)
        Me.SecondTabPage.Controls.Add(Me.Button43)
        Me.SecondTabPage.Controls.Add(Me.Button42)
        Me.SecondTabPage.Controls.Add(Me.Button41)
        Me.SecondTabPage.Controls.Add(Me.Button40)
        Me.SecondTabPage.Controls.Add(Me.Button39)
        Me.SecondTabPage.Controls.Add(Me.TakistComboBox)
        Me.SecondTabPage.Controls.Add(Me.Label8)
        Me.SecondTabPage.Controls.Add(Me.MealCardPaymentComboBox)
        Me.SecondTabPage.Controls.Add(Me.Label7)
        Me.SecondTabPage.Controls.Add(Me.BankPaymentComboBox)
        Me.SecondTabPage.Controls.Add(Me.ActionButton26)
        Me.SecondTabPage.Controls.Add(Me.ActionButton8)
        Me.SecondTabPage.Controls.Add(Me.CaptionLabel6)
        Me.SecondTabPage.Controls.Add(Me.ActionButton30)
        Me.SecondTabPage.Controls.Add(Me.ActionButton29)
        Me.SecondTabPage.Controls.Add(Me.ActionButton28)
        Me.SecondTabPage.Controls.Add(Me.ActionButton32)
        Me.SecondTabPage.Controls.Add(Me.ActionButton33)
        Me.SecondTabPage.Controls.Add(Me.ActionButton3)
        Me.SecondTabPage.Controls.Add(Me.ActionButton20)
        Me.SecondTabPage.Controls.Add(Me.CaptionLabel17)
        Me.SecondTabPage.Controls.Add(Me.PaymentAmountBox)
        Me.SecondTabPage.Controls.Add(Me.ActionButton37)
        Me.SecondTabPage.Controls.Add(Me.DepartmentAmountBox)
        Me.SecondTabPage.Controls.Add(Me.ActionButton4)
        Me.SecondTabPage.Controls.Add(Me.CaptionLabel22)
        Me.SecondTabPage.Controls.Add(Me.ActionButton7)
        Me.SecondTabPage.Controls.Add(Me.ActionButton10)
        Me.SecondTabPage.Controls.Add(Me.DiscountAmountBox)
        Me.SecondTabPage.Controls.Add(Me.ActionButton9)
        Me.SecondTabPage.Controls.Add(Me.ActionButton6)
        Me.SecondTabPage.Controls.Add(Me.CaptionLabel2)
        Me.SecondTabPage.Controls.Add(Me.ActionButton34)
        Me.SecondTabPage.Controls.Add(Me.ActionButton36)
        Me.SecondTabPage.Controls.Add(Me.DiscountAmountBox2)
        Me.SecondTabPage.Controls.Add(Me.ActionButton35)
        Me.SecondTabPage.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SecondTabPage.ForeColor = System.Drawing.Color.Black
        Me.SecondTabPage.Location = New System.Drawing.Point(4, 23)
        Me.SecondTabPage.Margin = New System.Windows.Forms.Padding(2)
        Me.SecondTabPage.Name = Localization.Messages.SecondTabPageName()
        Me.SecondTabPage.Padding = New System.Windows.Forms.Padding(2)
        Me.SecondTabPage.Size = New System.Drawing.Size(427, 442)
        Me.SecondTabPage.TabIndex = 1
        Me.SecondTabPage.Text = Localization.Messages.SecondTabPageText()
        '
        'PaymentComboBox
        '
        Me.PaymentComboBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.PaymentComboBox.FormattingEnabled = True
        Me.PaymentComboBox.Items.AddRange(New Object() {Localization.Messages.PaymentItem1(), Localization.Messages.PaymentItem2(), Localization.Messages.PaymentItem3(), Localization.Messages.Button13Text(), Localization.Messages.PaymentItem5(), Localization.Messages.PaymentItem6(), Localization.Messages.PaymentItem7(), Localization.Messages.PaymentItem8(), Localization.Messages.PaymentItem9()})
        Me.PaymentComboBox.Location = New System.Drawing.Point(218, 273)
        Me.PaymentComboBox.Name = Localization.Messages.PaymentComboBoxName()
        Me.PaymentComboBox.Size = New System.Drawing.Size(195, 22)
        Me.PaymentComboBox.TabIndex = 311
        Me.PaymentComboBox.Text = Localization.Messages.PaymentItem1()
        '
        'Button43
        '
        Me.Button43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button43.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button43.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button43.Location = New System.Drawing.Point(124, 165)
        Me.Button43.Name = Localization.Messages.Button43Name()
        Me.Button43.Size = New System.Drawing.Size(78, 22)
        Me.Button43.TabIndex = 310
        Me.Button43.Text = Localization.Messages.Button43Text()
        Me.Button43.UseVisualStyleBackColor = False
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button42.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button42.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button42.Location = New System.Drawing.Point(124, 140)
        Me.Button42.Name = Localization.Messages.Button42Name()
        Me.Button42.Size = New System.Drawing.Size(78, 22)
        Me.Button42.TabIndex = 309
        Me.Button42.Text = Localization.Messages.Button43Text()
        Me.Button42.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button41.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button41.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button41.Location = New System.Drawing.Point(124, 112)
        Me.Button41.Name = Localization.Messages.Button41Name()
        Me.Button41.Size = New System.Drawing.Size(78, 22)
        Me.Button41.TabIndex = 308
        Me.Button41.Text = Localization.Messages.Button41Text()
        Me.Button41.UseVisualStyleBackColor = False
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button40.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button40.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button40.Location = New System.Drawing.Point(124, 87)
        Me.Button40.Name = Localization.Messages.Button40Name()
        Me.Button40.Size = New System.Drawing.Size(78, 22)
        Me.Button40.TabIndex = 307
        Me.Button40.Text = Localization.Messages.Button40Text()
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button39.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button39.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button39.Location = New System.Drawing.Point(122, 58)
        Me.Button39.Name = Localization.Messages.Button39Name()
        Me.Button39.Size = New System.Drawing.Size(78, 22)
        Me.Button39.TabIndex = 306
        Me.Button39.Text = Localization.Messages.Button39Text()
        Me.Button39.UseVisualStyleBackColor = False
        '
        'TakistComboBox
        '
        Me.TakistComboBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.TakistComboBox.FormattingEnabled = True
        Me.TakistComboBox.Items.AddRange(New Object() {Localization.Messages.CashierCodeItem1(), Localization.Messages.CashierCodeItem2(), Localization.Messages.CashierCodeItem3(), Localization.Messages.CashierCodeItem4(), Localization.Messages.CashierCodeItem5(), Localization.Messages.TakistItem6(), Localization.Messages.TakistItem7(), Localization.Messages.TakistItem8(), Localization.Messages.TakistItem9(), Localization.Messages.TakistItem10(), Localization.Messages.TakistItem11(), Localization.Messages.TakistItem12(), Localization.Messages.TakistItem13()})
        Me.TakistComboBox.Location = New System.Drawing.Point(221, 168)
        Me.TakistComboBox.Name = Localization.Messages.TakistComboBoxName()
        Me.TakistComboBox.Size = New System.Drawing.Size(88, 22)
        Me.TakistComboBox.TabIndex = 305
        Me.TakistComboBox.Text = Localization.Messages.CashierCodeItem1()
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(219, 216)
        Me.Label8.Name = Localization.Messages.Label8Name()
        Me.Label8.Size = New System.Drawing.Size(195, 22)
        Me.Label8.TabIndex = 303
        Me.Label8.Text = Localization.Messages.Label8Text()
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MealCardPaymentComboBox
        '
        Me.MealCardPaymentComboBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.MealCardPaymentComboBox.FormattingEnabled = True
        Me.MealCardPaymentComboBox.Items.AddRange(New Object() {Localization.Messages.CashierCodeItem1()})
        Me.MealCardPaymentComboBox.Location = New System.Drawing.Point(218, 243)
        Me.MealCardPaymentComboBox.Name = Localization.Messages.MealCardPaymentComboBoxName()
        Me.MealCardPaymentComboBox.Size = New System.Drawing.Size(195, 22)
        Me.MealCardPaymentComboBox.TabIndex = 304
        Me.MealCardPaymentComboBox.Text = Localization.Messages.CashierCodeItem1()
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(220, 140)
        Me.Label7.Name = Localization.Messages.Label7Name()
        Me.Label7.Size = New System.Drawing.Size(195, 22)
        Me.Label7.TabIndex = 301
        Me.Label7.Text = Localization.Messages.Label7Text()
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BankPaymentComboBox
        '
        Me.BankPaymentComboBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.BankPaymentComboBox.FormattingEnabled = True
        Me.BankPaymentComboBox.Items.AddRange(New Object() {Localization.Messages.CashierCodeItem1()})
        Me.BankPaymentComboBox.Location = New System.Drawing.Point(315, 168)
        Me.BankPaymentComboBox.Name = Localization.Messages.BankPaymentComboBoxName()
        Me.BankPaymentComboBox.Size = New System.Drawing.Size(99, 22)
        Me.BankPaymentComboBox.TabIndex = 302
        Me.BankPaymentComboBox.Text = Localization.Messages.CashierCodeItem1()
        '
        'ActionButton26
        '
        Me.ActionButton26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton26.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton26.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton26.Location = New System.Drawing.Point(4, 281)
        Me.ActionButton26.Name = Localization.Messages.ActionButton26Name()
        Me.ActionButton26.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton26.TabIndex = 300
        Me.ActionButton26.Text = Localization.Messages.ActionButton26Text()
        Me.ActionButton26.UseVisualStyleBackColor = False
        '
        'ActionButton8
        '
        Me.ActionButton8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton8.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton8.Location = New System.Drawing.Point(5, 196)
        Me.ActionButton8.Name = Localization.Messages.ActionButton8Name()
        Me.ActionButton8.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton8.TabIndex = 299
        Me.ActionButton8.Text = Localization.Messages.ActionButton8Text()
        Me.ActionButton8.UseVisualStyleBackColor = False
        '
        'CaptionLabel6
        '
        Me.CaptionLabel6.BackColor = System.Drawing.Color.Black
        Me.CaptionLabel6.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CaptionLabel6.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel6.Location = New System.Drawing.Point(7, 6)
        Me.CaptionLabel6.Name = Localization.Messages.CaptionLabel6Name()
        Me.CaptionLabel6.Size = New System.Drawing.Size(195, 22)
        Me.CaptionLabel6.TabIndex = 257
        Me.CaptionLabel6.Text = Localization.Messages.CaptionLabel6Text()
        Me.CaptionLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ActionButton30
        '
        Me.ActionButton30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton30.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton30.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton30.Location = New System.Drawing.Point(5, 165)
        Me.ActionButton30.Name = Localization.Messages.ActionButton30Name()
        Me.ActionButton30.Size = New System.Drawing.Size(111, 22)
        Me.ActionButton30.TabIndex = 254
        Me.ActionButton30.Text = Localization.Messages.ActionButton30Text()
        Me.ActionButton30.UseVisualStyleBackColor = False
        '
        'ActionButton29
        '
        Me.ActionButton29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton29.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton29.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton29.Location = New System.Drawing.Point(5, 140)
        Me.ActionButton29.Name = Localization.Messages.ActionButton29Name()
        Me.ActionButton29.Size = New System.Drawing.Size(111, 22)
        Me.ActionButton29.TabIndex = 253
        Me.ActionButton29.Text = Localization.Messages.ActionButton29Text()
        Me.ActionButton29.UseVisualStyleBackColor = False
        '
        'ActionButton28
        '
        Me.ActionButton28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton28.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton28.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton28.Location = New System.Drawing.Point(5, 112)
        Me.ActionButton28.Name = Localization.Messages.ActionButton28Name()
        Me.ActionButton28.Size = New System.Drawing.Size(111, 22)
        Me.ActionButton28.TabIndex = 252
        Me.ActionButton28.Text = Localization.Messages.ActionButton28Text()
        Me.ActionButton28.UseVisualStyleBackColor = False
        '
        'ActionButton32
        '
        Me.ActionButton32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton32.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton32.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton32.Location = New System.Drawing.Point(6, 375)
        Me.ActionButton32.Name = Localization.Messages.ActionButton32Name()
        Me.ActionButton32.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton32.TabIndex = 287
        Me.ActionButton32.Text = Localization.Messages.ActionButton32Text()
        Me.ActionButton32.UseVisualStyleBackColor = False
        '
        'ActionButton33
        '
        Me.ActionButton33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton33.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton33.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton33.Location = New System.Drawing.Point(6, 400)
        Me.ActionButton33.Name = Localization.Messages.ActionButton33Name()
        Me.ActionButton33.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton33.TabIndex = 288
        Me.ActionButton33.Text = Localization.Messages.ActionButton33Text()
        Me.ActionButton33.UseVisualStyleBackColor = False
        '
        'ActionButton3
        '
        Me.ActionButton3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton3.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton3.Location = New System.Drawing.Point(5, 58)
        Me.ActionButton3.Name = Localization.Messages.ActionButton3Name()
        Me.ActionButton3.Size = New System.Drawing.Size(111, 22)
        Me.ActionButton3.TabIndex = 248
        Me.ActionButton3.Text = Localization.Messages.ActionButton3Text()
        Me.ActionButton3.UseVisualStyleBackColor = False
        '
        'ActionButton20
        '
        Me.ActionButton20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton20.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton20.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton20.Location = New System.Drawing.Point(5, 88)
        Me.ActionButton20.Name = Localization.Messages.ActionButton20Name()
        Me.ActionButton20.Size = New System.Drawing.Size(111, 22)
        Me.ActionButton20.TabIndex = 251
        Me.ActionButton20.Text = Localization.Messages.ActionButton20Text()
        Me.ActionButton20.UseVisualStyleBackColor = False
        '
        'CaptionLabel17
        '
        Me.CaptionLabel17.BackColor = System.Drawing.Color.Black
        Me.CaptionLabel17.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CaptionLabel17.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel17.Location = New System.Drawing.Point(6, 326)
        Me.CaptionLabel17.Name = Localization.Messages.CaptionLabel17Name()
        Me.CaptionLabel17.Size = New System.Drawing.Size(195, 22)
        Me.CaptionLabel17.TabIndex = 291
        Me.CaptionLabel17.Text = Localization.Messages.CaptionLabel17Text()
        Me.CaptionLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PaymentAmountBox
        '
        Me.PaymentAmountBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PaymentAmountBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.PaymentAmountBox.ForeColor = System.Drawing.Color.Black
        Me.PaymentAmountBox.Location = New System.Drawing.Point(219, 31)
        Me.PaymentAmountBox.Name = Localization.Messages.PaymentAmountBoxName()
        Me.PaymentAmountBox.Size = New System.Drawing.Size(195, 22)
        Me.PaymentAmountBox.TabIndex = 265
        Me.PaymentAmountBox.Text = Localization.Messages.CashierCodeItem1()
        Me.PaymentAmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ActionButton37
        '
        Me.ActionButton37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton37.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton37.ForeColor = System.Drawing.Color.Black
        Me.ActionButton37.Location = New System.Drawing.Point(219, 190)
        Me.ActionButton37.Name = Localization.Messages.ActionButton37Name()
        Me.ActionButton37.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton37.TabIndex = 262
        Me.ActionButton37.Text = Localization.Messages.ActionButton37Text()
        Me.ActionButton37.UseVisualStyleBackColor = False
        '
        'DepartmentAmountBox
        '
        Me.DepartmentAmountBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DepartmentAmountBox.Location = New System.Drawing.Point(5, 31)
        Me.DepartmentAmountBox.Name = Localization.Messages.DepartmentAmountBoxName()
        Me.DepartmentAmountBox.Size = New System.Drawing.Size(195, 22)
        Me.DepartmentAmountBox.TabIndex = 258
        Me.DepartmentAmountBox.Text = Localization.Messages.CashierCodeItem2()
        Me.DepartmentAmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ActionButton4
        '
        Me.ActionButton4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton4.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton4.ForeColor = System.Drawing.Color.Black
        Me.ActionButton4.Location = New System.Drawing.Point(219, 86)
        Me.ActionButton4.Name = Localization.Messages.ActionButton4Name()
        Me.ActionButton4.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton4.TabIndex = 259
        Me.ActionButton4.Text = Localization.Messages.ActionButton4Text()
        Me.ActionButton4.UseVisualStyleBackColor = False
        '
        'CaptionLabel22
        '
        Me.CaptionLabel22.BackColor = System.Drawing.Color.Black
        Me.CaptionLabel22.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CaptionLabel22.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel22.Location = New System.Drawing.Point(218, 6)
        Me.CaptionLabel22.Name = Localization.Messages.CaptionLabel22Name()
        Me.CaptionLabel22.Size = New System.Drawing.Size(195, 22)
        Me.CaptionLabel22.TabIndex = 264
        Me.CaptionLabel22.Text = Localization.Messages.CaptionLabel22Text()
        Me.CaptionLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ActionButton7
        '
        Me.ActionButton7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton7.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton7.ForeColor = System.Drawing.Color.Black
        Me.ActionButton7.Location = New System.Drawing.Point(218, 301)
        Me.ActionButton7.Name = Localization.Messages.ActionButton7Name()
        Me.ActionButton7.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton7.TabIndex = 298
        Me.ActionButton7.Text = Localization.Messages.ActionButton7Text()
        Me.ActionButton7.UseVisualStyleBackColor = False
        '
        'ActionButton10
        '
        Me.ActionButton10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton10.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton10.ForeColor = System.Drawing.Color.Black
        Me.ActionButton10.Location = New System.Drawing.Point(219, 113)
        Me.ActionButton10.Name = Localization.Messages.ActionButton10Name()
        Me.ActionButton10.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton10.TabIndex = 260
        Me.ActionButton10.Text = Localization.Messages.ActionButton10Text()
        Me.ActionButton10.UseVisualStyleBackColor = False
        '
        'DiscountAmountBox
        '
        Me.DiscountAmountBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DiscountAmountBox.Location = New System.Drawing.Point(4, 349)
        Me.DiscountAmountBox.Name = Localization.Messages.DiscountAmountBoxName()
        Me.DiscountAmountBox.Size = New System.Drawing.Size(195, 22)
        Me.DiscountAmountBox.TabIndex = 294
        Me.DiscountAmountBox.Text = Localization.Messages.CashierCodeItem1()
        Me.DiscountAmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ActionButton9
        '
        Me.ActionButton9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton9.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton9.ForeColor = System.Drawing.Color.Black
        Me.ActionButton9.Location = New System.Drawing.Point(219, 58)
        Me.ActionButton9.Name = Localization.Messages.ActionButton9Name()
        Me.ActionButton9.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton9.TabIndex = 250
        Me.ActionButton9.Text = Localization.Messages.ActionButton9Text()
        Me.ActionButton9.UseVisualStyleBackColor = False
        '
        'ActionButton6
        '
        Me.ActionButton6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton6.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton6.Location = New System.Drawing.Point(4, 252)
        Me.ActionButton6.Name = Localization.Messages.ActionButton6Name()
        Me.ActionButton6.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton6.TabIndex = 249
        Me.ActionButton6.Text = Localization.Messages.ActionButton6Text()
        Me.ActionButton6.UseVisualStyleBackColor = False
        '
        'CaptionLabel2
        '
        Me.CaptionLabel2.BackColor = System.Drawing.Color.Black
        Me.CaptionLabel2.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CaptionLabel2.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel2.Location = New System.Drawing.Point(219, 326)
        Me.CaptionLabel2.Name = Localization.Messages.CaptionLabel2Name()
        Me.CaptionLabel2.Size = New System.Drawing.Size(195, 22)
        Me.CaptionLabel2.TabIndex = 291
        Me.CaptionLabel2.Text = Localization.Messages.CaptionLabel2Text()
        Me.CaptionLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ActionButton34
        '
        Me.ActionButton34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton34.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton34.ForeColor = System.Drawing.Color.Black
        Me.ActionButton34.Location = New System.Drawing.Point(219, 404)
        Me.ActionButton34.Name = Localization.Messages.ActionButton34Name()
        Me.ActionButton34.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton34.TabIndex = 290
        Me.ActionButton34.Text = Localization.Messages.ActionButton34Text()
        Me.ActionButton34.UseVisualStyleBackColor = False
        '
        'ActionButton36
        '
        Me.ActionButton36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton36.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton36.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton36.Location = New System.Drawing.Point(4, 224)
        Me.ActionButton36.Name = Localization.Messages.ActionButton36Name()
        Me.ActionButton36.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton36.TabIndex = 286
        Me.ActionButton36.Text = Localization.Messages.ActionButton36Text()
        Me.ActionButton36.UseVisualStyleBackColor = False
        '
        'DiscountAmountBox2
        '
        Me.DiscountAmountBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DiscountAmountBox2.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DiscountAmountBox2.ForeColor = System.Drawing.Color.Black
        Me.DiscountAmountBox2.Location = New System.Drawing.Point(219, 350)
        Me.DiscountAmountBox2.Name = Localization.Messages.DiscountAmountBox2Name()
        Me.DiscountAmountBox2.Size = New System.Drawing.Size(195, 22)
        Me.DiscountAmountBox2.TabIndex = 295
        Me.DiscountAmountBox2.Text = Localization.Messages.CashierCodeItem1()
        Me.DiscountAmountBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ActionButton35
        '
        Me.ActionButton35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton35.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton35.ForeColor = System.Drawing.Color.Black
        Me.ActionButton35.Location = New System.Drawing.Point(219, 378)
        Me.ActionButton35.Name = Localization.Messages.ActionButton35Name()
        Me.ActionButton35.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton35.TabIndex = 289
        Me.ActionButton35.Text = Localization.Messages.ActionButton35Text()
        Me.ActionButton35.UseVisualStyleBackColor = False
        '
        'ContentTabPage5
        '
        Me.ContentTabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ContentTabPage5.Controls.Add(Me.ActionButton59)
        Me.ContentTabPage5.Controls.Add(Me.ActionButton58)
        Me.ContentTabPage5.Controls.Add(Me.ActionButton49)
        Me.ContentTabPage5.Controls.Add(Me.ActionButton50)
        Me.ContentTabPage5.Controls.Add(Me.ActionButton51)
        Me.ContentTabPage5.Controls.Add(Me.ContentTextBox)
        Me.ContentTabPage5.Controls.Add(Me.ContentLabel)
        Me.ContentTabPage5.Controls.Add(Me.ActionButton31)
        Me.ContentTabPage5.Controls.Add(Me.InputBox1)
        Me.ContentTabPage5.Controls.Add(Me.InputBox2)
        Me.ContentTabPage5.Controls.Add(Me.InputBox9)
        Me.ContentTabPage5.Controls.Add(Me.ActionButton18)
        Me.ContentTabPage5.Controls.Add(Me.ActionButton16)
        Me.ContentTabPage5.Controls.Add(Me.InputBox7)
        Me.ContentTabPage5.Controls.Add(Me.Button19)
        Me.ContentTabPage5.Controls.Add(Me.TextBox8)
        Me.ContentTabPage5.Controls.Add(Me.Button23)
        Me.ContentTabPage5.Controls.Add(Me.Label25)
        Me.ContentTabPage5.Controls.Add(Me.DateTimePicker1)
        Me.ContentTabPage5.Controls.Add(Me.BankComboBox)
        Me.ContentTabPage5.Controls.Add(Me.TextBox6)
        Me.ContentTabPage5.Controls.Add(Me.Button22)
        Me.ContentTabPage5.Controls.Add(Me.Label20)
        Me.ContentTabPage5.Controls.Add(Me.DateTimePicker2)
        Me.ContentTabPage5.Controls.Add(Me.Button24)
        Me.ContentTabPage5.Controls.Add(Me.Label12)
        Me.ContentTabPage5.Controls.Add(Me.Label11)
        Me.ContentTabPage5.Controls.Add(Me.Button60)
        Me.ContentTabPage5.Controls.Add(Me.Label18)
        Me.ContentTabPage5.Controls.Add(Me.Label19)
        Me.ContentTabPage5.Controls.Add(Me.ContentButton)
        Me.ContentTabPage5.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContentTabPage5.Location = New System.Drawing.Point(4, 23)
        Me.ContentTabPage5.Margin = New System.Windows.Forms.Padding(2)
        Me.ContentTabPage5.Name = Localization.Messages.ContentTabPage5Name()
        Me.ContentTabPage5.Padding = New System.Windows.Forms.Padding(2)
        Me.ContentTabPage5.Size = New System.Drawing.Size(427, 442)
        Me.ContentTabPage5.TabIndex = 4
        Me.ContentTabPage5.Text = Localization.Messages.ContentTabPage5Text()
        '
        'ActionButton59
        '
        Me.ActionButton59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton59.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton59.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton59.Location = New System.Drawing.Point(8, 387)
        Me.ActionButton59.Name = Localization.Messages.ActionButton59Name()
        Me.ActionButton59.Size = New System.Drawing.Size(192, 22)
        Me.ActionButton59.TabIndex = 309
        Me.ActionButton59.Text = Localization.Messages.ActionButton59Text()
        Me.ActionButton59.UseVisualStyleBackColor = False
        '
        'ActionButton58
        '
        Me.ActionButton58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton58.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ActionButton58.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ActionButton58.Location = New System.Drawing.Point(207, 359)
        Me.ActionButton58.Name = Localization.Messages.ActionButton58Name()
        Me.ActionButton58.Size = New System.Drawing.Size(192, 22)
        Me.ActionButton58.TabIndex = 308
        Me.ActionButton58.Text = Localization.Messages.ActionButton58Text()
        Me.ActionButton58.UseVisualStyleBackColor = False
        '
        'ActionButton49
        '
        Me.ActionButton49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton49.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.ActionButton49.ForeColor = System.Drawing.Color.Black
        Me.ActionButton49.Location = New System.Drawing.Point(206, 387)
        Me.ActionButton49.Name = Localization.Messages.ActionButton49Name()
        Me.ActionButton49.Size = New System.Drawing.Size(197, 22)
        Me.ActionButton49.TabIndex = 307
        Me.ActionButton49.Text = Localization.Messages.ActionButton49Text()
        Me.ActionButton49.UseVisualStyleBackColor = False
        '
        'ActionButton50
        '
        Me.ActionButton50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton50.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.ActionButton50.ForeColor = System.Drawing.Color.Black
        Me.ActionButton50.Location = New System.Drawing.Point(207, 415)
        Me.ActionButton50.Name = Localization.Messages.ActionButton50Name()
        Me.ActionButton50.Size = New System.Drawing.Size(197, 22)
        Me.ActionButton50.TabIndex = 306
        Me.ActionButton50.Text = Localization.Messages.ActionButton50Text()
        Me.ActionButton50.UseVisualStyleBackColor = False
        '
        'ActionButton51
        '
        Me.ActionButton51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton51.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.ActionButton51.ForeColor = System.Drawing.Color.Black
        Me.ActionButton51.Location = New System.Drawing.Point(8, 415)
        Me.ActionButton51.Name = Localization.Messages.ActionButton51Name()
        Me.ActionButton51.Size = New System.Drawing.Size(197, 22)
        Me.ActionButton51.TabIndex = 305
        Me.ActionButton51.Text = Localization.Messages.ActionButton51Text()
        Me.ActionButton51.UseVisualStyleBackColor = False
        '
        'ContentTextBox
        '
        Me.ContentTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ContentTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContentTextBox.ForeColor = System.Drawing.Color.Black
        Me.ContentTextBox.Location = New System.Drawing.Point(115, 302)
        Me.ContentTextBox.Name = Localization.Messages.ContentTextBoxName()
        Me.ContentTextBox.Size = New System.Drawing.Size(88, 22)
        Me.ContentTextBox.TabIndex = 302
        Me.ContentTextBox.Text = Localization.Messages.CashierPasswordTextBoxText()
        '
        'ContentLabel
        '
        Me.ContentLabel.BackColor = System.Drawing.Color.Black
        Me.ContentLabel.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ContentLabel.ForeColor = System.Drawing.Color.White
        Me.ContentLabel.Location = New System.Drawing.Point(9, 302)
        Me.ContentLabel.Name = Localization.Messages.ContentLabelName()
        Me.ContentLabel.Size = New System.Drawing.Size(99, 22)
        Me.ContentLabel.TabIndex = 301
        Me.ContentLabel.Text = Localization.Messages.ContentLabelText()
        Me.ContentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ActionButton31
        '
        Me.ActionButton31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton31.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.ActionButton31.ForeColor = System.Drawing.Color.Black
        Me.ActionButton31.Location = New System.Drawing.Point(9, 276)
        Me.ActionButton31.Name = Localization.Messages.ActionButton31Name()
        Me.ActionButton31.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton31.TabIndex = 250
        Me.ActionButton31.Text = Localization.Messages.ActionButton31Text()
        Me.ActionButton31.UseVisualStyleBackColor = False
        '
        'InputBox1
        '
        Me.InputBox1.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.InputBox1.Location = New System.Drawing.Point(323, 83)
        Me.InputBox1.Name = Localization.Messages.InputBox1Name()
        Me.InputBox1.Size = New System.Drawing.Size(92, 22)
        Me.InputBox1.TabIndex = 249
        Me.InputBox1.Text = Localization.Messages.CashierCodeItem4()
        Me.InputBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InputBox2
        '
        Me.InputBox2.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.InputBox2.Location = New System.Drawing.Point(219, 83)
        Me.InputBox2.Name = Localization.Messages.InputBox2Name()
        Me.InputBox2.Size = New System.Drawing.Size(92, 22)
        Me.InputBox2.TabIndex = 248
        Me.InputBox2.Text = Localization.Messages.CashierCodeItem2()
        Me.InputBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InputBox9
        '
        Me.InputBox9.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.InputBox9.Location = New System.Drawing.Point(326, 228)
        Me.InputBox9.Name = Localization.Messages.InputBox9Name()
        Me.InputBox9.Size = New System.Drawing.Size(89, 22)
        Me.InputBox9.TabIndex = 243
        Me.InputBox9.Text = Localization.Messages.CashierCodeItem2()
        Me.InputBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ActionButton18
        '
        Me.ActionButton18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton18.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.ActionButton18.ForeColor = System.Drawing.Color.Black
        Me.ActionButton18.Location = New System.Drawing.Point(8, 14)
        Me.ActionButton18.Name = Localization.Messages.ActionButton18Name()
        Me.ActionButton18.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton18.TabIndex = 222
        Me.ActionButton18.Text = Localization.Messages.ActionButton18Text()
        Me.ActionButton18.UseVisualStyleBackColor = False
        '
        'ActionButton16
        '
        Me.ActionButton16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ActionButton16.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.ActionButton16.ForeColor = System.Drawing.Color.Black
        Me.ActionButton16.Location = New System.Drawing.Point(8, 41)
        Me.ActionButton16.Name = Localization.Messages.ActionButton16Name()
        Me.ActionButton16.Size = New System.Drawing.Size(195, 22)
        Me.ActionButton16.TabIndex = 223
        Me.ActionButton16.Text = Localization.Messages.ActionButton16Text()
        Me.ActionButton16.UseVisualStyleBackColor = False
        '
        'InputBox7
        '
        Me.InputBox7.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.InputBox7.Location = New System.Drawing.Point(325, 31)
        Me.InputBox7.Name = Localization.Messages.InputBox7Name()
        Me.InputBox7.Size = New System.Drawing.Size(92, 22)
        Me.InputBox7.TabIndex = 241
        Me.InputBox7.Text = Localization.Messages.CashierCodeItem4()
        Me.InputBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button19.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Button19.Location = New System.Drawing.Point(9, 72)
        Me.Button19.Name = Localization.Messages.Button19Name()
        Me.Button19.Size = New System.Drawing.Size(195, 22)
        Me.Button19.TabIndex = 221
        Me.Button19.Text = Localization.Messages.Button19Text()
        Me.Button19.UseVisualStyleBackColor = False
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.TextBox8.Location = New System.Drawing.Point(221, 31)
        Me.TextBox8.Name = Localization.Messages.TextBox8Name()
        Me.TextBox8.Size = New System.Drawing.Size(92, 22)
        Me.TextBox8.TabIndex = 239
        Me.TextBox8.Text = Localization.Messages.CashierCodeItem2()
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button23.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Button23.ForeColor = System.Drawing.Color.Black
        Me.Button23.Location = New System.Drawing.Point(9, 174)
        Me.Button23.Name = Localization.Messages.Button23Name()
        Me.Button23.Size = New System.Drawing.Size(195, 22)
        Me.Button23.TabIndex = 225
        Me.Button23.Text = Localization.Messages.Button23Text()
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(9, 96)
        Me.Label25.Name = Localization.Messages.Label25Name()
        Me.Label25.Size = New System.Drawing.Size(195, 21)
        Me.Label25.TabIndex = 244
        Me.Label25.Text = Localization.Messages.Label7Text()
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = Localization.Messages.DatePickerFormat()
        Me.DateTimePicker1.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(221, 130)
        Me.DateTimePicker1.Name = Localization.Messages.DateTimePicker1Name()
        Me.DateTimePicker1.Size = New System.Drawing.Size(196, 22)
        Me.DateTimePicker1.TabIndex = 235
        '
        'BankComboBox
        '
        Me.BankComboBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.BankComboBox.FormattingEnabled = True
        Me.BankComboBox.Items.AddRange(New Object() {Localization.Messages.CashierCodeItem1(), Localization.Messages.CashierCodeItem2(), Localization.Messages.CashierCodeItem3(), Localization.Messages.CashierCodeItem4(), Localization.Messages.CashierCodeItem5(), Localization.Messages.TakistItem6(), Localization.Messages.TakistItem7(), Localization.Messages.TakistItem8(), Localization.Messages.TakistItem9()})
        Me.BankComboBox.Location = New System.Drawing.Point(8, 123)
        Me.BankComboBox.Name = Localization.Messages.BankComboBoxName()
        Me.BankComboBox.Size = New System.Drawing.Size(196, 22)
        Me.BankComboBox.TabIndex = 245
        Me.BankComboBox.Text = Localization.Messages.CashierCodeItem1()
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.TextBox6.Location = New System.Drawing.Point(221, 227)
        Me.TextBox6.Name = Localization.Messages.TextBox6Name()
        Me.TextBox6.Size = New System.Drawing.Size(103, 22)
        Me.TextBox6.TabIndex = 237
        Me.TextBox6.Text = Localization.Messages.CashierCodeItem2()
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button22.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Button22.ForeColor = System.Drawing.Color.Black
        Me.Button22.Location = New System.Drawing.Point(9, 146)
        Me.Button22.Name = Localization.Messages.Button22Name()
        Me.Button22.Size = New System.Drawing.Size(195, 22)
        Me.Button22.TabIndex = 224
        Me.Button22.Text = Localization.Messages.Button22Text()
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Black
        Me.Label20.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(221, 205)
        Me.Label20.Name = Localization.Messages.Label20Name()
        Me.Label20.Size = New System.Drawing.Size(195, 21)
        Me.Label20.TabIndex = 242
        Me.Label20.Text = Localization.Messages.Label20Text()
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = Localization.Messages.DatePickerFormat()
        Me.DateTimePicker2.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(221, 181)
        Me.DateTimePicker2.Name = Localization.Messages.DateTimePicker2Name()
        Me.DateTimePicker2.Size = New System.Drawing.Size(196, 22)
        Me.DateTimePicker2.TabIndex = 236
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button24.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Button24.ForeColor = System.Drawing.Color.Black
        Me.Button24.Location = New System.Drawing.Point(9, 200)
        Me.Button24.Name = Localization.Messages.Button24Name()
        Me.Button24.Size = New System.Drawing.Size(195, 22)
        Me.Button24.TabIndex = 227
        Me.Button24.Text = Localization.Messages.Button24Text()
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Black
        Me.Label12.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(221, 105)
        Me.Label12.Name = Localization.Messages.Label12Name()
        Me.Label12.Size = New System.Drawing.Size(195, 22)
        Me.Label12.TabIndex = 233
        Me.Label12.Text = Localization.Messages.Label12Text()
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(221, 157)
        Me.Label11.Name = Localization.Messages.Label11Name()
        Me.Label11.Size = New System.Drawing.Size(195, 22)
        Me.Label11.TabIndex = 234
        Me.Label11.Text = Localization.Messages.Label11Text()
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button60
        '
        Me.Button60.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button60.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Button60.ForeColor = System.Drawing.Color.Black
        Me.Button60.Location = New System.Drawing.Point(9, 225)
        Me.Button60.Name = Localization.Messages.Button60Name()
        Me.Button60.Size = New System.Drawing.Size(195, 22)
        Me.Button60.TabIndex = 229
        Me.Button60.Text = Localization.Messages.Button60Text()
        Me.Button60.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Black
        Me.Label18.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(221, 57)
        Me.Label18.Name = Localization.Messages.Label18Name()
        Me.Label18.Size = New System.Drawing.Size(195, 22)
        Me.Label18.TabIndex = 240
        Me.Label18.Text = Localization.Messages.Label18Text()
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Black
        Me.Label19.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(218, 6)
        Me.Label19.Name = Localization.Messages.Label19Name()
        Me.Label19.Size = New System.Drawing.Size(195, 22)
        Me.Label19.TabIndex = 238
        Me.Label19.Text = Localization.Messages.Label19Text()
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContentButton
        '
        Me.ContentButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ContentButton.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!)
        Me.ContentButton.ForeColor = System.Drawing.Color.Black
        Me.ContentButton.Location = New System.Drawing.Point(9, 250)
        Me.ContentButton.Name = Localization.Messages.ContentButtonName()
        Me.ContentButton.Size = New System.Drawing.Size(195, 22)
        Me.ContentButton.TabIndex = 231
        Me.ContentButton.Text = Localization.Messages.ContentButtonText()
        Me.ContentButton.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.Button57)
        Me.TabPage3.Controls.Add(Me.Button55)
        Me.TabPage3.Controls.Add(Me.CodeTextBox)
        Me.TabPage3.Controls.Add(Me.ReportButton)
        Me.TabPage3.Controls.Add(Me.MersisTextBox)
        Me.TabPage3.Controls.Add(Me.Label32)
        Me.TabPage3.Controls.Add(Me.RegistryNoTextBox)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Button38)
        Me.TabPage3.Controls.Add(Me.ReportTextBox)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.TaxNoTextBox)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.TaxOfficeTextBox)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.TitleTextBox5)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.TitleTextBox4)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.TitleTextBox3)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.TitleTextBox2)
        Me.TabPage3.Controls.Add(Me.TitleTextBox1)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.ReceiptLimitTextBox)
        Me.TabPage3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = Localization.Messages.TabPage3Name()
        Me.TabPage3.Size = New System.Drawing.Size(427, 442)
        Me.TabPage3.TabIndex = 5
        Me.TabPage3.Text = Localization.Messages.TabPage3Text()
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(227, 7)
        Me.Button57.Name = Localization.Messages.Button57Name()
        Me.Button57.Size = New System.Drawing.Size(178, 22)
        Me.Button57.TabIndex = 231
        Me.Button57.Text = Localization.Messages.Button57Text()
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.Location = New System.Drawing.Point(210, 386)
        Me.Button55.Name = Localization.Messages.Button55Name()
        Me.Button55.Size = New System.Drawing.Size(195, 22)
        Me.Button55.TabIndex = 230
        Me.Button55.Text = Localization.Messages.Button55Text()
        Me.Button55.UseVisualStyleBackColor = True
        '
        'CodeTextBox
        '
        Me.CodeTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CodeTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CodeTextBox.ForeColor = System.Drawing.Color.Black
        Me.CodeTextBox.Location = New System.Drawing.Point(13, 358)
        Me.CodeTextBox.Name = Localization.Messages.CodeTextBoxName()
        Me.CodeTextBox.Size = New System.Drawing.Size(392, 22)
        Me.CodeTextBox.TabIndex = 229
        '
        'ReportButton
        '
        Me.ReportButton.Location = New System.Drawing.Point(10, 330)
        Me.ReportButton.Name = Localization.Messages.ReportButtonName()
        Me.ReportButton.Size = New System.Drawing.Size(195, 22)
        Me.ReportButton.TabIndex = 228
        Me.ReportButton.Text = Localization.Messages.ReportButtonText()
        Me.ReportButton.UseVisualStyleBackColor = True
        '
        'MersisTextBox
        '
        Me.MersisTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.MersisTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.MersisTextBox.ForeColor = System.Drawing.Color.Black
        Me.MersisTextBox.Location = New System.Drawing.Point(121, 281)
        Me.MersisTextBox.Name = Localization.Messages.MersisTextBoxName()
        Me.MersisTextBox.Size = New System.Drawing.Size(284, 22)
        Me.MersisTextBox.TabIndex = 227
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Black
        Me.Label32.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(10, 280)
        Me.Label32.Name = Localization.Messages.Label32Name()
        Me.Label32.Size = New System.Drawing.Size(105, 22)
        Me.Label32.TabIndex = 226
        Me.Label32.Text = Localization.Messages.Label32Text()
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RegistryNoTextBox
        '
        Me.RegistryNoTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RegistryNoTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RegistryNoTextBox.ForeColor = System.Drawing.Color.Black
        Me.RegistryNoTextBox.Location = New System.Drawing.Point(121, 253)
        Me.RegistryNoTextBox.Name = Localization.Messages.RegistryNoTextBoxName()
        Me.RegistryNoTextBox.Size = New System.Drawing.Size(284, 22)
        Me.RegistryNoTextBox.TabIndex = 225
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Black
        Me.Label31.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(10, 252)
        Me.Label31.Name = Localization.Messages.Label31Name()
        Me.Label31.Size = New System.Drawing.Size(105, 22)
        Me.Label31.TabIndex = 224
        Me.Label31.Text = Localization.Messages.Label31Text()
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(210, 330)
        Me.Button38.Name = Localization.Messages.Button38Name()
        Me.Button38.Size = New System.Drawing.Size(195, 22)
        Me.Button38.TabIndex = 174
        Me.Button38.Text = Localization.Messages.Button57Text()
        Me.Button38.UseVisualStyleBackColor = True
        '
        'ReportTextBox
        '
        Me.ReportTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ReportTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ReportTextBox.ForeColor = System.Drawing.Color.Black
        Me.ReportTextBox.Location = New System.Drawing.Point(121, 226)
        Me.ReportTextBox.Name = Localization.Messages.ReportTextBoxName()
        Me.ReportTextBox.Size = New System.Drawing.Size(284, 22)
        Me.ReportTextBox.TabIndex = 173
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Black
        Me.Label30.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(10, 225)
        Me.Label30.Name = Localization.Messages.Label30Name()
        Me.Label30.Size = New System.Drawing.Size(105, 22)
        Me.Label30.TabIndex = 172
        Me.Label30.Text = Localization.Messages.Label30Text()
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TaxNoTextBox
        '
        Me.TaxNoTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TaxNoTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TaxNoTextBox.ForeColor = System.Drawing.Color.Black
        Me.TaxNoTextBox.Location = New System.Drawing.Point(121, 199)
        Me.TaxNoTextBox.Name = Localization.Messages.TaxNoTextBoxName()
        Me.TaxNoTextBox.Size = New System.Drawing.Size(284, 22)
        Me.TaxNoTextBox.TabIndex = 171
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Black
        Me.Label29.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(10, 198)
        Me.Label29.Name = Localization.Messages.Label29Name()
        Me.Label29.Size = New System.Drawing.Size(105, 22)
        Me.Label29.TabIndex = 170
        Me.Label29.Text = Localization.Messages.Label29Text()
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TaxOfficeTextBox
        '
        Me.TaxOfficeTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TaxOfficeTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TaxOfficeTextBox.ForeColor = System.Drawing.Color.Black
        Me.TaxOfficeTextBox.Location = New System.Drawing.Point(121, 172)
        Me.TaxOfficeTextBox.Name = Localization.Messages.TaxOfficeTextBoxName()
        Me.TaxOfficeTextBox.Size = New System.Drawing.Size(284, 22)
        Me.TaxOfficeTextBox.TabIndex = 169
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Black
        Me.Label28.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(10, 170)
        Me.Label28.Name = Localization.Messages.Label28Name()
        Me.Label28.Size = New System.Drawing.Size(105, 22)
        Me.Label28.TabIndex = 168
        Me.Label28.Text = Localization.Messages.Label28Text()
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TitleTextBox5
        '
        Me.TitleTextBox5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TitleTextBox5.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TitleTextBox5.ForeColor = System.Drawing.Color.Black
        Me.TitleTextBox5.Location = New System.Drawing.Point(121, 144)
        Me.TitleTextBox5.Name = Localization.Messages.TitleTextBox5Name()
        Me.TitleTextBox5.Size = New System.Drawing.Size(284, 22)
        Me.TitleTextBox5.TabIndex = 167
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Black
        Me.Label27.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(10, 143)
        Me.Label27.Name = Localization.Messages.Label27Name()
        Me.Label27.Size = New System.Drawing.Size(105, 22)
        Me.Label27.TabIndex = 166
        Me.Label27.Text = Localization.Messages.Label27Text()
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TitleTextBox4
        '
        Me.TitleTextBox4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TitleTextBox4.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TitleTextBox4.ForeColor = System.Drawing.Color.Black
        Me.TitleTextBox4.Location = New System.Drawing.Point(121, 117)
        Me.TitleTextBox4.Name = Localization.Messages.TitleTextBox4Name()
        Me.TitleTextBox4.Size = New System.Drawing.Size(284, 22)
        Me.TitleTextBox4.TabIndex = 165
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Black
        Me.Label26.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(10, 116)
        Me.Label26.Name = Localization.Messages.Label26Name()
        Me.Label26.Size = New System.Drawing.Size(105, 22)
        Me.Label26.TabIndex = 164
        Me.Label26.Text = Localization.Messages.Label26Text()
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TitleTextBox3
        '
        Me.TitleTextBox3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TitleTextBox3.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TitleTextBox3.ForeColor = System.Drawing.Color.Black
        Me.TitleTextBox3.Location = New System.Drawing.Point(121, 90)
        Me.TitleTextBox3.Name = Localization.Messages.TitleTextBox3Name()
        Me.TitleTextBox3.Size = New System.Drawing.Size(284, 22)
        Me.TitleTextBox3.TabIndex = 163
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Black
        Me.Label24.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(10, 88)
        Me.Label24.Name = Localization.Messages.Label24Name()
        Me.Label24.Size = New System.Drawing.Size(105, 22)
        Me.Label24.TabIndex = 162
        Me.Label24.Text = Localization.Messages.Label24Text()
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TitleTextBox2
        '
        Me.TitleTextBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TitleTextBox2.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TitleTextBox2.ForeColor = System.Drawing.Color.Black
        Me.TitleTextBox2.Location = New System.Drawing.Point(121, 62)
        Me.TitleTextBox2.Name = Localization.Messages.TitleTextBox2Name()
        Me.TitleTextBox2.Size = New System.Drawing.Size(284, 22)
        Me.TitleTextBox2.TabIndex = 161
        '
        'TitleTextBox1
        '
        Me.TitleTextBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TitleTextBox1.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TitleTextBox1.ForeColor = System.Drawing.Color.Black
        Me.TitleTextBox1.Location = New System.Drawing.Point(121, 35)
        Me.TitleTextBox1.Name = Localization.Messages.TitleTextBox1Name()
        Me.TitleTextBox1.Size = New System.Drawing.Size(284, 22)
        Me.TitleTextBox1.TabIndex = 160
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(10, 61)
        Me.Label16.Name = Localization.Messages.Label16Name()
        Me.Label16.Size = New System.Drawing.Size(105, 22)
        Me.Label16.TabIndex = 159
        Me.Label16.Text = Localization.Messages.Label16Text()
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(10, 35)
        Me.Label14.Name = Localization.Messages.Label14Name()
        Me.Label14.Size = New System.Drawing.Size(105, 22)
        Me.Label14.TabIndex = 158
        Me.Label14.Text = Localization.Messages.Label14Text()
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(10, 6)
        Me.Label9.Name = Localization.Messages.Label9Name()
        Me.Label9.Size = New System.Drawing.Size(105, 22)
        Me.Label9.TabIndex = 156
        Me.Label9.Text = Localization.Messages.Label9Text()
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ReceiptLimitTextBox
        '
        Me.ReceiptLimitTextBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ReceiptLimitTextBox.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ReceiptLimitTextBox.ForeColor = System.Drawing.Color.Black
        Me.ReceiptLimitTextBox.Location = New System.Drawing.Point(121, 7)
        Me.ReceiptLimitTextBox.Name = Localization.Messages.ReceiptLimitTextBoxName()
        Me.ReceiptLimitTextBox.Size = New System.Drawing.Size(100, 22)
        Me.ReceiptLimitTextBox.TabIndex = 157
        Me.ReceiptLimitTextBox.Text = Localization.Messages.ReceiptLimitTextBoxText()
        Me.ReceiptLimitTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.Button61)
        Me.TabPage4.Controls.Add(Me.Dep12CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep12TextBox)
        Me.TabPage4.Controls.Add(Me.Dep12ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep11CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep11TextBox)
        Me.TabPage4.Controls.Add(Me.Dep11ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep10CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep10TextBox)
        Me.TabPage4.Controls.Add(Me.Dep10ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep9CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep9TextBox)
        Me.TabPage4.Controls.Add(Me.Dep9ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep8CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep7CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep6CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep5CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep4CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep3CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep2CheckBox)
        Me.TabPage4.Controls.Add(Me.Dep1CheckBox)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.SaveButton)
        Me.TabPage4.Controls.Add(Me.Dep8TextBox)
        Me.TabPage4.Controls.Add(Me.Dep8ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep7TextBox)
        Me.TabPage4.Controls.Add(Me.Dep7ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep6TextBox)
        Me.TabPage4.Controls.Add(Me.Dep6ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep5TextBox)
        Me.TabPage4.Controls.Add(Me.Dep5ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep4TextBox)
        Me.TabPage4.Controls.Add(Me.Dep4ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep3TextBox)
        Me.TabPage4.Controls.Add(Me.Dep3ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep2TextBox)
        Me.TabPage4.Controls.Add(Me.Dep2ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep1ComboBox)
        Me.TabPage4.Controls.Add(Me.Dep1TextBox)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = Localization.Messages.TabPage4Name()
        Me.TabPage4.Size = New System.Drawing.Size(427, 442)
        Me.TabPage4.TabIndex = 6
        Me.TabPage4.Text = Localization.Messages.TabPage4Text()
        '
        'Button61
        '
        Me.Button61.ForeColor = System.Drawing.Color.Black
        Me.Button61.Location = New System.Drawing.Point(105, 367)
        Me.Button61.Name = Localization.Messages.Button61Name()
        Me.Button61.Size = New System.Drawing.Size(90, 34)
        Me.Button61.TabIndex = 180
        Me.Button61.Text = Localization.Messages.Button61Text()
        Me.Button61.UseVisualStyleBackColor = True
        '
        'Dep12CheckBox
        '
        Me.Dep12CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep12CheckBox.Location = New System.Drawing.Point(300, 333)
        Me.Dep12CheckBox.Name = Localization.Messages.Dep12CheckBoxName()
        Me.Dep12CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep12CheckBox.TabIndex = 179
        Me.Dep12CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep12CheckBox.UseVisualStyleBackColor = True
        '
        'Dep12TextBox
        '
        Me.Dep12TextBox.Location = New System.Drawing.Point(17, 330)
        Me.Dep12TextBox.Name = Localization.Messages.Dep12TextBoxName()
        Me.Dep12TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep12TextBox.TabIndex = 178
        '
        'Dep12ComboBox
        '
        Me.Dep12ComboBox.FormattingEnabled = True
        Me.Dep12ComboBox.Location = New System.Drawing.Point(200, 332)
        Me.Dep12ComboBox.Name = Localization.Messages.Dep12ComboBoxName()
        Me.Dep12ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep12ComboBox.TabIndex = 177
        '
        'Dep11CheckBox
        '
        Me.Dep11CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep11CheckBox.Location = New System.Drawing.Point(300, 306)
        Me.Dep11CheckBox.Name = Localization.Messages.Dep11CheckBoxName()
        Me.Dep11CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep11CheckBox.TabIndex = 176
        Me.Dep11CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep11CheckBox.UseVisualStyleBackColor = True
        '
        'Dep11TextBox
        '
        Me.Dep11TextBox.Location = New System.Drawing.Point(17, 303)
        Me.Dep11TextBox.Name = Localization.Messages.Dep11TextBoxName()
        Me.Dep11TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep11TextBox.TabIndex = 175
        '
        'Dep11ComboBox
        '
        Me.Dep11ComboBox.FormattingEnabled = True
        Me.Dep11ComboBox.Location = New System.Drawing.Point(200, 304)
        Me.Dep11ComboBox.Name = Localization.Messages.Dep11ComboBoxName()
        Me.Dep11ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep11ComboBox.TabIndex = 174
        '
        'Dep10CheckBox
        '
        Me.Dep10CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep10CheckBox.Location = New System.Drawing.Point(301, 279)
        Me.Dep10CheckBox.Name = Localization.Messages.Dep10CheckBoxName()
        Me.Dep10CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep10CheckBox.TabIndex = 173
        Me.Dep10CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep10CheckBox.UseVisualStyleBackColor = True
        '
        'Dep10TextBox
        '
        Me.Dep10TextBox.Location = New System.Drawing.Point(18, 276)
        Me.Dep10TextBox.Name = Localization.Messages.Dep10TextBoxName()
        Me.Dep10TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep10TextBox.TabIndex = 172
        '
        'Dep10ComboBox
        '
        Me.Dep10ComboBox.FormattingEnabled = True
        Me.Dep10ComboBox.Location = New System.Drawing.Point(201, 277)
        Me.Dep10ComboBox.Name = Localization.Messages.Dep10ComboBoxName()
        Me.Dep10ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep10ComboBox.TabIndex = 171
        '
        'Dep9CheckBox
        '
        Me.Dep9CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep9CheckBox.Location = New System.Drawing.Point(301, 252)
        Me.Dep9CheckBox.Name = Localization.Messages.Dep9CheckBoxName()
        Me.Dep9CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep9CheckBox.TabIndex = 170
        Me.Dep9CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep9CheckBox.UseVisualStyleBackColor = True
        '
        'Dep9TextBox
        '
        Me.Dep9TextBox.Location = New System.Drawing.Point(18, 248)
        Me.Dep9TextBox.Name = Localization.Messages.Dep9TextBoxName()
        Me.Dep9TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep9TextBox.TabIndex = 169
        '
        'Dep9ComboBox
        '
        Me.Dep9ComboBox.FormattingEnabled = True
        Me.Dep9ComboBox.Location = New System.Drawing.Point(201, 250)
        Me.Dep9ComboBox.Name = Localization.Messages.Dep9ComboBoxName()
        Me.Dep9ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep9ComboBox.TabIndex = 168
        '
        'Dep8CheckBox
        '
        Me.Dep8CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep8CheckBox.Location = New System.Drawing.Point(301, 224)
        Me.Dep8CheckBox.Name = Localization.Messages.Dep8CheckBoxName()
        Me.Dep8CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep8CheckBox.TabIndex = 167
        Me.Dep8CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep8CheckBox.UseVisualStyleBackColor = True
        '
        'Dep7CheckBox
        '
        Me.Dep7CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep7CheckBox.Location = New System.Drawing.Point(301, 197)
        Me.Dep7CheckBox.Name = Localization.Messages.Dep7CheckBoxName()
        Me.Dep7CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep7CheckBox.TabIndex = 166
        Me.Dep7CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep7CheckBox.UseVisualStyleBackColor = True
        '
        'Dep6CheckBox
        '
        Me.Dep6CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep6CheckBox.Location = New System.Drawing.Point(301, 170)
        Me.Dep6CheckBox.Name = Localization.Messages.Dep6CheckBoxName()
        Me.Dep6CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep6CheckBox.TabIndex = 165
        Me.Dep6CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep6CheckBox.UseVisualStyleBackColor = True
        '
        'Dep5CheckBox
        '
        Me.Dep5CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep5CheckBox.Location = New System.Drawing.Point(301, 144)
        Me.Dep5CheckBox.Name = Localization.Messages.Dep5CheckBoxName()
        Me.Dep5CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep5CheckBox.TabIndex = 164
        Me.Dep5CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep5CheckBox.UseVisualStyleBackColor = True
        '
        'Dep4CheckBox
        '
        Me.Dep4CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep4CheckBox.Location = New System.Drawing.Point(301, 118)
        Me.Dep4CheckBox.Name = Localization.Messages.Dep4CheckBoxName()
        Me.Dep4CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep4CheckBox.TabIndex = 163
        Me.Dep4CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep4CheckBox.UseVisualStyleBackColor = True
        '
        'Dep3CheckBox
        '
        Me.Dep3CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep3CheckBox.Location = New System.Drawing.Point(301, 92)
        Me.Dep3CheckBox.Name = Localization.Messages.Dep3CheckBoxName()
        Me.Dep3CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep3CheckBox.TabIndex = 162
        Me.Dep3CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep3CheckBox.UseVisualStyleBackColor = True
        '
        'Dep2CheckBox
        '
        Me.Dep2CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep2CheckBox.Location = New System.Drawing.Point(301, 64)
        Me.Dep2CheckBox.Name = Localization.Messages.Dep2CheckBoxName()
        Me.Dep2CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep2CheckBox.TabIndex = 161
        Me.Dep2CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep2CheckBox.UseVisualStyleBackColor = True
        '
        'Dep1CheckBox
        '
        Me.Dep1CheckBox.ForeColor = System.Drawing.Color.Black
        Me.Dep1CheckBox.Location = New System.Drawing.Point(301, 39)
        Me.Dep1CheckBox.Name = Localization.Messages.Dep1CheckBoxName()
        Me.Dep1CheckBox.Size = New System.Drawing.Size(88, 20)
        Me.Dep1CheckBox.TabIndex = 160
        Me.Dep1CheckBox.Text = Localization.Messages.DepCheckBoxText()
        Me.Dep1CheckBox.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Black
        Me.Label33.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(298, 12)
        Me.Label33.Name = Localization.Messages.Label33Name()
        Me.Label33.Size = New System.Drawing.Size(91, 22)
        Me.Label33.TabIndex = 159
        Me.Label33.Text = Localization.Messages.Label33Text()
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Black
        Me.Label36.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(201, 12)
        Me.Label36.Name = Localization.Messages.Label36Name()
        Me.Label36.Size = New System.Drawing.Size(91, 22)
        Me.Label36.TabIndex = 158
        Me.Label36.Text = Localization.Messages.Label36Text()
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Black
        Me.Label35.Font = New System.Drawing.Font(Localization.Messages.FontFamilyName(), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(15, 12)
        Me.Label35.Name = Localization.Messages.Label35Name()
        Me.Label35.Size = New System.Drawing.Size(180, 22)
        Me.Label35.TabIndex = 157
        Me.Label35.Text = Localization.Messages.Label35Text()
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SaveButton
        '
        Me.SaveButton.ForeColor = System.Drawing.Color.Black
        Me.SaveButton.Location = New System.Drawing.Point(201, 367)
        Me.SaveButton.Name = Localization.Messages.SaveButtonName()
        Me.SaveButton.Size = New System.Drawing.Size(90, 34)
        Me.SaveButton.TabIndex = 126
        Me.SaveButton.Text = Localization.Messages.SaveButtonText()
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'Dep8TextBox
        '
        Me.Dep8TextBox.Location = New System.Drawing.Point(18, 220)
        Me.Dep8TextBox.Name = Localization.Messages.Dep8TextBoxName()
        Me.Dep8TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep8TextBox.TabIndex = 123
        '
        'Dep8ComboBox
        '
        Me.Dep8ComboBox.FormattingEnabled = True
        Me.Dep8ComboBox.Location = New System.Drawing.Point(201, 221)
        Me.Dep8ComboBox.Name = Localization.Messages.Dep8ComboBoxName()
        Me.Dep8ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep8ComboBox.TabIndex = 122
        '
        'Dep7TextBox
        '
        Me.Dep7TextBox.Location = New System.Drawing.Point(18, 194)
        Me.Dep7TextBox.Name = Localization.Messages.Dep7TextBoxName()
        Me.Dep7TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep7TextBox.TabIndex = 121
        '
        'Dep7ComboBox
        '
        Me.Dep7ComboBox.FormattingEnabled = True
        Me.Dep7ComboBox.Location = New System.Drawing.Point(201, 195)
        Me.Dep7ComboBox.Name = Localization.Messages.Dep7ComboBoxName()
        Me.Dep7ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep7ComboBox.TabIndex = 120
        '
        'Dep6TextBox
        '
        Me.Dep6TextBox.Location = New System.Drawing.Point(18, 168)
        Me.Dep6TextBox.Name = Localization.Messages.Dep6TextBoxName()
        Me.Dep6TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep6TextBox.TabIndex = 119
        '
        'Dep6ComboBox
        '
        Me.Dep6ComboBox.FormattingEnabled = True
        Me.Dep6ComboBox.Location = New System.Drawing.Point(201, 169)
        Me.Dep6ComboBox.Name = Localization.Messages.Dep6ComboBoxName()
        Me.Dep6ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep6ComboBox.TabIndex = 118
        '
        'Dep5TextBox
        '
        Me.Dep5TextBox.Location = New System.Drawing.Point(18, 142)
        Me.Dep5TextBox.Name = Localization.Messages.Dep5TextBoxName()
        Me.Dep5TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep5TextBox.TabIndex = 117
        '
        'Dep5ComboBox
        '
        Me.Dep5ComboBox.FormattingEnabled = True
        Me.Dep5ComboBox.Location = New System.Drawing.Point(201, 142)
        Me.Dep5ComboBox.Name = Localization.Messages.Dep5ComboBoxName()
        Me.Dep5ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep5ComboBox.TabIndex = 116
        '
        'Dep4TextBox
        '
        Me.Dep4TextBox.Location = New System.Drawing.Point(18, 115)
        Me.Dep4TextBox.Name = Localization.Messages.Dep4TextBoxName()
        Me.Dep4TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep4TextBox.TabIndex = 115
        '
        'Dep4ComboBox
        '
        Me.Dep4ComboBox.FormattingEnabled = True
        Me.Dep4ComboBox.Location = New System.Drawing.Point(201, 116)
        Me.Dep4ComboBox.Name = Localization.Messages.Dep4ComboBoxName()
        Me.Dep4ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep4ComboBox.TabIndex = 114
        '
        'Dep3TextBox
        '
        Me.Dep3TextBox.Location = New System.Drawing.Point(18, 88)
        Me.Dep3TextBox.Name = Localization.Messages.Dep3TextBoxName()
        Me.Dep3TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep3TextBox.TabIndex = 113
        '
        'Dep3ComboBox
        '
        Me.Dep3ComboBox.FormattingEnabled = True
        Me.Dep3ComboBox.Location = New System.Drawing.Point(201, 90)
        Me.Dep3ComboBox.Name = Localization.Messages.Dep3ComboBoxName()
        Me.Dep3ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep3ComboBox.TabIndex = 112
        '
        'Dep2TextBox
        '
        Me.Dep2TextBox.Location = New System.Drawing.Point(18, 62)
        Me.Dep2TextBox.Name = Localization.Messages.Dep2TextBoxName()
        Me.Dep2TextBox.Size = New System.Drawing.Size(177, 22)
        Me.Dep2TextBox.TabIndex = 111
        '
        'Dep2ComboBox
        '
        Me.Dep2ComboBox.FormattingEnabled = True
        Me.Dep2ComboBox.Location = New System.Drawing.Point(201, 64)
        Me.Dep2ComboBox.Name = Localization.Messages.Dep2ComboBoxName()
        Me.Dep2ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep2ComboBox.TabIndex = 110
        '
        'Dep1ComboBox
        '
        Me.Dep1ComboBox.FormattingEnabled = True
        Me.Dep1ComboBox.Location = New System.Drawing.Point(201, 37)
        Me.Dep1ComboBox.Name = Localization.Messages.Dep1ComboBoxName()
        Me.Dep1ComboBox.Size = New System.Drawing.Size(91, 22)
        Me.Dep1ComboBox.TabIndex = 109
        '
        'Dep1TextBox
        '
        Me.Dep1TextBox.Location = New System.Drawing.Point(17, 37)
        Me.Dep1TextBox.Name = Localization.Messages.Dep1TextBoxName()
        Me.Dep1TextBox.Size = New System.Drawing.Size(178, 22)
        Me.Dep1TextBox.TabIndex = 108
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.Button46)
        Me.TabPage6.Controls.Add(Me.Button56)
        Me.TabPage6.Controls.Add(Me.Button45)
        Me.TabPage6.Controls.Add(Me.Button44)
        Me.TabPage6.Controls.Add(Me.Label41)
        Me.TabPage6.Controls.Add(Me.Label40)
        Me.TabPage6.Controls.Add(Me.Label39)
        Me.TabPage6.Controls.Add(Me.Label38)
        Me.TabPage6.Controls.Add(Me.Label37)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.Message3Box)
        Me.TabPage6.Controls.Add(Me.Message2Box)
        Me.TabPage6.Controls.Add(Me.Message1Box)
        Me.TabPage6.Controls.Add(Me.GbpBox)
        Me.TabPage6.Controls.Add(Me.EurBox)
        Me.TabPage6.Controls.Add(Me.UsdBox)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = Localization.Messages.TabPage6Name()
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(427, 442)
        Me.TabPage6.TabIndex = 7
        Me.TabPage6.Text = Localization.Messages.TabPage6Text()
        '
        'Button46
        '
        Me.Button46.ForeColor = System.Drawing.Color.Black
        Me.Button46.Location = New System.Drawing.Point(295, 140)
        Me.Button46.Name = Localization.Messages.Button46Name()
        Me.Button46.Size = New System.Drawing.Size(100, 22)
        Me.Button46.TabIndex = 15
        Me.Button46.Text = Localization.Messages.Button46Text()
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button56
        '
        Me.Button56.ForeColor = System.Drawing.Color.Black
        Me.Button56.Location = New System.Drawing.Point(221, 10)
        Me.Button56.Name = Localization.Messages.Button56Name()
        Me.Button56.Size = New System.Drawing.Size(68, 72)
        Me.Button56.TabIndex = 14
        Me.Button56.Text = Localization.Messages.Button56Text()
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.ForeColor = System.Drawing.Color.Black
        Me.Button45.Location = New System.Drawing.Point(295, 112)
        Me.Button45.Name = Localization.Messages.Button45Name()
        Me.Button45.Size = New System.Drawing.Size(100, 22)
        Me.Button45.TabIndex = 13
        Me.Button45.Text = Localization.Messages.Button45Text()
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.ForeColor = System.Drawing.Color.Black
        Me.Button44.Location = New System.Drawing.Point(295, 10)
        Me.Button44.Name = Localization.Messages.Button44Name()
        Me.Button44.Size = New System.Drawing.Size(100, 72)
        Me.Button44.TabIndex = 12
        Me.Button44.Text = Localization.Messages.Button45Text()
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(20, 170)
        Me.Label41.Name = Localization.Messages.Label41Name()
        Me.Label41.Size = New System.Drawing.Size(54, 14)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = Localization.Messages.Label41Text()
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(20, 142)
        Me.Label40.Name = Localization.Messages.Label40Name()
        Me.Label40.Size = New System.Drawing.Size(54, 14)
        Me.Label40.TabIndex = 10
        Me.Label40.Text = Localization.Messages.Label40Text()
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(20, 115)
        Me.Label39.Name = Localization.Messages.Label39Name()
        Me.Label39.Size = New System.Drawing.Size(54, 14)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = Localization.Messages.Label39Text()
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(20, 64)
        Me.Label38.Name = Localization.Messages.Label38Name()
        Me.Label38.Size = New System.Drawing.Size(55, 14)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = Localization.Messages.Label38Text()
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(20, 36)
        Me.Label37.Name = Localization.Messages.Label37Name()
        Me.Label37.Size = New System.Drawing.Size(55, 14)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = Localization.Messages.Label37Text()
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(20, 9)
        Me.Label34.Name = Localization.Messages.Label34Name()
        Me.Label34.Size = New System.Drawing.Size(56, 14)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = Localization.Messages.Label34Text()
        '
        'Message3Box
        '
        Me.Message3Box.Location = New System.Drawing.Point(97, 166)
        Me.Message3Box.Name = Localization.Messages.Message3BoxName()
        Me.Message3Box.Size = New System.Drawing.Size(181, 22)
        Me.Message3Box.TabIndex = 5
        '
        'Message2Box
        '
        Me.Message2Box.Location = New System.Drawing.Point(97, 139)
        Me.Message2Box.Name = Localization.Messages.Message2BoxName()
        Me.Message2Box.Size = New System.Drawing.Size(181, 22)
        Me.Message2Box.TabIndex = 4
        '
        'Message1Box
        '
        Me.Message1Box.Location = New System.Drawing.Point(97, 112)
        Me.Message1Box.Name = Localization.Messages.Message1BoxName()
        Me.Message1Box.Size = New System.Drawing.Size(181, 22)
        Me.Message1Box.TabIndex = 3
        '
        'GbpBox
        '
        Me.GbpBox.Location = New System.Drawing.Point(97, 60)
        Me.GbpBox.Name = Localization.Messages.GbpBoxName()
        Me.GbpBox.Size = New System.Drawing.Size(104, 22)
        Me.GbpBox.TabIndex = 2
        Me.GbpBox.Text = Localization.Messages.GbpBoxText()
        '
        'EurBox
        '
        Me.EurBox.Location = New System.Drawing.Point(97, 33)
        Me.EurBox.Name = Localization.Messages.EurBoxName()
        Me.EurBox.Size = New System.Drawing.Size(104, 22)
        Me.EurBox.TabIndex = 1
        Me.EurBox.Text = Localization.Messages.EurBoxText()
        '
        'UsdBox
        '
        Me.UsdBox.Location = New System.Drawing.Point(97, 6)
        Me.UsdBox.Name = Localization.Messages.UsdBoxName()
        Me.UsdBox.Size = New System.Drawing.Size(104, 22)
        Me.UsdBox.TabIndex = 0
        Me.UsdBox.Text = Localization.Messages.UsdBoxText()
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(441, 595)
        Me.Controls.Add(Me.ResultLabel)
        Me.Controls.Add(Me.MainTabControl)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject(Localization.Messages.FormIconKey()), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = Localization.Messages.FormName()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Localization.Messages.FormText()
        Me.MainTabControl.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        Me.FirstTabPage.PerformLayout
        Me.SecondTabPage.ResumeLayout(False)
        Me.SecondTabPage.PerformLayout
        Me.ContentTabPage5.ResumeLayout(False)
        Me.ContentTabPage5.PerformLayout
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
