'  My.Resources: typed access to the entries of My Project/Resources.resx.

Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("calviNo.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property chkBlack() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkBlack"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkBlackM() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkBlackM"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkBlackMini00() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkBlackMini00"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkBlackMini01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkBlackMini01"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkN() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkN"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkNmini() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkNmini"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkRadio00() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkRadio00"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkRadio01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkRadio01"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkRed0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkRed0"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkRed1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkRed1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkW() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkW"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkW01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkW01"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkW02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkW02"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkW03() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkW03"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chkW_N() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chkW_N"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPS0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPS0"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPS1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPS1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPS2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPS2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPS3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPS3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPS4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPS4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPS5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPS5"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPSgray0() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPSgray0"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPSgray1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPSgray1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPSgray2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPSgray2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPSgray3() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPSgray3"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPSgray4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPSgray4"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FPSgray5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FPSgray5"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mmse_Lang() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mmse_Lang"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mmse_LangRed() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mmse_LangRed"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property P01() As String
            Get
                Return ResourceManager.GetString("P01")
            End Get
        End Property

        Friend ReadOnly Property pentagon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pentagon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rdchkRed() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rdchkRed"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rdchkRed1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rdchkRed1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
