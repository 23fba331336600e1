Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '<summary>
        '  Returns the cached ResourceManager instance used by this class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RconMaxMW.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '<summary>
        '  Overrides the current thread's CurrentUICulture property for all
        '  resource lookups using this strongly typed resource class.
        '</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property alphanetworkssmall() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("alphanetworkssmall", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property background() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("background", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property donate() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("donate", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property internetconnection() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("internetconnection", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property KandoBanner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KandoBanner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property landisconnect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("landisconnect", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_backlot() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_backlot", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_bloc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_bloc", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_bog() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_bog", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_cargoship() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_cargoship", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_citystreets() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_citystreets", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_convoy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_convoy", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_countdown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_countdown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_crash() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_crash", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_crash_snow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_crash_snow", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_crossfire() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_crossfire", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_farm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_farm", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_overgrown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_overgrown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_pipeline() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_pipeline", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_shipment() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_shipment", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_showdown() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_showdown", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_strike() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_strike", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property mp_vacant() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mp_vacant", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property rconmaxbanner() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rconmaxbanner", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property splashbackgroundgray() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("splashbackgroundgray", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property unknownmap() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("unknownmap", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
