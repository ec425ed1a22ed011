Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(StringResources.StringTable.Lookup(6186), GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RotateZeroOff() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6228), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RotateZeroOn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6242), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Rotate180Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6254), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Rotate180On() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6272), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Rotate270Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6288), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Rotate270On() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6306), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Rotate90Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6322), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Rotate90On() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6338), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AddMarker() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6352), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property AddMarker1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6374), resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property AddMarker128() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6398), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ActivationBitmap() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6426), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CheckboxTransparency() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6450), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CircleAdd16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6492), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property D_OFF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6518), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DButtonOn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6532), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Delete16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6544), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Down16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6564), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Floppy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6580), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property FloppyIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6602), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property EAN_13_value_must_be_12_or_13_() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.Lookup(6626), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Edu16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6690), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6704), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property folder_otwarty() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6720), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property folder_otwarty1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6752), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property format() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6786), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property G_OFF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6802), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property GButtonOn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6816), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property info() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6828), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property info64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6840), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property kolor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6856), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property L_OFF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6870), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        Friend ReadOnly Property LButtonOn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(6884), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property LicenseErrorTitle() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.Lookup(6896), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property LicenseLimitMsg() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.Lookup(6934), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property LicenseServerErrorMsg() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.Lookup(6968), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property LocalFloatingLicenseErrorMsg() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.Lookup(7014), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Lock__03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7074), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Lock__04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7094), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lupka_minus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7114), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property lupka_plus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7140), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Marker1Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7164), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Marker2Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7178), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Marker3Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7192), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Marker4Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7206), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Marker5Off() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7220), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NullBitmap() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7234), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property NullServerAddressMsg() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.Lookup(7246), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EyeIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7290), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EyeIcon2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7300), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Open16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7312), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property P_OFF() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7328), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PButtonOn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7342), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property paski() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7354), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Hand() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7368), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Reload16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7380), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Extension() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7400), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ExtensionOneToOne() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7428), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Extension1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7464), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Extension2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7494), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Save16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7524), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property siatka() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7540), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property splash_skreen_marker() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7556), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property start1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7600), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property stop64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7616), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property TextBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7632), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tło1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7644), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property tło2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7656), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property txtAnuluj() As String
            Get
                Return ResourceManager.GetString(StringResources.StringTable.Lookup(7668), resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Up16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7690), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property upgrade1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7702), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ustawienia() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7722), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ustawienia_zapisz() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7746), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Warning64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7784), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property wymiar_liter_A_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7802), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zamiana1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(StringResources.StringTable.Lookup(7840), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Open_Marker() As String
            Get
                Return ResourceManager.GetString("Open_Marker", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Save() As String
            Get
                Return ResourceManager.GetString("Save", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Colors() As String
            Get
                Return ResourceManager.GetString("Colors", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Unit() As String
            Get
                Return ResourceManager.GetString("Unit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Ustawienia_Note_Save() As String
            Get
                Return ResourceManager.GetString("Ustawienia_Note_Save", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
