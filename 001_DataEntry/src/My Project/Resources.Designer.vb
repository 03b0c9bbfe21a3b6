Namespace My.Resources

    '''<summary>
    '''  The program's images (Resources.resx), each a blank placeholder.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DataEntry.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property add_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Blank() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Blank", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calendar_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calendar_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cancel_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cancel_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_b_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_b_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete_241() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete_241", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property diskette_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("diskette_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property down_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("down_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Export_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Export_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Export_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Export_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property files_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("files_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property files_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("files_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property First_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("First_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gear_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_241() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_241", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Import_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Import_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Last_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Last_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LORDELIO_61() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("LORDELIO_61", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Next_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Next_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Prev_16() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Prev_16", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property up_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("up_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Welcome1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Welcome1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
