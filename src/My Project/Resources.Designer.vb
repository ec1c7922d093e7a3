'------------------------------------------------------------------------------
' Strongly typed access to the icons in Resources.resx (each a blank placeholder image).
'------------------------------------------------------------------------------
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("搞机工具箱.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property add_16dp_5F6368() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_16dp_5F6368"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property android() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("android"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cellphone_screenshot() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cellphone_screenshot"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property checkbox_blank_circle_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("checkbox_blank_circle_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clipboard_text_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clipboard_text_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cog() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cog"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property crop_square() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("crop_square"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property database_lock_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("database_lock_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eraser() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eraser"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eye_off_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eye_off_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property eye_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("eye_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flash() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flash"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_arrow_right_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_arrow_right_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gesture_tap_button() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gesture_tap_button"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property inbox_arrow_down() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("inbox_arrow_down"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property information_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("information_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property keyboard_variant() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("keyboard_variant"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lock_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lock_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property open_in_new() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("open_in_new"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property package_variant() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("package_variant"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property play() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("play"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property power() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("power"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property remove_16dp_5F6368() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("remove_16dp_5F6368"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property restore() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("restore"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property script_text_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("script_text_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stop_circle_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stop_circle_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property swap_horizontal() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("swap_horizontal"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property swap_vertical() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("swap_vertical"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property trash_can_outline() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("trash_can_outline"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property triangle_outline2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("triangle_outline2"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property usb() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("usb"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volume_minus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("volume_minus"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volume_off() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("volume_off"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property volume_plus() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("volume_plus"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property web() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("web"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property wifi_strength_3_alert() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("wifi_strength_3_alert"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
