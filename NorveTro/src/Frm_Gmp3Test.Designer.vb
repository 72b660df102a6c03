<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Gmp3Test
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Gmp3Test))
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dep4 = New System.Windows.Forms.Button()
        Me.dep3 = New System.Windows.Forms.Button()
        Me.dep1 = New System.Windows.Forms.Button()
        Me.dep2 = New System.Windows.Forms.Button()
        Me.txt_tutarodeme = New System.Windows.Forms.TextBox()
        Me.txt_tutardepartman = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.lbl_sonuc = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.dep5 = New System.Windows.Forms.Button()
        Me.dep6 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Gray
        Me.Button14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Silver
        Me.Button14.Location = New System.Drawing.Point(13, 163)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(195, 40)
        Me.Button14.TabIndex = 238
        Me.Button14.Text = "E-FATURA"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Gray
        Me.Button12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Silver
        Me.Button12.Location = New System.Drawing.Point(13, 117)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(195, 40)
        Me.Button12.TabIndex = 239
        Me.Button12.Text = "FATURA BAŞLAT"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Gray
        Me.Button15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.Silver
        Me.Button15.Location = New System.Drawing.Point(13, 209)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(195, 40)
        Me.Button15.TabIndex = 237
        Me.Button15.Text = "E-ARSIV"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gray
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Silver
        Me.Button2.Location = New System.Drawing.Point(13, 71)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(195, 40)
        Me.Button2.TabIndex = 235
        Me.Button2.Text = "FİŞ BAŞLAT"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.Gray
        Me.Button54.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button54.ForeColor = System.Drawing.Color.Silver
        Me.Button54.Location = New System.Drawing.Point(13, 12)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(97, 53)
        Me.Button54.TabIndex = 151
        Me.Button54.Text = "BAĞLAN"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(214, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(195, 23)
        Me.Label6.TabIndex = 257
        Me.Label6.Text = "SATIŞ TUTARI"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dep4
        '
        Me.dep4.BackColor = System.Drawing.Color.Gray
        Me.dep4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dep4.ForeColor = System.Drawing.Color.Silver
        Me.dep4.Location = New System.Drawing.Point(214, 209)
        Me.dep4.Name = "dep4"
        Me.dep4.Size = New System.Drawing.Size(195, 40)
        Me.dep4.TabIndex = 253
        Me.dep4.Text = "DEPARTMAN 4"
        Me.dep4.UseVisualStyleBackColor = False
        '
        'dep3
        '
        Me.dep3.BackColor = System.Drawing.Color.Gray
        Me.dep3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dep3.ForeColor = System.Drawing.Color.Silver
        Me.dep3.Location = New System.Drawing.Point(214, 163)
        Me.dep3.Name = "dep3"
        Me.dep3.Size = New System.Drawing.Size(195, 40)
        Me.dep3.TabIndex = 252
        Me.dep3.Text = "DEPARTMAN 3"
        Me.dep3.UseVisualStyleBackColor = False
        '
        'dep1
        '
        Me.dep1.BackColor = System.Drawing.Color.Gray
        Me.dep1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dep1.ForeColor = System.Drawing.Color.Silver
        Me.dep1.Location = New System.Drawing.Point(214, 71)
        Me.dep1.Name = "dep1"
        Me.dep1.Size = New System.Drawing.Size(195, 40)
        Me.dep1.TabIndex = 248
        Me.dep1.Text = "DEPARTMAN 1"
        Me.dep1.UseVisualStyleBackColor = False
        '
        'dep2
        '
        Me.dep2.BackColor = System.Drawing.Color.Gray
        Me.dep2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dep2.ForeColor = System.Drawing.Color.Silver
        Me.dep2.Location = New System.Drawing.Point(214, 117)
        Me.dep2.Name = "dep2"
        Me.dep2.Size = New System.Drawing.Size(195, 40)
        Me.dep2.TabIndex = 251
        Me.dep2.Text = "DEPARTMAN 2"
        Me.dep2.UseVisualStyleBackColor = False
        '
        'txt_tutarodeme
        '
        Me.txt_tutarodeme.BackColor = System.Drawing.Color.Gray
        Me.txt_tutarodeme.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txt_tutarodeme.ForeColor = System.Drawing.Color.Silver
        Me.txt_tutarodeme.Location = New System.Drawing.Point(418, 35)
        Me.txt_tutarodeme.Name = "txt_tutarodeme"
        Me.txt_tutarodeme.Size = New System.Drawing.Size(195, 30)
        Me.txt_tutarodeme.TabIndex = 265
        Me.txt_tutarodeme.Text = "0"
        Me.txt_tutarodeme.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_tutardepartman
        '
        Me.txt_tutardepartman.BackColor = System.Drawing.Color.Gray
        Me.txt_tutardepartman.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txt_tutardepartman.ForeColor = System.Drawing.Color.Silver
        Me.txt_tutardepartman.Location = New System.Drawing.Point(214, 36)
        Me.txt_tutardepartman.Name = "txt_tutardepartman"
        Me.txt_tutardepartman.Size = New System.Drawing.Size(195, 30)
        Me.txt_tutardepartman.TabIndex = 258
        Me.txt_tutardepartman.Text = "1"
        Me.txt_tutardepartman.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Black
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(418, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(195, 23)
        Me.Label22.TabIndex = 264
        Me.Label22.Text = "ÖDEME TUTAR"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gray
        Me.Button10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.Silver
        Me.Button10.Location = New System.Drawing.Point(418, 117)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(195, 40)
        Me.Button10.TabIndex = 260
        Me.Button10.Text = "KREDİ ÖDEME"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gray
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Silver
        Me.Button4.Location = New System.Drawing.Point(418, 71)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(195, 40)
        Me.Button4.TabIndex = 259
        Me.Button4.Text = "NAKİT ÖDEME"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gray
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Silver
        Me.Button6.Location = New System.Drawing.Point(13, 354)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(195, 40)
        Me.Button6.TabIndex = 249
        Me.Button6.Text = "BELGE IPTAL"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'lbl_sonuc
        '
        Me.lbl_sonuc.BackColor = System.Drawing.Color.DimGray
        Me.lbl_sonuc.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl_sonuc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbl_sonuc.ForeColor = System.Drawing.Color.Gainsboro
        Me.lbl_sonuc.Location = New System.Drawing.Point(0, 397)
        Me.lbl_sonuc.Name = "lbl_sonuc"
        Me.lbl_sonuc.Size = New System.Drawing.Size(1087, 87)
        Me.lbl_sonuc.TabIndex = 305
        Me.lbl_sonuc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gray
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.Silver
        Me.Button5.Location = New System.Drawing.Point(418, 163)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(195, 40)
        Me.Button5.TabIndex = 316
        Me.Button5.Text = "YEMEK ÇEKİ ÖDEME"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gray
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Silver
        Me.Button1.Location = New System.Drawing.Point(418, 209)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(195, 40)
        Me.Button1.TabIndex = 317
        Me.Button1.Text = "HEDİYE ÇEKİ ÖDEME"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gray
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Silver
        Me.Button7.Location = New System.Drawing.Point(111, 12)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(97, 53)
        Me.Button7.TabIndex = 318
        Me.Button7.Text = "KES"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'dep5
        '
        Me.dep5.BackColor = System.Drawing.Color.Gray
        Me.dep5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dep5.ForeColor = System.Drawing.Color.Silver
        Me.dep5.Location = New System.Drawing.Point(214, 255)
        Me.dep5.Name = "dep5"
        Me.dep5.Size = New System.Drawing.Size(195, 40)
        Me.dep5.TabIndex = 320
        Me.dep5.Text = "DEPARTMAN 5"
        Me.dep5.UseVisualStyleBackColor = False
        '
        'dep6
        '
        Me.dep6.BackColor = System.Drawing.Color.Gray
        Me.dep6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.dep6.ForeColor = System.Drawing.Color.Silver
        Me.dep6.Location = New System.Drawing.Point(214, 301)
        Me.dep6.Name = "dep6"
        Me.dep6.Size = New System.Drawing.Size(195, 40)
        Me.dep6.TabIndex = 321
        Me.dep6.Text = "DEPARTMAN 6"
        Me.dep6.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Silver
        Me.Button3.Location = New System.Drawing.Point(418, 354)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(195, 40)
        Me.Button3.TabIndex = 322
        Me.Button3.Text = "SEPET YAZDIR"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.Gray
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Gainsboro
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(619, 10)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(463, 384)
        Me.ListBox1.TabIndex = 323
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gray
        Me.Button8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Silver
        Me.Button8.Location = New System.Drawing.Point(13, 255)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(195, 40)
        Me.Button8.TabIndex = 325
        Me.Button8.Text = "AVANS MAKBUZU"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gray
        Me.Button11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.Silver
        Me.Button11.Location = New System.Drawing.Point(13, 301)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(195, 40)
        Me.Button11.TabIndex = 326
        Me.Button11.Text = "TAHSİLAT"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Gray
        Me.Button13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Silver
        Me.Button13.Location = New System.Drawing.Point(418, 255)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(195, 40)
        Me.Button13.TabIndex = 327
        Me.Button13.Text = "AÇIK HESAP ÖDEME"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'Frm_Gmp3Test
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(1087, 484)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.dep6)
        Me.Controls.Add(Me.dep5)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.lbl_sonuc)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Button54)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.dep4)
        Me.Controls.Add(Me.dep3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.dep1)
        Me.Controls.Add(Me.dep2)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.txt_tutarodeme)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.txt_tutardepartman)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "Frm_Gmp3Test"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MITATEC GMP3 ENTEGRASYON v.1.0.0.2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dep4 As System.Windows.Forms.Button
    Friend WithEvents dep3 As System.Windows.Forms.Button
    Friend WithEvents dep1 As System.Windows.Forms.Button
    Friend WithEvents dep2 As System.Windows.Forms.Button
    Friend WithEvents txt_tutarodeme As System.Windows.Forms.TextBox
    Friend WithEvents txt_tutardepartman As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents lbl_sonuc As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents dep5 As System.Windows.Forms.Button
    Friend WithEvents dep6 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
