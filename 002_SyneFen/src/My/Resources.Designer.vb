' Strongly typed access to My\Resources.resx (manifest SyneFen.Resources): only the items the code uses.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("SyneFen.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo

        ' FrmPrincipale.OrientationsMenusLogo.vb:522
        Friend ReadOnly Property Logo_Ginger() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo_Ginger", Culture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        ' frmLicenseInfo.Designer.vb:99
        Friend ReadOnly Property logo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo", Culture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
