Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ZENLEVIK.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Logo_neu() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Logo_neu"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property UE_Logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UE_Logo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property UE_Logo_kl1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("UE_Logo_kl1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property explorer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("explorer"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pdf_icon_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pdf_icon_1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PRESDNTN() As Byte()
            Get
                Return CType(ResourceManager.GetObject("PRESDNTN"), Byte())
            End Get
        End Property
    End Module
End Namespace
