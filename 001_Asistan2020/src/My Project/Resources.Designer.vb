Namespace My.Resources

    ''' <summary>The program's resources (My Project\Resources.resx).</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Asistan2020.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>The window icon of the VIP list (Form12).</summary>
        Friend ReadOnly Property VipList() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("VipList"), System.Drawing.Icon)
            End Get
        End Property
    End Module

End Namespace
