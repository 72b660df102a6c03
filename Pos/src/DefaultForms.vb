''' <summary>
''' The forms Pos2.Main can open, one each: SalesScreen() the sales screen, Gmp3TestScreen() the GMP3
''' test screen of NorveTro, OperatorConsole() the operator console of App. Each is made on first use
''' and kept (made again only after it was closed), as My.Forms does for default instances.
''' </summary>
Module DefaultForms
    Private m_SalesScreen As SalesForm
    Private m_Gmp3TestScreen As NorveTro.Frm_Gmp3Test
    Private m_OperatorConsole As App.Currency.MainForm

    Function SalesScreen() As SalesForm
        If m_SalesScreen Is Nothing OrElse m_SalesScreen.IsDisposed Then m_SalesScreen = New SalesForm
        Return m_SalesScreen
    End Function

    Function Gmp3TestScreen() As NorveTro.Frm_Gmp3Test
        If m_Gmp3TestScreen Is Nothing OrElse m_Gmp3TestScreen.IsDisposed Then m_Gmp3TestScreen = New NorveTro.Frm_Gmp3Test
        Return m_Gmp3TestScreen
    End Function

    Function OperatorConsole() As App.Currency.MainForm
        If m_OperatorConsole Is Nothing OrElse m_OperatorConsole.IsDisposed Then m_OperatorConsole = New App.Currency.MainForm
        Return m_OperatorConsole
    End Function
End Module
