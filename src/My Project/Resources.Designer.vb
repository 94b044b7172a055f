Namespace My.Resources

    ''' <summary>
    ''' The program's pictures and icon, read from Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("RalleVan.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Gears8() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Gears8"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Convert_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Convert_green"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Convert_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Convert_white"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DITA_OT_Button() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DITA_OT_Button"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DITA_xsm() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("DITA_xsm"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Funnels_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Funnels_green"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Funnels_white() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Funnels_white"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GoButtonBG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GoButtonBG"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GoButtonBG_Hover() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GoButtonBG_Hover"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InfoBG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("InfoBG"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_Close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_Close"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_Close_Hover() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_Close_Hover"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_Minimize() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_Minimize"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_Minimize_Hover() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("btn_Minimize_Hover"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property coffee() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("coffee"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ditaval_64() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ditaval_64"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gears_16x16_8() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gears_16x16_8"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gears_big() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gears_big"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property green_grids() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("green_grids"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_settings_graybgc() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icon_settings_graybgc"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property question() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("question"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tips() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("tips"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property update1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("update1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wait() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wait"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
