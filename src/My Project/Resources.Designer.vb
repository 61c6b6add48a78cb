Namespace My.Resources

    ''' <summary>
    ''' The strings of My Project/Resources.resx.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("functional_image.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The program's name and version, used as the windows' title.
        ''' </summary>
        Friend ReadOnly Property version() As String
            Get
                Return ResourceManager.GetString("version")
            End Get
        End Property
    End Module
End Namespace
