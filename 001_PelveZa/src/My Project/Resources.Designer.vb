' Hand-written strongly typed access to My Project/Resources.resx (the images are blank placeholders).
Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("PelveZa.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = Value
            End Set
        End Property

        Friend ReadOnly Property icons8_windows_tray_512() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icons8_windows_tray_512", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icons8_logout_512() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icons8_logout_512", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property download512() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("download512", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icons8_settings_512() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("icons8_settings_512", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _4() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("4", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ksef_20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ksef_20", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property euro_20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("euro_20", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cash_20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cash_20", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bank_20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bank_20", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chat_20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chat_20", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property download_20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("download_20", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property truck_20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("truck_20", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_20", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property company_20() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("company_20", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property outgoing20b() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("outgoing20b", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property incoming20b() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("incoming20b", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
