Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource module for looking up the program's strings and images.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this module.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("XML_Builder.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property carcol_3() As String
            Get
                Return ResourceManager.GetString("carcol_3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property carcol_vc() As String
            Get
                Return ResourceManager.GetString("carcol_vc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property carcol_sa() As String
            Get
                Return ResourceManager.GetString("carcol_sa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property carcol_iv() As String
            Get
                Return ResourceManager.GetString("carcol_iv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property carcol_v() As String
            Get
                Return ResourceManager.GetString("carcol_v", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Empty_Car() As String
            Get
                Return ResourceManager.GetString("Empty_Car", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Empty_Bike() As String
            Get
                Return ResourceManager.GetString("Empty_Bike", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property car_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("car_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bike_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bike_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property boat_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("boat_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property heli_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("heli_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property plane_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("plane_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property new_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("new_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property open_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("open_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property save_as_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("save_as_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property webpage_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("webpage_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property about_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("about_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property writefile_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("writefile_icon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Car_Selected() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Car_Selected", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Bike_Selected() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Bike_Selected", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Boat_Selected() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Boat_Selected", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Heli_Selected() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Heli_Selected", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Plane_Selected() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Plane_Selected", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VC() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VC", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SA() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SA", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property V() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("V", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VCdis() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("VCdis", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SAdis() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SAdis", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Vdis() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Vdis", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property No_Colour22x22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("No_Colour22x22", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_alloy() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_alloy", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_classic() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_classic", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_lighttruck() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_lighttruck", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_lightvan() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_lightvan", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_offroad() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_offroad", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_rim() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_rim", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_saloon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_saloon", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_smallcar() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_smallcar", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_sport() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_sport", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Wheel_truck() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Wheel_truck", resourceCulture), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
