Namespace Localization
    ''' <summary>
    ''' STAND-IN for the program's hidden-string table, whose text is not recovered. Every member
    ''' returns its own name, so the code that reads the table runs; no real value is put here.
    ''' </summary>
    Public NotInheritable Class Messages
        ''' <summary>
        ''' Each function in this table returns its own identifier through NameOf, so
        ''' ActionButton10Name() yields "ActionButton10Name". Because identifiers in a class are
        ''' unique, no two members return the same text, and renaming a function changes the string
        ''' it returns.
        ''' </summary>
        Public Shared Function ActionButton10Name() As String
            Return NameOf(ActionButton10Name)
        End Function
        Public Shared Function ActionButton10Text() As String
            Return NameOf(ActionButton10Text)
        End Function
        Public Shared Function ActionButton16Name() As String
            Return NameOf(ActionButton16Name)
        End Function
        Public Shared Function ActionButton16Text() As String
            Return NameOf(ActionButton16Text)
        End Function
        Public Shared Function ActionButton18Name() As String
            Return NameOf(ActionButton18Name)
        End Function
        Public Shared Function ActionButton18Text() As String
            Return NameOf(ActionButton18Text)
        End Function
        Public Shared Function ActionButton20Name() As String
            Return NameOf(ActionButton20Name)
        End Function
        Public Shared Function ActionButton20Text() As String
            Return NameOf(ActionButton20Text)
        End Function
        Public Shared Function ActionButton26Name() As String
            Return NameOf(ActionButton26Name)
        End Function
        Public Shared Function ActionButton26Text() As String
            Return NameOf(ActionButton26Text)
        End Function
        Public Shared Function ActionButton28Name() As String
            Return NameOf(ActionButton28Name)
        End Function
        Public Shared Function ActionButton28Text() As String
            Return NameOf(ActionButton28Text)
        End Function
        Public Shared Function ActionButton29Name() As String
            Return NameOf(ActionButton29Name)
        End Function
        Public Shared Function ActionButton29Text() As String
            Return NameOf(ActionButton29Text)
        End Function
        Public Shared Function ActionButton30Name() As String
            Return NameOf(ActionButton30Name)
        End Function
        Public Shared Function ActionButton30Text() As String
            Return NameOf(ActionButton30Text)
        End Function
        Public Shared Function ActionButton31Name() As String
            Return NameOf(ActionButton31Name)
        End Function
        Public Shared Function ActionButton31Text() As String
            Return NameOf(ActionButton31Text)
        End Function
        Public Shared Function ActionButton32Name() As String
            Return NameOf(ActionButton32Name)
        End Function
        Public Shared Function ActionButton32Text() As String
            Return NameOf(ActionButton32Text)
        End Function
        Public Shared Function ActionButton33Name() As String
            Return NameOf(ActionButton33Name)
        End Function
        Public Shared Function ActionButton33Text() As String
            Return NameOf(ActionButton33Text)
        End Function
        Public Shared Function ActionButton34Name() As String
            Return NameOf(ActionButton34Name)
        End Function
        Public Shared Function ActionButton34Text() As String
            Return NameOf(ActionButton34Text)
        End Function
        Public Shared Function ActionButton35Name() As String
            Return NameOf(ActionButton35Name)
        End Function
        Public Shared Function ActionButton35Text() As String
            Return NameOf(ActionButton35Text)
        End Function
        Public Shared Function ActionButton36Name() As String
            Return NameOf(ActionButton36Name)
        End Function
        Public Shared Function ActionButton36Text() As String
            Return NameOf(ActionButton36Text)
        End Function
        Public Shared Function ActionButton37Name() As String
            Return NameOf(ActionButton37Name)
        End Function
        Public Shared Function ActionButton37Text() As String
            Return NameOf(ActionButton37Text)
        End Function
        Public Shared Function ActionButton3Name() As String
            Return NameOf(ActionButton3Name)
        End Function
        Public Shared Function ActionButton3Text() As String
            Return NameOf(ActionButton3Text)
        End Function
        Public Shared Function ActionButton49Name() As String
            Return NameOf(ActionButton49Name)
        End Function
        Public Shared Function ActionButton49Text() As String
            Return NameOf(ActionButton49Text)
        End Function
        Public Shared Function ActionButton4Name() As String
            Return NameOf(ActionButton4Name)
        End Function
        Public Shared Function ActionButton4Text() As String
            Return NameOf(ActionButton4Text)
        End Function
        Public Shared Function ActionButton50Name() As String
            Return NameOf(ActionButton50Name)
        End Function
        Public Shared Function ActionButton50Text() As String
            Return NameOf(ActionButton50Text)
        End Function
        Public Shared Function ActionButton51Name() As String
            Return NameOf(ActionButton51Name)
        End Function
        Public Shared Function ActionButton51Text() As String
            Return NameOf(ActionButton51Text)
        End Function
        Public Shared Function ActionButton58Name() As String
            Return NameOf(ActionButton58Name)
        End Function
        Public Shared Function ActionButton58Text() As String
            Return NameOf(ActionButton58Text)
        End Function
        Public Shared Function ActionButton59Name() As String
            Return NameOf(ActionButton59Name)
        End Function
        Public Shared Function ActionButton59Text() As String
            Return NameOf(ActionButton59Text)
        End Function
        Public Shared Function ActionButton6Name() As String
            Return NameOf(ActionButton6Name)
        End Function
        Public Shared Function ActionButton6Text() As String
            Return NameOf(ActionButton6Text)
        End Function
        Public Shared Function ActionButton7Name() As String
            Return NameOf(ActionButton7Name)
        End Function
        Public Shared Function ActionButton7Text() As String
            Return NameOf(ActionButton7Text)
        End Function
        Public Shared Function ActionButton8Name() As String
            Return NameOf(ActionButton8Name)
        End Function
        Public Shared Function ActionButton8Text() As String
            Return NameOf(ActionButton8Text)
        End Function
        Public Shared Function ActionButton9Name() As String
            Return NameOf(ActionButton9Name)
        End Function
        Public Shared Function ActionButton9Text() As String
            Return NameOf(ActionButton9Text)
        End Function
        Public Shared Function BankComboBoxName() As String
            Return NameOf(BankComboBoxName)
        End Function
        Public Shared Function BankPaymentComboBoxName() As String
            Return NameOf(BankPaymentComboBoxName)
        End Function
        Public Shared Function BasketSaleCheckBoxName() As String
            Return NameOf(BasketSaleCheckBoxName)
        End Function
        Public Shared Function BasketSaleCheckBoxText() As String
            Return NameOf(BasketSaleCheckBoxText)
        End Function
        Public Shared Function Button11Name() As String
            Return NameOf(Button11Name)
        End Function
        Public Shared Function Button11Text() As String
            Return NameOf(Button11Text)
        End Function
        Public Shared Function Button12Name() As String
            Return NameOf(Button12Name)
        End Function
        Public Shared Function Button12Text() As String
            Return NameOf(Button12Text)
        End Function
        Public Shared Function Button13Name() As String
            Return NameOf(Button13Name)
        End Function
        Public Shared Function Button13Text() As String
            Return NameOf(Button13Text)
        End Function
        Public Shared Function Button14Name() As String
            Return NameOf(Button14Name)
        End Function
        Public Shared Function Button14Text() As String
            Return NameOf(Button14Text)
        End Function
        Public Shared Function Button15Name() As String
            Return NameOf(Button15Name)
        End Function
        Public Shared Function Button15Text() As String
            Return NameOf(Button15Text)
        End Function
        Public Shared Function Button17Name() As String
            Return NameOf(Button17Name)
        End Function
        Public Shared Function Button17Text() As String
            Return NameOf(Button17Text)
        End Function
        Public Shared Function Button19Name() As String
            Return NameOf(Button19Name)
        End Function
        Public Shared Function Button19Text() As String
            Return NameOf(Button19Text)
        End Function
        Public Shared Function Button1Name() As String
            Return NameOf(Button1Name)
        End Function
        Public Shared Function Button1Text() As String
            Return NameOf(Button1Text)
        End Function
        Public Shared Function Button21Name() As String
            Return NameOf(Button21Name)
        End Function
        Public Shared Function Button21Text() As String
            Return NameOf(Button21Text)
        End Function
        Public Shared Function Button22Name() As String
            Return NameOf(Button22Name)
        End Function
        Public Shared Function Button22Text() As String
            Return NameOf(Button22Text)
        End Function
        Public Shared Function Button23Name() As String
            Return NameOf(Button23Name)
        End Function
        Public Shared Function Button23Text() As String
            Return NameOf(Button23Text)
        End Function
        Public Shared Function Button24Name() As String
            Return NameOf(Button24Name)
        End Function
        Public Shared Function Button24Text() As String
            Return NameOf(Button24Text)
        End Function
        Public Shared Function Button25Name() As String
            Return NameOf(Button25Name)
        End Function
        Public Shared Function Button25Text() As String
            Return NameOf(Button25Text)
        End Function
        Public Shared Function Button2Name() As String
            Return NameOf(Button2Name)
        End Function
        Public Shared Function Button2Text() As String
            Return NameOf(Button2Text)
        End Function
        Public Shared Function Button38Name() As String
            Return NameOf(Button38Name)
        End Function
        Public Shared Function Button39Name() As String
            Return NameOf(Button39Name)
        End Function
        Public Shared Function Button39Text() As String
            Return NameOf(Button39Text)
        End Function
        Public Shared Function Button40Name() As String
            Return NameOf(Button40Name)
        End Function
        Public Shared Function Button40Text() As String
            Return NameOf(Button40Text)
        End Function
        Public Shared Function Button41Name() As String
            Return NameOf(Button41Name)
        End Function
        Public Shared Function Button41Text() As String
            Return NameOf(Button41Text)
        End Function
        Public Shared Function Button42Name() As String
            Return NameOf(Button42Name)
        End Function
        Public Shared Function Button43Name() As String
            Return NameOf(Button43Name)
        End Function
        Public Shared Function Button43Text() As String
            Return NameOf(Button43Text)
        End Function
        Public Shared Function Button44Name() As String
            Return NameOf(Button44Name)
        End Function
        Public Shared Function Button45Name() As String
            Return NameOf(Button45Name)
        End Function
        Public Shared Function Button45Text() As String
            Return NameOf(Button45Text)
        End Function
        Public Shared Function Button46Name() As String
            Return NameOf(Button46Name)
        End Function
        Public Shared Function Button46Text() As String
            Return NameOf(Button46Text)
        End Function
        Public Shared Function Button47Name() As String
            Return NameOf(Button47Name)
        End Function
        Public Shared Function Button47Text() As String
            Return NameOf(Button47Text)
        End Function
        Public Shared Function Button52Name() As String
            Return NameOf(Button52Name)
        End Function
        Public Shared Function Button52Text() As String
            Return NameOf(Button52Text)
        End Function
        Public Shared Function Button53Name() As String
            Return NameOf(Button53Name)
        End Function
        Public Shared Function Button53Text() As String
            Return NameOf(Button53Text)
        End Function
        Public Shared Function Button54Name() As String
            Return NameOf(Button54Name)
        End Function
        Public Shared Function Button54Text() As String
            Return NameOf(Button54Text)
        End Function
        Public Shared Function Button55Name() As String
            Return NameOf(Button55Name)
        End Function
        Public Shared Function Button55Text() As String
            Return NameOf(Button55Text)
        End Function
        Public Shared Function Button56Name() As String
            Return NameOf(Button56Name)
        End Function
        Public Shared Function Button56Text() As String
            Return NameOf(Button56Text)
        End Function
        Public Shared Function Button57Name() As String
            Return NameOf(Button57Name)
        End Function
        Public Shared Function Button57Text() As String
            Return NameOf(Button57Text)
        End Function
        Public Shared Function Button5Name() As String
            Return NameOf(Button5Name)
        End Function
        Public Shared Function Button5Text() As String
            Return NameOf(Button5Text)
        End Function
        Public Shared Function Button60Name() As String
            Return NameOf(Button60Name)
        End Function
        Public Shared Function Button60Text() As String
            Return NameOf(Button60Text)
        End Function
        Public Shared Function Button61Name() As String
            Return NameOf(Button61Name)
        End Function
        Public Shared Function Button61Text() As String
            Return NameOf(Button61Text)
        End Function
        Public Shared Function Button68Name() As String
            Return NameOf(Button68Name)
        End Function
        Public Shared Function Button68Text() As String
            Return NameOf(Button68Text)
        End Function
        Public Shared Function CaptionLabel17Name() As String
            Return NameOf(CaptionLabel17Name)
        End Function
        Public Shared Function CaptionLabel17Text() As String
            Return NameOf(CaptionLabel17Text)
        End Function
        Public Shared Function CaptionLabel22Name() As String
            Return NameOf(CaptionLabel22Name)
        End Function
        Public Shared Function CaptionLabel22Text() As String
            Return NameOf(CaptionLabel22Text)
        End Function
        Public Shared Function CaptionLabel2Name() As String
            Return NameOf(CaptionLabel2Name)
        End Function
        Public Shared Function CaptionLabel2Text() As String
            Return NameOf(CaptionLabel2Text)
        End Function
        Public Shared Function CaptionLabel6Name() As String
            Return NameOf(CaptionLabel6Name)
        End Function
        Public Shared Function CaptionLabel6Text() As String
            Return NameOf(CaptionLabel6Text)
        End Function
        Public Shared Function CashierCodeComboBoxName() As String
            Return NameOf(CashierCodeComboBoxName)
        End Function
        Public Shared Function CashierCodeItem1() As String
            Return NameOf(CashierCodeItem1)
        End Function
        Public Shared Function CashierCodeItem2() As String
            Return NameOf(CashierCodeItem2)
        End Function
        Public Shared Function CashierCodeItem3() As String
            Return NameOf(CashierCodeItem3)
        End Function
        Public Shared Function CashierCodeItem4() As String
            Return NameOf(CashierCodeItem4)
        End Function
        Public Shared Function CashierCodeItem5() As String
            Return NameOf(CashierCodeItem5)
        End Function
        Public Shared Function CashierPasswordTextBoxName() As String
            Return NameOf(CashierPasswordTextBoxName)
        End Function
        Public Shared Function CashierPasswordTextBoxText() As String
            Return NameOf(CashierPasswordTextBoxText)
        End Function
        Public Shared Function CodeTextBoxName() As String
            Return NameOf(CodeTextBoxName)
        End Function
        Public Shared Function ContentButtonName() As String
            Return NameOf(ContentButtonName)
        End Function
        Public Shared Function ContentButtonText() As String
            Return NameOf(ContentButtonText)
        End Function
        Public Shared Function ContentLabelName() As String
            Return NameOf(ContentLabelName)
        End Function
        Public Shared Function ContentLabelText() As String
            Return NameOf(ContentLabelText)
        End Function
        Public Shared Function ContentTabPage5Name() As String
            Return NameOf(ContentTabPage5Name)
        End Function
        Public Shared Function ContentTabPage5Text() As String
            Return NameOf(ContentTabPage5Text)
        End Function
        Public Shared Function ContentTextBoxName() As String
            Return NameOf(ContentTextBoxName)
        End Function
        Public Shared Function CustomerPlateTextBoxName() As String
            Return NameOf(CustomerPlateTextBoxName)
        End Function
        Public Shared Function CustomerPlateTextBoxText() As String
            Return NameOf(CustomerPlateTextBoxText)
        End Function
        Public Shared Function DatePickerFormat() As String
            Return NameOf(DatePickerFormat)
        End Function
        Public Shared Function DateTimePicker1Name() As String
            Return NameOf(DateTimePicker1Name)
        End Function
        Public Shared Function DateTimePicker2Name() As String
            Return NameOf(DateTimePicker2Name)
        End Function
        Public Shared Function Dep10CheckBoxName() As String
            Return NameOf(Dep10CheckBoxName)
        End Function
        Public Shared Function Dep10ComboBoxName() As String
            Return NameOf(Dep10ComboBoxName)
        End Function
        Public Shared Function Dep10TextBoxName() As String
            Return NameOf(Dep10TextBoxName)
        End Function
        Public Shared Function Dep11CheckBoxName() As String
            Return NameOf(Dep11CheckBoxName)
        End Function
        Public Shared Function Dep11ComboBoxName() As String
            Return NameOf(Dep11ComboBoxName)
        End Function
        Public Shared Function Dep11TextBoxName() As String
            Return NameOf(Dep11TextBoxName)
        End Function
        Public Shared Function Dep12CheckBoxName() As String
            Return NameOf(Dep12CheckBoxName)
        End Function
        Public Shared Function Dep12ComboBoxName() As String
            Return NameOf(Dep12ComboBoxName)
        End Function
        Public Shared Function Dep12TextBoxName() As String
            Return NameOf(Dep12TextBoxName)
        End Function
        Public Shared Function Dep1CheckBoxName() As String
            Return NameOf(Dep1CheckBoxName)
        End Function
        Public Shared Function Dep1ComboBoxName() As String
            Return NameOf(Dep1ComboBoxName)
        End Function
        Public Shared Function Dep1TextBoxName() As String
            Return NameOf(Dep1TextBoxName)
        End Function
        Public Shared Function Dep2CheckBoxName() As String
            Return NameOf(Dep2CheckBoxName)
        End Function
        Public Shared Function Dep2ComboBoxName() As String
            Return NameOf(Dep2ComboBoxName)
        End Function
        Public Shared Function Dep2TextBoxName() As String
            Return NameOf(Dep2TextBoxName)
        End Function
        Public Shared Function Dep3CheckBoxName() As String
            Return NameOf(Dep3CheckBoxName)
        End Function
        Public Shared Function Dep3ComboBoxName() As String
            Return NameOf(Dep3ComboBoxName)
        End Function
        Public Shared Function Dep3TextBoxName() As String
            Return NameOf(Dep3TextBoxName)
        End Function
        Public Shared Function Dep4CheckBoxName() As String
            Return NameOf(Dep4CheckBoxName)
        End Function
        Public Shared Function Dep4ComboBoxName() As String
            Return NameOf(Dep4ComboBoxName)
        End Function
        Public Shared Function Dep4TextBoxName() As String
            Return NameOf(Dep4TextBoxName)
        End Function
        Public Shared Function Dep5CheckBoxName() As String
            Return NameOf(Dep5CheckBoxName)
        End Function
        Public Shared Function Dep5ComboBoxName() As String
            Return NameOf(Dep5ComboBoxName)
        End Function
        Public Shared Function Dep5TextBoxName() As String
            Return NameOf(Dep5TextBoxName)
        End Function
        Public Shared Function Dep6CheckBoxName() As String
            Return NameOf(Dep6CheckBoxName)
        End Function
        Public Shared Function Dep6ComboBoxName() As String
            Return NameOf(Dep6ComboBoxName)
        End Function
        Public Shared Function Dep6TextBoxName() As String
            Return NameOf(Dep6TextBoxName)
        End Function
        Public Shared Function Dep7CheckBoxName() As String
            Return NameOf(Dep7CheckBoxName)
        End Function
        Public Shared Function Dep7ComboBoxName() As String
            Return NameOf(Dep7ComboBoxName)
        End Function
        Public Shared Function Dep7TextBoxName() As String
            Return NameOf(Dep7TextBoxName)
        End Function
        Public Shared Function Dep8CheckBoxName() As String
            Return NameOf(Dep8CheckBoxName)
        End Function
        Public Shared Function Dep8ComboBoxName() As String
            Return NameOf(Dep8ComboBoxName)
        End Function
        Public Shared Function Dep8TextBoxName() As String
            Return NameOf(Dep8TextBoxName)
        End Function
        Public Shared Function Dep9CheckBoxName() As String
            Return NameOf(Dep9CheckBoxName)
        End Function
        Public Shared Function Dep9ComboBoxName() As String
            Return NameOf(Dep9ComboBoxName)
        End Function
        Public Shared Function Dep9TextBoxName() As String
            Return NameOf(Dep9TextBoxName)
        End Function
        Public Shared Function DepCheckBoxText() As String
            Return NameOf(DepCheckBoxText)
        End Function
        Public Shared Function DepartmentAmountBoxName() As String
            Return NameOf(DepartmentAmountBoxName)
        End Function
        Public Shared Function DiscountAmountBox2Name() As String
            Return NameOf(DiscountAmountBox2Name)
        End Function
        Public Shared Function DiscountAmountBoxName() As String
            Return NameOf(DiscountAmountBoxName)
        End Function
        Public Shared Function EurBoxName() As String
            Return NameOf(EurBoxName)
        End Function
        Public Shared Function EurBoxText() As String
            Return NameOf(EurBoxText)
        End Function
        Public Shared Function FirstTabPageName() As String
            Return NameOf(FirstTabPageName)
        End Function
        Public Shared Function FirstTabPageText() As String
            Return NameOf(FirstTabPageText)
        End Function
        Public Shared Function FontFamilyName() As String
            Return NameOf(FontFamilyName)
        End Function
        Public Shared Function FormIconKey() As String
            Return NameOf(FormIconKey)
        End Function
        Public Shared Function FormName() As String
            Return NameOf(FormName)
        End Function
        Public Shared Function FormText() As String
            Return NameOf(FormText)
        End Function
        Public Shared Function GbpBoxName() As String
            Return NameOf(GbpBoxName)
        End Function
        Public Shared Function GbpBoxText() As String
            Return NameOf(GbpBoxText)
        End Function
        Public Shared Function IdNumberTextBoxName() As String
            Return NameOf(IdNumberTextBoxName)
        End Function
        Public Shared Function IdNumberTextBoxText() As String
            Return NameOf(IdNumberTextBoxText)
        End Function
        Public Shared Function InputBox1Name() As String
            Return NameOf(InputBox1Name)
        End Function
        Public Shared Function InputBox2Name() As String
            Return NameOf(InputBox2Name)
        End Function
        Public Shared Function InputBox7Name() As String
            Return NameOf(InputBox7Name)
        End Function
        Public Shared Function InputBox9Name() As String
            Return NameOf(InputBox9Name)
        End Function
        Public Shared Function Label10Name() As String
            Return NameOf(Label10Name)
        End Function
        Public Shared Function Label10Text() As String
            Return NameOf(Label10Text)
        End Function
        Public Shared Function Label11Name() As String
            Return NameOf(Label11Name)
        End Function
        Public Shared Function Label11Text() As String
            Return NameOf(Label11Text)
        End Function
        Public Shared Function Label12Name() As String
            Return NameOf(Label12Name)
        End Function
        Public Shared Function Label12Text() As String
            Return NameOf(Label12Text)
        End Function
        Public Shared Function Label13Name() As String
            Return NameOf(Label13Name)
        End Function
        Public Shared Function Label13Text() As String
            Return NameOf(Label13Text)
        End Function
        Public Shared Function Label14Name() As String
            Return NameOf(Label14Name)
        End Function
        Public Shared Function Label14Text() As String
            Return NameOf(Label14Text)
        End Function
        Public Shared Function Label16Name() As String
            Return NameOf(Label16Name)
        End Function
        Public Shared Function Label16Text() As String
            Return NameOf(Label16Text)
        End Function
        Public Shared Function Label18Name() As String
            Return NameOf(Label18Name)
        End Function
        Public Shared Function Label18Text() As String
            Return NameOf(Label18Text)
        End Function
        Public Shared Function Label19Name() As String
            Return NameOf(Label19Name)
        End Function
        Public Shared Function Label19Text() As String
            Return NameOf(Label19Text)
        End Function
        Public Shared Function Label20Name() As String
            Return NameOf(Label20Name)
        End Function
        Public Shared Function Label20Text() As String
            Return NameOf(Label20Text)
        End Function
        Public Shared Function Label23Name() As String
            Return NameOf(Label23Name)
        End Function
        Public Shared Function Label23Text() As String
            Return NameOf(Label23Text)
        End Function
        Public Shared Function Label24Name() As String
            Return NameOf(Label24Name)
        End Function
        Public Shared Function Label24Text() As String
            Return NameOf(Label24Text)
        End Function
        Public Shared Function Label25Name() As String
            Return NameOf(Label25Name)
        End Function
        Public Shared Function Label26Name() As String
            Return NameOf(Label26Name)
        End Function
        Public Shared Function Label26Text() As String
            Return NameOf(Label26Text)
        End Function
        Public Shared Function Label27Name() As String
            Return NameOf(Label27Name)
        End Function
        Public Shared Function Label27Text() As String
            Return NameOf(Label27Text)
        End Function
        Public Shared Function Label28Name() As String
            Return NameOf(Label28Name)
        End Function
        Public Shared Function Label28Text() As String
            Return NameOf(Label28Text)
        End Function
        Public Shared Function Label29Name() As String
            Return NameOf(Label29Name)
        End Function
        Public Shared Function Label29Text() As String
            Return NameOf(Label29Text)
        End Function
        Public Shared Function Label30Name() As String
            Return NameOf(Label30Name)
        End Function
        Public Shared Function Label30Text() As String
            Return NameOf(Label30Text)
        End Function
        Public Shared Function Label31Name() As String
            Return NameOf(Label31Name)
        End Function
        Public Shared Function Label31Text() As String
            Return NameOf(Label31Text)
        End Function
        Public Shared Function Label32Name() As String
            Return NameOf(Label32Name)
        End Function
        Public Shared Function Label32Text() As String
            Return NameOf(Label32Text)
        End Function
        Public Shared Function Label33Name() As String
            Return NameOf(Label33Name)
        End Function
        Public Shared Function Label33Text() As String
            Return NameOf(Label33Text)
        End Function
        Public Shared Function Label34Name() As String
            Return NameOf(Label34Name)
        End Function
        Public Shared Function Label34Text() As String
            Return NameOf(Label34Text)
        End Function
        Public Shared Function Label35Name() As String
            Return NameOf(Label35Name)
        End Function
        Public Shared Function Label35Text() As String
            Return NameOf(Label35Text)
        End Function
        Public Shared Function Label36Name() As String
            Return NameOf(Label36Name)
        End Function
        Public Shared Function Label36Text() As String
            Return NameOf(Label36Text)
        End Function
        Public Shared Function Label37Name() As String
            Return NameOf(Label37Name)
        End Function
        Public Shared Function Label37Text() As String
            Return NameOf(Label37Text)
        End Function
        Public Shared Function Label38Name() As String
            Return NameOf(Label38Name)
        End Function
        Public Shared Function Label38Text() As String
            Return NameOf(Label38Text)
        End Function
        Public Shared Function Label39Name() As String
            Return NameOf(Label39Name)
        End Function
        Public Shared Function Label39Text() As String
            Return NameOf(Label39Text)
        End Function
        Public Shared Function Label40Name() As String
            Return NameOf(Label40Name)
        End Function
        Public Shared Function Label40Text() As String
            Return NameOf(Label40Text)
        End Function
        Public Shared Function Label41Name() As String
            Return NameOf(Label41Name)
        End Function
        Public Shared Function Label41Text() As String
            Return NameOf(Label41Text)
        End Function
        Public Shared Function Label4Name() As String
            Return NameOf(Label4Name)
        End Function
        Public Shared Function Label4Text() As String
            Return NameOf(Label4Text)
        End Function
        Public Shared Function Label5Name() As String
            Return NameOf(Label5Name)
        End Function
        Public Shared Function Label5Text() As String
            Return NameOf(Label5Text)
        End Function
        Public Shared Function Label7Name() As String
            Return NameOf(Label7Name)
        End Function
        Public Shared Function Label7Text() As String
            Return NameOf(Label7Text)
        End Function
        Public Shared Function Label8Name() As String
            Return NameOf(Label8Name)
        End Function
        Public Shared Function Label8Text() As String
            Return NameOf(Label8Text)
        End Function
        Public Shared Function Label9Name() As String
            Return NameOf(Label9Name)
        End Function
        Public Shared Function Label9Text() As String
            Return NameOf(Label9Text)
        End Function
        Public Shared Function MainTabControlName() As String
            Return NameOf(MainTabControlName)
        End Function
        Public Shared Function MealCardPaymentComboBoxName() As String
            Return NameOf(MealCardPaymentComboBoxName)
        End Function
        Public Shared Function MersisTextBoxName() As String
            Return NameOf(MersisTextBoxName)
        End Function
        Public Shared Function Message1BoxName() As String
            Return NameOf(Message1BoxName)
        End Function
        Public Shared Function Message2BoxName() As String
            Return NameOf(Message2BoxName)
        End Function
        Public Shared Function Message3BoxName() As String
            Return NameOf(Message3BoxName)
        End Function
        Public Shared Function PaymentAmountBoxName() As String
            Return NameOf(PaymentAmountBoxName)
        End Function
        Public Shared Function PaymentComboBoxName() As String
            Return NameOf(PaymentComboBoxName)
        End Function
        Public Shared Function PaymentItem1() As String
            Return NameOf(PaymentItem1)
        End Function
        Public Shared Function PaymentItem2() As String
            Return NameOf(PaymentItem2)
        End Function
        Public Shared Function PaymentItem3() As String
            Return NameOf(PaymentItem3)
        End Function
        Public Shared Function PaymentItem5() As String
            Return NameOf(PaymentItem5)
        End Function
        Public Shared Function PaymentItem6() As String
            Return NameOf(PaymentItem6)
        End Function
        Public Shared Function PaymentItem7() As String
            Return NameOf(PaymentItem7)
        End Function
        Public Shared Function PaymentItem8() As String
            Return NameOf(PaymentItem8)
        End Function
        Public Shared Function PaymentItem9() As String
            Return NameOf(PaymentItem9)
        End Function
        Public Shared Function QueueNumberTextBoxName() As String
            Return NameOf(QueueNumberTextBoxName)
        End Function
        Public Shared Function ReceiptLimitTextBoxName() As String
            Return NameOf(ReceiptLimitTextBoxName)
        End Function
        Public Shared Function ReceiptLimitTextBoxText() As String
            Return NameOf(ReceiptLimitTextBoxText)
        End Function
        Public Shared Function RegistryNoTextBoxName() As String
            Return NameOf(RegistryNoTextBoxName)
        End Function
        Public Shared Function ReportButtonName() As String
            Return NameOf(ReportButtonName)
        End Function
        Public Shared Function ReportButtonText() As String
            Return NameOf(ReportButtonText)
        End Function
        Public Shared Function ReportTextBoxName() As String
            Return NameOf(ReportTextBoxName)
        End Function
        Public Shared Function ResultLabelName() As String
            Return NameOf(ResultLabelName)
        End Function
        Public Shared Function ResultLabelText() As String
            Return NameOf(ResultLabelText)
        End Function
        Public Shared Function SaveButtonName() As String
            Return NameOf(SaveButtonName)
        End Function
        Public Shared Function SaveButtonText() As String
            Return NameOf(SaveButtonText)
        End Function
        Public Shared Function SecondTabPageName() As String
            Return NameOf(SecondTabPageName)
        End Function
        Public Shared Function SecondTabPageText() As String
            Return NameOf(SecondTabPageText)
        End Function
        Public Shared Function SerialNumberTextBoxName() As String
            Return NameOf(SerialNumberTextBoxName)
        End Function
        Public Shared Function SerialNumberTextBoxText() As String
            Return NameOf(SerialNumberTextBoxText)
        End Function
        Public Shared Function TabPage3Name() As String
            Return NameOf(TabPage3Name)
        End Function
        Public Shared Function TabPage3Text() As String
            Return NameOf(TabPage3Text)
        End Function
        Public Shared Function TabPage4Name() As String
            Return NameOf(TabPage4Name)
        End Function
        Public Shared Function TabPage4Text() As String
            Return NameOf(TabPage4Text)
        End Function
        Public Shared Function TabPage6Name() As String
            Return NameOf(TabPage6Name)
        End Function
        Public Shared Function TabPage6Text() As String
            Return NameOf(TabPage6Text)
        End Function
        Public Shared Function TakistComboBoxName() As String
            Return NameOf(TakistComboBoxName)
        End Function
        Public Shared Function TakistItem10() As String
            Return NameOf(TakistItem10)
        End Function
        Public Shared Function TakistItem11() As String
            Return NameOf(TakistItem11)
        End Function
        Public Shared Function TakistItem12() As String
            Return NameOf(TakistItem12)
        End Function
        Public Shared Function TakistItem13() As String
            Return NameOf(TakistItem13)
        End Function
        Public Shared Function TakistItem6() As String
            Return NameOf(TakistItem6)
        End Function
        Public Shared Function TakistItem7() As String
            Return NameOf(TakistItem7)
        End Function
        Public Shared Function TakistItem8() As String
            Return NameOf(TakistItem8)
        End Function
        Public Shared Function TakistItem9() As String
            Return NameOf(TakistItem9)
        End Function
        Public Shared Function TaxNoTextBoxName() As String
            Return NameOf(TaxNoTextBoxName)
        End Function
        Public Shared Function TaxOfficeTextBoxName() As String
            Return NameOf(TaxOfficeTextBoxName)
        End Function
        Public Shared Function TextBox6Name() As String
            Return NameOf(TextBox6Name)
        End Function
        Public Shared Function TextBox8Name() As String
            Return NameOf(TextBox8Name)
        End Function
        Public Shared Function TitleTextBox1Name() As String
            Return NameOf(TitleTextBox1Name)
        End Function
        Public Shared Function TitleTextBox2Name() As String
            Return NameOf(TitleTextBox2Name)
        End Function
        Public Shared Function TitleTextBox3Name() As String
            Return NameOf(TitleTextBox3Name)
        End Function
        Public Shared Function TitleTextBox4Name() As String
            Return NameOf(TitleTextBox4Name)
        End Function
        Public Shared Function TitleTextBox5Name() As String
            Return NameOf(TitleTextBox5Name)
        End Function
        Public Shared Function UsdBoxName() As String
            Return NameOf(UsdBoxName)
        End Function
        Public Shared Function UsdBoxText() As String
            Return NameOf(UsdBoxText)
        End Function
        ''' <summary>
        ''' Only an identifier here: it returns the text "abs" and does no arithmetic. Inside this
        ''' class the name refers to this function.
        ''' </summary>
        Public Shared Function abs() As String
            Return NameOf(abs)
        End Function
        Public Shared Function aey() As String
            Return NameOf(aey)
        End Function
        Public Shared Function aez() As String
            Return NameOf(aez)
        End Function
        Public Shared Function afa() As String
            Return NameOf(afa)
        End Function
        Public Shared Function afb() As String
            Return NameOf(afb)
        End Function
        Public Shared Function afc() As String
            Return NameOf(afc)
        End Function
        Public Shared Function afd() As String
            Return NameOf(afd)
        End Function
        Public Shared Function afe() As String
            Return NameOf(afe)
        End Function
        Public Shared Function aff() As String
            Return NameOf(aff)
        End Function
        Public Shared Function afg() As String
            Return NameOf(afg)
        End Function
        Public Shared Function afh() As String
            Return NameOf(afh)
        End Function
        Public Shared Function afi() As String
            Return NameOf(afi)
        End Function
        Public Shared Function afj() As String
            Return NameOf(afj)
        End Function
        Public Shared Function afk() As String
            Return NameOf(afk)
        End Function
        Public Shared Function afl() As String
            Return NameOf(afl)
        End Function
        Public Shared Function afm() As String
            Return NameOf(afm)
        End Function
        Public Shared Function afn() As String
            Return NameOf(afn)
        End Function
        Public Shared Function afo() As String
            Return NameOf(afo)
        End Function
        Public Shared Function afp() As String
            Return NameOf(afp)
        End Function
        Public Shared Function afq() As String
            Return NameOf(afq)
        End Function
        Public Shared Function afr() As String
            Return NameOf(afr)
        End Function
        Public Shared Function afs() As String
            Return NameOf(afs)
        End Function
        Public Shared Function aft() As String
            Return NameOf(aft)
        End Function
        Public Shared Function afu() As String
            Return NameOf(afu)
        End Function
        Public Shared Function afv() As String
            Return NameOf(afv)
        End Function
        Public Shared Function afw() As String
            Return NameOf(afw)
        End Function
        Public Shared Function afx() As String
            Return NameOf(afx)
        End Function
        Public Shared Function afy() As String
            Return NameOf(afy)
        End Function
        Public Shared Function afz() As String
            Return NameOf(afz)
        End Function
        Public Shared Function aga() As String
            Return NameOf(aga)
        End Function
        Public Shared Function agb() As String
            Return NameOf(agb)
        End Function
        Public Shared Function agc() As String
            Return NameOf(agc)
        End Function
        Public Shared Function agd() As String
            Return NameOf(agd)
        End Function
        Public Shared Function age() As String
            Return NameOf(age)
        End Function
        Public Shared Function agf() As String
            Return NameOf(agf)
        End Function
        Public Shared Function agg() As String
            Return NameOf(agg)
        End Function
        Public Shared Function agh() As String
            Return NameOf(agh)
        End Function
        Public Shared Function agi() As String
            Return NameOf(agi)
        End Function
        Public Shared Function agj() As String
            Return NameOf(agj)
        End Function
        Public Shared Function agk() As String
            Return NameOf(agk)
        End Function
        Public Shared Function agl() As String
            Return NameOf(agl)
        End Function
        Public Shared Function agm() As String
            Return NameOf(agm)
        End Function
        Public Shared Function agn() As String
            Return NameOf(agn)
        End Function
        Public Shared Function ago() As String
            Return NameOf(ago)
        End Function
        Public Shared Function agp() As String
            Return NameOf(agp)
        End Function
        Public Shared Function agq() As String
            Return NameOf(agq)
        End Function
        Public Shared Function jl() As String
            Return NameOf(jl)
        End Function
        Public Shared Function ju() As String
            Return NameOf(ju)
        End Function
        Public Shared Function ki() As String
            Return NameOf(ki)
        End Function
        Public Shared Function km() As String
            Return NameOf(km)
        End Function
        Public Shared Function ky() As String
            Return NameOf(ky)
        End Function
        Public Shared Function kz() As String
            Return NameOf(kz)
        End Function
        Public Shared Function la() As String
            Return NameOf(la)
        End Function
        Public Shared Function lb() As String
            Return NameOf(lb)
        End Function
        Public Shared Function lc() As String
            Return NameOf(lc)
        End Function
        Public Shared Function ld() As String
            Return NameOf(ld)
        End Function
        Public Shared Function le() As String
            Return NameOf(le)
        End Function
        Public Shared Function lf() As String
            Return NameOf(lf)
        End Function
        Public Shared Function vc() As String
            Return NameOf(vc)
        End Function
        Public Shared Function vd() As String
            Return NameOf(vd)
        End Function
        Public Shared Function ve() As String
            Return NameOf(ve)
        End Function
        Public Shared Function vf() As String
            Return NameOf(vf)
        End Function
        Public Shared Function vg() As String
            Return NameOf(vg)
        End Function
        Public Shared Function vh() As String
            Return NameOf(vh)
        End Function
        Public Shared Function vi() As String
            Return NameOf(vi)
        End Function
        Public Shared Function vj() As String
            Return NameOf(vj)
        End Function
        Public Shared Function vk() As String
            Return NameOf(vk)
        End Function
        Public Shared Function vl() As String
            Return NameOf(vl)
        End Function
        Public Shared Function vm() As String
            Return NameOf(vm)
        End Function
        Public Shared Function vn() As String
            Return NameOf(vn)
        End Function
        Public Shared Function vo() As String
            Return NameOf(vo)
        End Function
        Public Shared Function vp() As String
            Return NameOf(vp)
        End Function
        Public Shared Function vq() As String
            Return NameOf(vq)
        End Function
        Public Shared Function vr() As String
            Return NameOf(vr)
        End Function
        Public Shared Function vs() As String
            Return NameOf(vs)
        End Function
        Public Shared Function vt() As String
            Return NameOf(vt)
        End Function
        Public Shared Function vu() As String
            Return NameOf(vu)
        End Function
        Public Shared Function vv() As String
            Return NameOf(vv)
        End Function
        Public Shared Function vw() As String
            Return NameOf(vw)
        End Function
        Public Shared Function vx() As String
            Return NameOf(vx)
        End Function
        Public Shared Function vy() As String
            Return NameOf(vy)
        End Function
        Public Shared Function vz() As String
            Return NameOf(vz)
        End Function
        Public Shared Function wa() As String
            Return NameOf(wa)
        End Function
        Public Shared Function wb() As String
            Return NameOf(wb)
        End Function
        Public Shared Function wc() As String
            Return NameOf(wc)
        End Function
        Public Shared Function wd() As String
            Return NameOf(wd)
        End Function
        Public Shared Function we() As String
            Return NameOf(we)
        End Function
        Public Shared Function wf() As String
            Return NameOf(wf)
        End Function
        Public Shared Function wg() As String
            Return NameOf(wg)
        End Function
        Public Shared Function wh() As String
            Return NameOf(wh)
        End Function
        Public Shared Function wi() As String
            Return NameOf(wi)
        End Function
        Public Shared Function wj() As String
            Return NameOf(wj)
        End Function
        Public Shared Function wk() As String
            Return NameOf(wk)
        End Function
        Public Shared Function wl() As String
            Return NameOf(wl)
        End Function
        Public Shared Function wm() As String
            Return NameOf(wm)
        End Function
        Public Shared Function wn() As String
            Return NameOf(wn)
        End Function
        Public Shared Function wo() As String
            Return NameOf(wo)
        End Function
        Public Shared Function wp() As String
            Return NameOf(wp)
        End Function
        Public Shared Function wq() As String
            Return NameOf(wq)
        End Function
        Public Shared Function wr() As String
            Return NameOf(wr)
        End Function
        Public Shared Function ws() As String
            Return NameOf(ws)
        End Function
        Public Shared Function wt() As String
            Return NameOf(wt)
        End Function
        Public Shared Function wu() As String
            Return NameOf(wu)
        End Function
        Public Shared Function wv() As String
            Return NameOf(wv)
        End Function
        Public Shared Function ww() As String
            Return NameOf(ww)
        End Function
        Public Shared Function wx() As String
            Return NameOf(wx)
        End Function
        Public Shared Function wy() As String
            Return NameOf(wy)
        End Function
        Public Shared Function wz() As String
            Return NameOf(wz)
        End Function
        Public Shared Function xa() As String
            Return NameOf(xa)
        End Function
        Public Shared Function xb() As String
            Return NameOf(xb)
        End Function
        Public Shared Function xc() As String
            Return NameOf(xc)
        End Function
        Public Shared Function xd() As String
            Return NameOf(xd)
        End Function
        Public Shared Function xe() As String
            Return NameOf(xe)
        End Function
        Public Shared Function xf() As String
            Return NameOf(xf)
        End Function
        Public Shared Function xg() As String
            Return NameOf(xg)
        End Function
        Public Shared Function xh() As String
            Return NameOf(xh)
        End Function
        Public Shared Function xi() As String
            Return NameOf(xi)
        End Function
        Public Shared Function xj() As String
            Return NameOf(xj)
        End Function
        Public Shared Function xk() As String
            Return NameOf(xk)
        End Function
        Public Shared Function xl() As String
            Return NameOf(xl)
        End Function
        Public Shared Function xm() As String
            Return NameOf(xm)
        End Function
        ''' <summary>
        ''' Used as a starting value in two places: DecodeTurkish builds its result on it, and
        ''' ListenForRequests seeds sonmesaj with it. Tracing DecodeTurkish on {&amp;H41, &amp;H00}
        ''' therefore gives "xn" followed by "A", that is "xnA".
        ''' </summary>
        Public Shared Function xn() As String
            Return NameOf(xn)
        End Function
        Public Shared Function xo() As String
            Return NameOf(xo)
        End Function
        Public Shared Function xp() As String
            Return NameOf(xp)
        End Function
        Public Shared Function xq() As String
            Return NameOf(xq)
        End Function
        Public Shared Function xr() As String
            Return NameOf(xr)
        End Function
        Public Shared Function xs() As String
            Return NameOf(xs)
        End Function
        Public Shared Function xt() As String
            Return NameOf(xt)
        End Function
        Public Shared Function xu() As String
            Return NameOf(xu)
        End Function
        Public Shared Function xv() As String
            Return NameOf(xv)
        End Function
        Public Shared Function xw() As String
            Return NameOf(xw)
        End Function
        Public Shared Function xx() As String
            Return NameOf(xx)
        End Function
        Public Shared Function xy() As String
            Return NameOf(xy)
        End Function
        Public Shared Function xz() As String
            Return NameOf(xz)
        End Function
        Public Shared Function ya() As String
            Return NameOf(ya)
        End Function
        Public Shared Function yb() As String
            Return NameOf(yb)
        End Function
        Public Shared Function yc() As String
            Return NameOf(yc)
        End Function
        Public Shared Function yd() As String
            Return NameOf(yd)
        End Function
        Public Shared Function ye() As String
            Return NameOf(ye)
        End Function
        Public Shared Function yf() As String
            Return NameOf(yf)
        End Function
        Public Shared Function yg() As String
            Return NameOf(yg)
        End Function
        Public Shared Function yh() As String
            Return NameOf(yh)
        End Function
        Public Shared Function yi() As String
            Return NameOf(yi)
        End Function
        Public Shared Function yj() As String
            Return NameOf(yj)
        End Function
        Public Shared Function yk() As String
            Return NameOf(yk)
        End Function
        Public Shared Function yl() As String
            Return NameOf(yl)
        End Function
        Public Shared Function ym() As String
            Return NameOf(ym)
        End Function
        Public Shared Function yn() As String
            Return NameOf(yn)
        End Function
        Public Shared Function yo() As String
            Return NameOf(yo)
        End Function
        Public Shared Function yp() As String
            Return NameOf(yp)
        End Function
        Public Shared Function yq() As String
            Return NameOf(yq)
        End Function
        Public Shared Function yr() As String
            Return NameOf(yr)
        End Function
        Public Shared Function ys() As String
            Return NameOf(ys)
        End Function
        Public Shared Function yt() As String
            Return NameOf(yt)
        End Function
        ''' <summary>
        ''' DecodeSegment passes this result to Encoding.GetEncoding as an encoding name. The text
        ''' returned here decides which code page decodes the bytes given to that method.
        ''' </summary>
        Public Shared Function yu() As String
            Return NameOf(yu)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HD0, the byte EncodeTurkish writes for
        ''' ChrW(286). The members yv through zj map one to one onto the fifteen special bytes, in
        ''' the same order as EncodeTurkish's Case list.
        ''' </summary>
        Public Shared Function yv() As String
            Return NameOf(yv)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HDC, which EncodeTurkish writes for ChrW(220).
        ''' </summary>
        Public Shared Function yw() As String
            Return NameOf(yw)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HDE, which EncodeTurkish writes for ChrW(350).
        ''' </summary>
        Public Shared Function yx() As String
            Return NameOf(yx)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HDD, which EncodeTurkish writes for ChrW(304).
        ''' </summary>
        Public Shared Function yy() As String
            Return NameOf(yy)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HD6, which EncodeTurkish writes for ChrW(214).
        ''' </summary>
        Public Shared Function yz() As String
            Return NameOf(yz)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HC7, which EncodeTurkish writes for ChrW(199).
        ''' </summary>
        Public Shared Function za() As String
            Return NameOf(za)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;H49, which EncodeTurkish writes for ChrW(73).
        ''' With the current return values, {&amp;H49, &amp;H00} decodes to "xnzb".
        ''' </summary>
        Public Shared Function zb() As String
            Return NameOf(zb)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HF0, which EncodeTurkish writes for ChrW(287).
        ''' </summary>
        Public Shared Function zc() As String
            Return NameOf(zc)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HFC, which EncodeTurkish writes for ChrW(252).
        ''' </summary>
        Public Shared Function zd() As String
            Return NameOf(zd)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HFE, which EncodeTurkish writes for ChrW(351).
        ''' </summary>
        Public Shared Function ze() As String
            Return NameOf(ze)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;H69, which EncodeTurkish writes for ChrW(105).
        ''' </summary>
        Public Shared Function zf() As String
            Return NameOf(zf)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HF6, which EncodeTurkish writes for ChrW(246).
        ''' </summary>
        Public Shared Function zg() As String
            Return NameOf(zg)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HE7, which EncodeTurkish writes for ChrW(231).
        ''' </summary>
        Public Shared Function zh() As String
            Return NameOf(zh)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;HFD, which EncodeTurkish writes for ChrW(305).
        ''' </summary>
        Public Shared Function zi() As String
            Return NameOf(zi)
        End Function
        ''' <summary>
        ''' DecodeTurkish appends this for byte &amp;H80, which EncodeTurkish writes for
        ''' ChrW(&amp;H20AC). This is the last of the fifteen special bytes.
        ''' </summary>
        Public Shared Function zj() As String
            Return NameOf(zj)
        End Function
        Public Shared Function zp() As String
            Return NameOf(zp)
        End Function
        Public Shared Function zq() As String
            Return NameOf(zq)
        End Function
        Public Shared Function zr() As String
            Return NameOf(zr)
        End Function
        Public Shared Function zs() As String
            Return NameOf(zs)
        End Function
        ''' <summary>
        ''' Prefix of the log line that ListenForRequests writes after each received chunk, followed
        ''' by all request text gathered so far.
        ''' </summary>
        Public Shared Function zt() As String
            Return NameOf(zt)
        End Function
        ''' <summary>
        ''' The request terminator. ListenForRequests keeps reading until the joined text contains
        ''' this string, so with the current value a request ends once "zu" appears anywhere in it.
        ''' </summary>
        Public Shared Function zu() As String
            Return NameOf(zu)
        End Function
        ''' <summary>
        ''' Prefix of the log line that holds the reply text before it is sent back to the client.
        ''' </summary>
        Public Shared Function zv() As String
            Return NameOf(zv)
        End Function
        ''' <summary>
        ''' Prefix of the log line written with ex.Message when anything in one accept cycle throws.
        ''' </summary>
        Public Shared Function zw() As String
            Return NameOf(zw)
        End Function
    End Class
End Namespace
