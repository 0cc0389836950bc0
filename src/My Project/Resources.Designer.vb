Namespace My.Resources

    ' The images of the form and the tray menu, from Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("BeberAgua.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Background() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Background"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Maca() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Maca"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module

End Namespace
