Namespace My.Resources

    'Reads the strings of My Project/Resources.resx, embedded as kiss_ftp2.Resources.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("kiss_ftp2.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        'The FTP commands and responses page that Button9 opens.
        Friend ReadOnly Property pagehtm() As String
            Get
                Return ResourceManager.GetString("pagehtm")
            End Get
        End Property

    End Module

End Namespace
