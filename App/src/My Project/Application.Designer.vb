Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' App.exe opens the TCP command service's window.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DateCalculators.MainForm
        End Sub
    End Class
End Namespace
