Namespace My.Resources

    'Strongly-typed access to the project's resources (Resources.resx).
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Coders_Digi_Book.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property winvista_ico_shell32_dll_003() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("winvista_ico_shell32_dll_003"), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
