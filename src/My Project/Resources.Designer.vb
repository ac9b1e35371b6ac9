Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up the images of Resources.resx.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Scom.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property FAT_Power() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FAT_Power"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GREEN_LED() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GREEN_LED"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Logo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property minus1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("minus1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Picture11() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Picture11"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property plus1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("plus1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RED_LED() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("RED_LED"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ScrollHighlite() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ScrollHighlite"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
