' My.Resources: the images that the ValriLio forms read (blank placeholders in Resources.resx).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("ValriLio.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property CSV0001() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CSV0001", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GovtExcel() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GovtExcel", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Hardware_Printer_Green_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hardware_Printer_Green_icon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SAVE_1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SAVE_1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SLIP1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SLIP1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VALRILIO_LOGO_SMALL() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VALRILIO_LOGO_SMALL", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _001_45() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("001_45", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _erase() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("erase", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property application_view_list_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_view_list_icon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property json() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("json", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property jsonicon1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("jsonicon1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property label() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("label", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property logo_json() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("logo_json", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property v_03_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("v_03_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property webicon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("webicon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property window_list_icon() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("window_list_icon", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
