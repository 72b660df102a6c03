Namespace My.Resources

    ''' <summary>
    ''' The project's resources (My Project/Resources.resx): font is the font family the sales
    ''' screen's controls use.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Pos.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property font() As String
            Get
                Return ResourceManager.GetString("font")
            End Get
        End Property
    End Module
End Namespace
