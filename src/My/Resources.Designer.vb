Namespace My.Resources

    '''<summary>
    '''  The project's own resources (My\Resources.resx), read through a ResourceManager.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("MadAppLauncher.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>The empty text of a favourite that holds nothing.</summary>
        Friend ReadOnly Property String1() As String
            Get
                Return ResourceManager.GetString("String1")
            End Get
        End Property

        '''<summary>The notice that dlgLicense shows.</summary>
        Friend ReadOnly Property license() As String
            Get
                Return ResourceManager.GetString("license")
            End Get
        End Property
    End Module
End Namespace
