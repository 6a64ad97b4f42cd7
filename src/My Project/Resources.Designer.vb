Namespace My.Resources

    ''' <summary>Strongly typed access to the images in My Project/Resources.resx.</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager
        Private resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("HX_VALMELOR_ERP_SYS.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property AdministrativeTools1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("AdministrativeTools1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BADD02() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BADD02", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Book() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Book", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Edit_Text() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Edit_Text", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GarbageEmpty() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GarbageEmpty", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HXLOGO01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HXLOGO01", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IMG_7137() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("IMG_7137", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property J2LOG01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("J2LOG01", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property JCSLOG01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("JCSLOG01", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L180() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L180", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property L90() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("L90", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Money2() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Money2", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property New_Folder() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("New_Folder", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PGSLOGO01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PGSLOGO01", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Payment() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Payment", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Personnel1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Personnel1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PortableComputer() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PortableComputer", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R180() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R180", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property R90() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("R90", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Report() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Report", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SAVER() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SAVER", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sendnow() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sendnow", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Shipping5() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Shipping5", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Sys_Command() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Sys_Command", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ZOOM01() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ZOOM01", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _123() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_123", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1980X1010() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1980X1010", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1_122() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1_122", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1_123() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1_123", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1_124() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1_124", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1_125() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1_125", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property basket_back() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("basket_back", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property box_64x64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("box_64x64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property business_64x64() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("business_64x64", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property calc1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("calc1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_accept() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_accept", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image1", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property list_accept() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("list_accept", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property moving_and_packing_icon_set_03_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("moving_and_packing_icon_set_03_blue", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property moving_and_packing_icon_set_03_brown() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("moving_and_packing_icon_set_03_brown", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pen() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pen", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property print() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("print", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property reports() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("reports", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 下載() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("下載", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
