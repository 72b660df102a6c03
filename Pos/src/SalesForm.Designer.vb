<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SalesForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesForm))
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BankPaymentCombo = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.DiscountAmountBox = New System.Windows.Forms.TextBox()
        Me.DepartmentAmountBox = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.RebateAmountBox = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.RebateAmountBox2 = New System.Windows.Forms.TextBox()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.BankCombo = New System.Windows.Forms.ComboBox()
        Me.CurrencyCombo = New System.Windows.Forms.ComboBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.LogList = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button14.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button14.Location = New System.Drawing.Point(15, 116)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(195, 23)
        Me.Button14.TabIndex = 238
        Me.Button14.Text = "STANDART ÖDEME"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button12.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button12.Location = New System.Drawing.Point(15, 88)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(195, 23)
        Me.Button12.TabIndex = 239
        Me.Button12.Text = "ÖDEME İPTAL"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button15.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button15.Location = New System.Drawing.Point(15, 145)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(195, 23)
        Me.Button15.TabIndex = 237
        Me.Button15.Text = "NAKİT ÖDEME"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button2.Location = New System.Drawing.Point(15, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(195, 23)
        Me.Button2.TabIndex = 235
        Me.Button2.Text = "GERİ AL"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button54.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button54.ForeColor = System.Drawing.Color.Black
        Me.Button54.Location = New System.Drawing.Point(15, 10)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(195, 47)
        Me.Button54.TabIndex = 151
        Me.Button54.Text = "SATIŞ İPTAL"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font(My.Resources.font, 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(415, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(195, 23)
        Me.Label7.TabIndex = 301
        Me.Label7.Text = "KASA İŞLEMLER"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BankPaymentCombo
        '
        Me.BankPaymentCombo.Font = New System.Drawing.Font(My.Resources.font, 9.0!)
        Me.BankPaymentCombo.FormattingEnabled = True
        Me.BankPaymentCombo.Items.AddRange(New Object() {"EVET", "HAYIR", "", "", "", "", "", "", ""})
        Me.BankPaymentCombo.Location = New System.Drawing.Point(415, 178)
        Me.BankPaymentCombo.Name = "cmb_bankaodeme"
        Me.BankPaymentCombo.Size = New System.Drawing.Size(196, 22)
        Me.BankPaymentCombo.TabIndex = 302
        Me.BankPaymentCombo.Text = "EVET"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(215, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(195, 23)
        Me.Label6.TabIndex = 257
        Me.Label6.Text = "POS İŞLEMLER"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button30.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button30.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button30.Location = New System.Drawing.Point(215, 172)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(195, 23)
        Me.Button30.TabIndex = 254
        Me.Button30.Text = "EKSTRE AL"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button29.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button29.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button29.Location = New System.Drawing.Point(215, 147)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(195, 23)
        Me.Button29.TabIndex = 253
        Me.Button29.Text = "SON İŞLEM İPTAL"
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button28.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button28.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button28.Location = New System.Drawing.Point(215, 118)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(195, 23)
        Me.Button28.TabIndex = 252
        Me.Button28.Text = "POS TOPLAM AL"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button32.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button32.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button32.Location = New System.Drawing.Point(212, 308)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(195, 23)
        Me.Button32.TabIndex = 287
        Me.Button32.Text = "DPT SON ÖDEME"
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button33.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button33.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button33.Location = New System.Drawing.Point(212, 333)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(195, 23)
        Me.Button33.TabIndex = 288
        Me.Button33.Text = "DPT SON İŞLEM İPT"
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button3.Location = New System.Drawing.Point(215, 63)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(195, 23)
        Me.Button3.TabIndex = 248
        Me.Button3.Text = "DPT SON FİS AL"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button20.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button20.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button20.Location = New System.Drawing.Point(215, 93)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(195, 23)
        Me.Button20.TabIndex = 251
        Me.Button20.Text = "POS TEKRAR AL"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'DiscountAmountBox
        '
        Me.DiscountAmountBox.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DiscountAmountBox.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DiscountAmountBox.ForeColor = System.Drawing.Color.Black
        Me.DiscountAmountBox.Location = New System.Drawing.Point(415, 35)
        Me.DiscountAmountBox.Name = "txt_tutarodeme"
        Me.DiscountAmountBox.Size = New System.Drawing.Size(196, 22)
        Me.DiscountAmountBox.TabIndex = 265
        Me.DiscountAmountBox.Text = "EVET"
        Me.DiscountAmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DepartmentAmountBox
        '
        Me.DepartmentAmountBox.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.DepartmentAmountBox.Location = New System.Drawing.Point(215, 35)
        Me.DepartmentAmountBox.Name = "txt_tutardepartman"
        Me.DepartmentAmountBox.Size = New System.Drawing.Size(196, 22)
        Me.DepartmentAmountBox.TabIndex = 258
        Me.DepartmentAmountBox.Text = "DEPARTMAN"
        Me.DepartmentAmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Black
        Me.Label22.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(415, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(195, 23)
        Me.Label22.TabIndex = 264
        Me.Label22.Text = "AYARLAR"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button10.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(415, 122)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(195, 23)
        Me.Button10.TabIndex = 260
        Me.Button10.Text = "EURO BANKOMAT"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'RebateAmountBox
        '
        Me.RebateAmountBox.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RebateAmountBox.Location = New System.Drawing.Point(212, 281)
        Me.RebateAmountBox.Name = "txt_tutarindirim"
        Me.RebateAmountBox.Size = New System.Drawing.Size(196, 22)
        Me.RebateAmountBox.TabIndex = 294
        Me.RebateAmountBox.Text = "EVET"
        Me.RebateAmountBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Black
        Me.Button9.Location = New System.Drawing.Point(415, 63)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(195, 23)
        Me.Button9.TabIndex = 250
        Me.Button9.Text = "GİDER"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(415, 255)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(195, 23)
        Me.Label2.TabIndex = 291
        Me.Label2.Text = "ÖZEL İŞLEMLER"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button34.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button34.ForeColor = System.Drawing.Color.Black
        Me.Button34.Location = New System.Drawing.Point(415, 335)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(195, 23)
        Me.Button34.TabIndex = 290
        Me.Button34.Text = "KART İŞLEMİ"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(212, 255)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(195, 23)
        Me.Label17.TabIndex = 291
        Me.Label17.Text = "PARA İŞLEMLERİ"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(415, 94)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(195, 23)
        Me.Button4.TabIndex = 259
        Me.Button4.Text = "PUAN HARCAMA"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button6.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button6.Location = New System.Drawing.Point(415, 203)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(195, 23)
        Me.Button6.TabIndex = 249
        Me.Button6.Text = "KİLİT"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button36.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button36.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button36.Location = New System.Drawing.Point(215, 201)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(195, 23)
        Me.Button36.TabIndex = 286
        Me.Button36.Text = "SLIP"
        Me.Button36.UseVisualStyleBackColor = False
        '
        'RebateAmountBox2
        '
        Me.RebateAmountBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RebateAmountBox2.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RebateAmountBox2.ForeColor = System.Drawing.Color.Black
        Me.RebateAmountBox2.Location = New System.Drawing.Point(415, 281)
        Me.RebateAmountBox2.Name = "txt_tutarindirim2"
        Me.RebateAmountBox2.Size = New System.Drawing.Size(196, 22)
        Me.RebateAmountBox2.TabIndex = 295
        Me.RebateAmountBox2.Text = "EVET"
        Me.RebateAmountBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button35.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button35.ForeColor = System.Drawing.Color.Black
        Me.Button35.Location = New System.Drawing.Point(415, 309)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(195, 23)
        Me.Button35.TabIndex = 289
        Me.Button35.Text = "MITATEC"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button26.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button26.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button26.Location = New System.Drawing.Point(217, 229)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(391, 23)
        Me.Button26.TabIndex = 301
        Me.Button26.Text = "BELGESİZ İPTAL"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button18.Font = New System.Drawing.Font(My.Resources.font, 9.0!)
        Me.Button18.ForeColor = System.Drawing.Color.Black
        Me.Button18.Location = New System.Drawing.Point(15, 201)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(195, 23)
        Me.Button18.TabIndex = 303
        Me.Button18.Text = "NOVAK BASIM"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button16.Font = New System.Drawing.Font(My.Resources.font, 9.0!)
        Me.Button16.ForeColor = System.Drawing.Color.Black
        Me.Button16.Location = New System.Drawing.Point(15, 229)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(195, 23)
        Me.Button16.TabIndex = 304
        Me.Button16.Text = "EKÜ SATIŞ"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button19.Font = New System.Drawing.Font(My.Resources.font, 9.0!)
        Me.Button19.ForeColor = System.Drawing.Color.Black
        Me.Button19.Location = New System.Drawing.Point(15, 311)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(195, 23)
        Me.Button19.TabIndex = 302
        Me.Button19.Text = "TİCKET BASIM"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Black
        Me.Label25.Font = New System.Drawing.Font(My.Resources.font, 9.0!)
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(15, 255)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(195, 23)
        Me.Label25.TabIndex = 305
        Me.Label25.Text = "ÖZEL İŞLEMLER"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BankCombo
        '
        Me.BankCombo.Font = New System.Drawing.Font(My.Resources.font, 9.0!)
        Me.BankCombo.FormattingEnabled = True
        Me.BankCombo.Items.AddRange(New Object() {"EVET", "HAYIR", "", "", "", "", "", "", ""})
        Me.BankCombo.Location = New System.Drawing.Point(15, 283)
        Me.BankCombo.Name = "cmb_banka"
        Me.BankCombo.Size = New System.Drawing.Size(196, 22)
        Me.BankCombo.TabIndex = 306
        Me.BankCombo.Text = "EVET"
        '
        'CurrencyCombo
        '
        Me.CurrencyCombo.Font = New System.Drawing.Font(My.Resources.font, 9.0!)
        Me.CurrencyCombo.FormattingEnabled = True
        Me.CurrencyCombo.Items.AddRange(New Object() {"EVET", "HAYIR", "", "", "", "", "", "", ""})
        Me.CurrencyCombo.Location = New System.Drawing.Point(17, 335)
        Me.CurrencyCombo.Name = "cmb_doviz"
        Me.CurrencyCombo.Size = New System.Drawing.Size(191, 22)
        Me.CurrencyCombo.TabIndex = 308
        Me.CurrencyCombo.Text = "EVET"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Font = New System.Drawing.Font(My.Resources.font, 9.0!)
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(15, 173)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(195, 23)
        Me.Button5.TabIndex = 311
        Me.Button5.Text = "Menüye Dön"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'LogList
        '
        Me.LogList.BackColor = System.Drawing.Color.Gray
        Me.LogList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LogList.Font = New System.Drawing.Font(My.Resources.font, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LogList.ForeColor = System.Drawing.Color.White
        Me.LogList.FormattingEnabled = True
        Me.LogList.ItemHeight = 14
        Me.LogList.Location = New System.Drawing.Point(613, 10)
        Me.LogList.Margin = New System.Windows.Forms.Padding(2)
        Me.LogList.Name = "liste"
        Me.LogList.Size = New System.Drawing.Size(629, 336)
        Me.LogList.TabIndex = 312
        '
        'SalesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1257, 362)
        Me.Controls.Add(Me.LogList)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.CurrencyCombo)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.BankCombo)
        Me.Controls.Add(Me.BankPaymentCombo)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Button54)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.RebateAmountBox2)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.RebateAmountBox)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.DiscountAmountBox)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.DepartmentAmountBox)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "API_SATIS_SINIRSIZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YT-005 EKÜ SATIŞ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button14 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button54 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents BankPaymentCombo As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Button30 As Button
    Friend WithEvents Button29 As Button
    Friend WithEvents Button28 As Button
    Friend WithEvents Button32 As Button
    Friend WithEvents Button33 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents DiscountAmountBox As TextBox
    Friend WithEvents DepartmentAmountBox As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Button10 As Button
    Friend WithEvents RebateAmountBox As TextBox
    Friend WithEvents Button9 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Button34 As Button
    Friend WithEvents Label17 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button36 As Button
    Friend WithEvents RebateAmountBox2 As TextBox
    Friend WithEvents Button35 As Button
    Friend WithEvents Button26 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents BankCombo As ComboBox
    Friend WithEvents CurrencyCombo As ComboBox
    Friend WithEvents Button5 As Button
    Friend WithEvents LogList As ListBox
End Class
