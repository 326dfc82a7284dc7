Namespace My.Resources

    ''' <summary>
    ''' Images of the menus and buttons, read from Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("zalrelio.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property AcceptTask() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AcceptTask"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reg_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reg_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bkpon_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bkpon_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usb_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("usb_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sair_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sair_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property config_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("config_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property agenda() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("agenda"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clear() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clear"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property online() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("online"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property contratos_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("contratos_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property up_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("up_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sobre16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sobre16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property backup() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("backup"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property server() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("server"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property open() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("open"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property find_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("find_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exec_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("exec_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_x_16_h() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_x_16_h"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
