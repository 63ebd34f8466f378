Namespace My.Resources
    'Typed access to the images of My Project\Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("PSD_Lite.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Spkr_sub() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Spkr_sub"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Spkr_2_way() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Spkr_2_way"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Spkr_3_way_alt() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Spkr_3_way_alt"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Woofer_xover1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Woofer_xover1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Plate_amp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Plate_amp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PR_box() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PR_box"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_up"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D2P() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D2P"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D2S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D2S"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D3P() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D3P"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D3S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D3S"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property D4S_P() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("D4S_P"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C2_P() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C2_P"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property C2_S() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("C2_S"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sealed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sealed"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vented() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vented"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LT"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MFBP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("MFBP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Up_fast() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Up_fast"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Up_slow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Up_slow"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Down_fast() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Down_fast"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Down_slow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Down_slow"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
