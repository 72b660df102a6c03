Namespace My
    ''' <summary>
    ''' The program starts on Frm_Test, the developer test form for every OKC command.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.NorveTro.Frm_Test
        End Sub
    End Class
End Namespace
