''' <summary>
''' The one command path and the state that the forms, the drivers and the TCP service share. A
''' command is text of the form "name(a,b,...)": its name is an OKC member, called on yazarkasa.
''' </summary>
Public Module Mitatec
    Public Structure DepartmanBilgisi
        Dim kdvid As Integer
        Dim kdvorani As Double
        Dim isim As String
        Dim limit As Double
        Dim yemek As String
    End Structure
    Public Structure DovizBilgisi
        Dim kod As String
        Dim sembol As String
        Dim isim As String
        Dim kur As String
        Dim numberOfCentDigit As String
    End Structure
    Public Structure IndirimBilgisi
        Dim tip As Integer
        Dim tutar As Double
    End Structure

    Public yazarkasa As OKC
    Public sonuc As String = ""
    Public anlikdoviz As String = "949"
    Public deps() As DepartmanBilgisi
    Public kurs() As DovizBilgisi
    Public indirim As IndirimBilgisi
    Public yoneticisifre As String = ""
    Public okcbaglanti_tip As String = ""
    Public okcbaglanti_adres As String = ""
    Public okcbaglanti_serino As String = ""
    Public sepetsatis As String = "False"
    Public cihazbaglistr As String = ""
    Public zno As String = ""
    Public fisno As String = ""

    Private ReadOnly logkilidi As New Object

    ''' <summary>
    ''' Runs one command on yazarkasa and returns the driver's reply. Missing arguments are
    ''' given as "", extra ones are dropped; arguments are split on "," with no quoting.
    ''' </summary>
    Public Function __KodCalistir(kod As String) As String
        Dim ac As Integer = kod.IndexOf("("c)
        Dim ad As String = If(ac < 0, kod, kod.Substring(0, ac)).Trim()
        Dim metot = GetType(OKC).GetMethod(ad, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
        If metot Is Nothing Then Return "Komut bulunamadı: " & ad

        Dim degerler As String() = {}
        If ac >= 0 Then
            Dim kapa As Integer = kod.LastIndexOf(")"c)
            degerler = If(kapa > ac, kod.Substring(ac + 1, kapa - ac - 1), kod.Substring(ac + 1)).Split(","c)
        End If
        Dim argumanlar(metot.GetParameters().Length - 1) As Object
        For n = 0 To argumanlar.Length - 1
            argumanlar(n) = If(n < degerler.Length, degerler(n), "")
        Next

        If ad = "yazarkasabagla" Then
            okcbaglanti_tip = argumanlar(0)
            okcbaglanti_adres = argumanlar(1)
            okcbaglanti_serino = argumanlar(2)
            sepetsatis = CStr(argumanlar(3) = "True" OrElse Val(argumanlar(3)) <> 0)
            yoneticisifre = argumanlar(4)
        End If

        Try
            Return metot.Invoke(yazarkasa, argumanlar)
        Catch ex As Reflection.TargetInvocationException
            Return ex.InnerException.Message
        Catch ex As Reflection.TargetException
            Return "Yazarkasa sürücüsü yok: " & ad
        End Try
    End Function

    ''' <summary>
    ''' Shows the line in the result label of each open form that has one (from any thread) and
    ''' appends it to the day's log file.
    ''' </summary>
    Public Sub logla(mesaj As String)
        Dim anaform As Form = If(Application.OpenForms.Count > 0, Application.OpenForms(0), Nothing)
        If anaform IsNot Nothing AndAlso anaform.InvokeRequired Then
            anaform.BeginInvoke(New MethodInvoker(Sub() etiketleregoster(mesaj)))
        Else
            etiketleregoster(mesaj)
        End If
        SyncLock logkilidi
            IO.File.AppendAllText("mitatec_" & Now.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & ".log", Now.ToString("HH:mm:ss ") & mesaj & Environment.NewLine)
        End SyncLock
    End Sub

    Private Sub etiketleregoster(mesaj As String)
        For Each form As Form In Application.OpenForms
            For Each etiket In form.Controls.Find("lbl_sonuc", True)
                etiket.Text = mesaj
            Next
        Next
    End Sub
End Module
