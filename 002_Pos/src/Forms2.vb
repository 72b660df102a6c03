''' <summary>
''' The forms Pos2.Main can open, one each: af() the sales screen, ag() the GMP3 test screen of
''' NorveTro, ae() the operator console of App. Each is made on first use and kept (made again only
''' after it was closed), as My.Forms does for default instances.
''' </summary>
Module Forms2
    Private m_af As SalesForm
    Private m_ag As NorveTro.Frm_Gmp3Test
    Private m_ae As App.Currency.MainForm

    Function af() As SalesForm
        If m_af Is Nothing OrElse m_af.IsDisposed Then m_af = New SalesForm
        Return m_af
    End Function

    Function ag() As NorveTro.Frm_Gmp3Test
        If m_ag Is Nothing OrElse m_ag.IsDisposed Then m_ag = New NorveTro.Frm_Gmp3Test
        Return m_ag
    End Function

    Function ae() As App.Currency.MainForm
        If m_ae Is Nothing OrElse m_ae.IsDisposed Then m_ae = New App.Currency.MainForm
        Return m_ae
    End Function
End Module
