Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TORVANIX.Resources", GetType(Resources).Assembly)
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
        Friend ReadOnly Property _Error() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_Error", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Backs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Backs", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Bigs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Bigs", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn001() As String
            Get
                Return ResourceManager.GetString("btn001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn002() As String
            Get
                Return ResourceManager.GetString("btn002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn003() As String
            Get
                Return ResourceManager.GetString("btn003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn004() As String
            Get
                Return ResourceManager.GetString("btn004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn005() As String
            Get
                Return ResourceManager.GetString("btn005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn006() As String
            Get
                Return ResourceManager.GetString("btn006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn007() As String
            Get
                Return ResourceManager.GetString("btn007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn0074() As String
            Get
                Return ResourceManager.GetString("btn0074", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn008() As String
            Get
                Return ResourceManager.GetString("btn008", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn009() As String
            Get
                Return ResourceManager.GetString("btn009", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn010() As String
            Get
                Return ResourceManager.GetString("btn010", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn011() As String
            Get
                Return ResourceManager.GetString("btn011", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn012() As String
            Get
                Return ResourceManager.GetString("btn012", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn013() As String
            Get
                Return ResourceManager.GetString("btn013", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn014() As String
            Get
                Return ResourceManager.GetString("btn014", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn015() As String
            Get
                Return ResourceManager.GetString("btn015", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn016() As String
            Get
                Return ResourceManager.GetString("btn016", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn017() As String
            Get
                Return ResourceManager.GetString("btn017", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn018() As String
            Get
                Return ResourceManager.GetString("btn018", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn019() As String
            Get
                Return ResourceManager.GetString("btn019", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn020() As String
            Get
                Return ResourceManager.GetString("btn020", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn021() As String
            Get
                Return ResourceManager.GetString("btn021", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn022() As String
            Get
                Return ResourceManager.GetString("btn022", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn023() As String
            Get
                Return ResourceManager.GetString("btn023", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn024() As String
            Get
                Return ResourceManager.GetString("btn024", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn025() As String
            Get
                Return ResourceManager.GetString("btn025", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn026() As String
            Get
                Return ResourceManager.GetString("btn026", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn027() As String
            Get
                Return ResourceManager.GetString("btn027", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn028() As String
            Get
                Return ResourceManager.GetString("btn028", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn029() As String
            Get
                Return ResourceManager.GetString("btn029", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn030() As String
            Get
                Return ResourceManager.GetString("btn030", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn031() As String
            Get
                Return ResourceManager.GetString("btn031", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn032() As String
            Get
                Return ResourceManager.GetString("btn032", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn033() As String
            Get
                Return ResourceManager.GetString("btn033", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn034() As String
            Get
                Return ResourceManager.GetString("btn034", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn035() As String
            Get
                Return ResourceManager.GetString("btn035", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn036() As String
            Get
                Return ResourceManager.GetString("btn036", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn037() As String
            Get
                Return ResourceManager.GetString("btn037", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn038() As String
            Get
                Return ResourceManager.GetString("btn038", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn039() As String
            Get
                Return ResourceManager.GetString("btn039", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn040() As String
            Get
                Return ResourceManager.GetString("btn040", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn041() As String
            Get
                Return ResourceManager.GetString("btn041", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn042() As String
            Get
                Return ResourceManager.GetString("btn042", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn043() As String
            Get
                Return ResourceManager.GetString("btn043", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn044() As String
            Get
                Return ResourceManager.GetString("btn044", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn045() As String
            Get
                Return ResourceManager.GetString("btn045", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn046() As String
            Get
                Return ResourceManager.GetString("btn046", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn047() As String
            Get
                Return ResourceManager.GetString("btn047", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn048() As String
            Get
                Return ResourceManager.GetString("btn048", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn049() As String
            Get
                Return ResourceManager.GetString("btn049", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn050() As String
            Get
                Return ResourceManager.GetString("btn050", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn051() As String
            Get
                Return ResourceManager.GetString("btn051", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn052() As String
            Get
                Return ResourceManager.GetString("btn052", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn053() As String
            Get
                Return ResourceManager.GetString("btn053", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn054() As String
            Get
                Return ResourceManager.GetString("btn054", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn055() As String
            Get
                Return ResourceManager.GetString("btn055", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn056() As String
            Get
                Return ResourceManager.GetString("btn056", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn057() As String
            Get
                Return ResourceManager.GetString("btn057", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn058() As String
            Get
                Return ResourceManager.GetString("btn058", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn059() As String
            Get
                Return ResourceManager.GetString("btn059", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn060() As String
            Get
                Return ResourceManager.GetString("btn060", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn062() As String
            Get
                Return ResourceManager.GetString("btn062", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn063() As String
            Get
                Return ResourceManager.GetString("btn063", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn064() As String
            Get
                Return ResourceManager.GetString("btn064", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn065() As String
            Get
                Return ResourceManager.GetString("btn065", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn066() As String
            Get
                Return ResourceManager.GetString("btn066", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn067() As String
            Get
                Return ResourceManager.GetString("btn067", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn068() As String
            Get
                Return ResourceManager.GetString("btn068", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn069() As String
            Get
                Return ResourceManager.GetString("btn069", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn070() As String
            Get
                Return ResourceManager.GetString("btn070", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn071() As String
            Get
                Return ResourceManager.GetString("btn071", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn072() As String
            Get
                Return ResourceManager.GetString("btn072", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn073() As String
            Get
                Return ResourceManager.GetString("btn073", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn075() As String
            Get
                Return ResourceManager.GetString("btn075", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn076() As String
            Get
                Return ResourceManager.GetString("btn076", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn077() As String
            Get
                Return ResourceManager.GetString("btn077", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn078() As String
            Get
                Return ResourceManager.GetString("btn078", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn079() As String
            Get
                Return ResourceManager.GetString("btn079", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn080() As String
            Get
                Return ResourceManager.GetString("btn080", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn081() As String
            Get
                Return ResourceManager.GetString("btn081", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn082() As String
            Get
                Return ResourceManager.GetString("btn082", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn083() As String
            Get
                Return ResourceManager.GetString("btn083", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn084() As String
            Get
                Return ResourceManager.GetString("btn084", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn085() As String
            Get
                Return ResourceManager.GetString("btn085", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn086() As String
            Get
                Return ResourceManager.GetString("btn086", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn087() As String
            Get
                Return ResourceManager.GetString("btn087", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn088() As String
            Get
                Return ResourceManager.GetString("btn088", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn089() As String
            Get
                Return ResourceManager.GetString("btn089", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn090() As String
            Get
                Return ResourceManager.GetString("btn090", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn091() As String
            Get
                Return ResourceManager.GetString("btn091", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn092() As String
            Get
                Return ResourceManager.GetString("btn092", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn093() As String
            Get
                Return ResourceManager.GetString("btn093", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn094() As String
            Get
                Return ResourceManager.GetString("btn094", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn095() As String
            Get
                Return ResourceManager.GetString("btn095", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn096() As String
            Get
                Return ResourceManager.GetString("btn096", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn097() As String
            Get
                Return ResourceManager.GetString("btn097", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn098() As String
            Get
                Return ResourceManager.GetString("btn098", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn099() As String
            Get
                Return ResourceManager.GetString("btn099", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn100() As String
            Get
                Return ResourceManager.GetString("btn100", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn101() As String
            Get
                Return ResourceManager.GetString("btn101", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn102() As String
            Get
                Return ResourceManager.GetString("btn102", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn103() As String
            Get
                Return ResourceManager.GetString("btn103", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn104() As String
            Get
                Return ResourceManager.GetString("btn104", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn105() As String
            Get
                Return ResourceManager.GetString("btn105", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn106() As String
            Get
                Return ResourceManager.GetString("btn106", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn107() As String
            Get
                Return ResourceManager.GetString("btn107", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn108() As String
            Get
                Return ResourceManager.GetString("btn108", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn109() As String
            Get
                Return ResourceManager.GetString("btn109", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn110() As String
            Get
                Return ResourceManager.GetString("btn110", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn111() As String
            Get
                Return ResourceManager.GetString("btn111", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn112() As String
            Get
                Return ResourceManager.GetString("btn112", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn113() As String
            Get
                Return ResourceManager.GetString("btn113", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn114() As String
            Get
                Return ResourceManager.GetString("btn114", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn115() As String
            Get
                Return ResourceManager.GetString("btn115", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn116() As String
            Get
                Return ResourceManager.GetString("btn116", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn117() As String
            Get
                Return ResourceManager.GetString("btn117", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn118() As String
            Get
                Return ResourceManager.GetString("btn118", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn119() As String
            Get
                Return ResourceManager.GetString("btn119", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn120() As String
            Get
                Return ResourceManager.GetString("btn120", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn121() As String
            Get
                Return ResourceManager.GetString("btn121", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn122() As String
            Get
                Return ResourceManager.GetString("btn122", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn123() As String
            Get
                Return ResourceManager.GetString("btn123", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn124() As String
            Get
                Return ResourceManager.GetString("btn124", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn125() As String
            Get
                Return ResourceManager.GetString("btn125", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn126() As String
            Get
                Return ResourceManager.GetString("btn126", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn127() As String
            Get
                Return ResourceManager.GetString("btn127", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn128() As String
            Get
                Return ResourceManager.GetString("btn128", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn129() As String
            Get
                Return ResourceManager.GetString("btn129", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn130() As String
            Get
                Return ResourceManager.GetString("btn130", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn131() As String
            Get
                Return ResourceManager.GetString("btn131", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn132() As String
            Get
                Return ResourceManager.GetString("btn132", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn133() As String
            Get
                Return ResourceManager.GetString("btn133", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn134() As String
            Get
                Return ResourceManager.GetString("btn134", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn135() As String
            Get
                Return ResourceManager.GetString("btn135", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn136() As String
            Get
                Return ResourceManager.GetString("btn136", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn137() As String
            Get
                Return ResourceManager.GetString("btn137", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn138() As String
            Get
                Return ResourceManager.GetString("btn138", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn139() As String
            Get
                Return ResourceManager.GetString("btn139", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn140() As String
            Get
                Return ResourceManager.GetString("btn140", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property btn141() As String
            Get
                Return ResourceManager.GetString("btn141", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Chisai() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Chisai", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp001() As String
            Get
                Return ResourceManager.GetString("Crrp001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp002() As String
            Get
                Return ResourceManager.GetString("Crrp002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp003() As String
            Get
                Return ResourceManager.GetString("Crrp003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp004() As String
            Get
                Return ResourceManager.GetString("Crrp004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp005() As String
            Get
                Return ResourceManager.GetString("Crrp005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp006() As String
            Get
                Return ResourceManager.GetString("Crrp006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp007() As String
            Get
                Return ResourceManager.GetString("Crrp007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp008() As String
            Get
                Return ResourceManager.GetString("Crrp008", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp009() As String
            Get
                Return ResourceManager.GetString("Crrp009", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp010() As String
            Get
                Return ResourceManager.GetString("Crrp010", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp011() As String
            Get
                Return ResourceManager.GetString("Crrp011", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp012() As String
            Get
                Return ResourceManager.GetString("Crrp012", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Crrp013() As String
            Get
                Return ResourceManager.GetString("Crrp013", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property INFO() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("INFO", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property mbox001() As String
            Get
                Return ResourceManager.GetString("mbox001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property mbox002() As String
            Get
                Return ResourceManager.GetString("mbox002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property mbox003() As String
            Get
                Return ResourceManager.GetString("mbox003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property mbox004() As String
            Get
                Return ResourceManager.GetString("mbox004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property mbox005() As String
            Get
                Return ResourceManager.GetString("mbox005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property mbox006() As String
            Get
                Return ResourceManager.GetString("mbox006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property mbox007() As String
            Get
                Return ResourceManager.GetString("mbox007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property mbox008() As String
            Get
                Return ResourceManager.GetString("mbox008", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg001() As String
            Get
                Return ResourceManager.GetString("msg001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg002() As String
            Get
                Return ResourceManager.GetString("msg002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg003() As String
            Get
                Return ResourceManager.GetString("msg003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg004() As String
            Get
                Return ResourceManager.GetString("msg004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg005() As String
            Get
                Return ResourceManager.GetString("msg005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg006() As String
            Get
                Return ResourceManager.GetString("msg006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg007() As String
            Get
                Return ResourceManager.GetString("msg007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg008() As String
            Get
                Return ResourceManager.GetString("msg008", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg009() As String
            Get
                Return ResourceManager.GetString("msg009", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg010() As String
            Get
                Return ResourceManager.GetString("msg010", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg013() As String
            Get
                Return ResourceManager.GetString("msg013", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg014() As String
            Get
                Return ResourceManager.GetString("msg014", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg015() As String
            Get
                Return ResourceManager.GetString("msg015", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg017() As String
            Get
                Return ResourceManager.GetString("msg017", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg018() As String
            Get
                Return ResourceManager.GetString("msg018", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg019() As String
            Get
                Return ResourceManager.GetString("msg019", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg020() As String
            Get
                Return ResourceManager.GetString("msg020", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg021() As String
            Get
                Return ResourceManager.GetString("msg021", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg022() As String
            Get
                Return ResourceManager.GetString("msg022", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg023() As String
            Get
                Return ResourceManager.GetString("msg023", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg024() As String
            Get
                Return ResourceManager.GetString("msg024", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg025() As String
            Get
                Return ResourceManager.GetString("msg025", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg028() As String
            Get
                Return ResourceManager.GetString("msg028", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg029() As String
            Get
                Return ResourceManager.GetString("msg029", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg030() As String
            Get
                Return ResourceManager.GetString("msg030", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg032() As String
            Get
                Return ResourceManager.GetString("msg032", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg033() As String
            Get
                Return ResourceManager.GetString("msg033", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg034() As String
            Get
                Return ResourceManager.GetString("msg034", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg035() As String
            Get
                Return ResourceManager.GetString("msg035", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg036() As String
            Get
                Return ResourceManager.GetString("msg036", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg037() As String
            Get
                Return ResourceManager.GetString("msg037", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg038() As String
            Get
                Return ResourceManager.GetString("msg038", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg039() As String
            Get
                Return ResourceManager.GetString("msg039", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg040() As String
            Get
                Return ResourceManager.GetString("msg040", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg050() As String
            Get
                Return ResourceManager.GetString("msg050", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg051() As String
            Get
                Return ResourceManager.GetString("msg051", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg052() As String
            Get
                Return ResourceManager.GetString("msg052", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg053() As String
            Get
                Return ResourceManager.GetString("msg053", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg054() As String
            Get
                Return ResourceManager.GetString("msg054", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg055() As String
            Get
                Return ResourceManager.GetString("msg055", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg060() As String
            Get
                Return ResourceManager.GetString("msg060", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg069() As String
            Get
                Return ResourceManager.GetString("msg069", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg070() As String
            Get
                Return ResourceManager.GetString("msg070", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg071() As String
            Get
                Return ResourceManager.GetString("msg071", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg072() As String
            Get
                Return ResourceManager.GetString("msg072", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg073() As String
            Get
                Return ResourceManager.GetString("msg073", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg074() As String
            Get
                Return ResourceManager.GetString("msg074", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg075() As String
            Get
                Return ResourceManager.GetString("msg075", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg076() As String
            Get
                Return ResourceManager.GetString("msg076", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg077() As String
            Get
                Return ResourceManager.GetString("msg077", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg082() As String
            Get
                Return ResourceManager.GetString("msg082", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg086() As String
            Get
                Return ResourceManager.GetString("msg086", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg087() As String
            Get
                Return ResourceManager.GetString("msg087", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg088() As String
            Get
                Return ResourceManager.GetString("msg088", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg091() As String
            Get
                Return ResourceManager.GetString("msg091", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg092() As String
            Get
                Return ResourceManager.GetString("msg092", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg093() As String
            Get
                Return ResourceManager.GetString("msg093", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg095() As String
            Get
                Return ResourceManager.GetString("msg095", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg096() As String
            Get
                Return ResourceManager.GetString("msg096", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg097() As String
            Get
                Return ResourceManager.GetString("msg097", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg100() As String
            Get
                Return ResourceManager.GetString("msg100", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg101() As String
            Get
                Return ResourceManager.GetString("msg101", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg102() As String
            Get
                Return ResourceManager.GetString("msg102", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg103() As String
            Get
                Return ResourceManager.GetString("msg103", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg104() As String
            Get
                Return ResourceManager.GetString("msg104", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg105() As String
            Get
                Return ResourceManager.GetString("msg105", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg106() As String
            Get
                Return ResourceManager.GetString("msg106", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg107() As String
            Get
                Return ResourceManager.GetString("msg107", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg108() As String
            Get
                Return ResourceManager.GetString("msg108", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg109() As String
            Get
                Return ResourceManager.GetString("msg109", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg110() As String
            Get
                Return ResourceManager.GetString("msg110", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg115() As String
            Get
                Return ResourceManager.GetString("msg115", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg116() As String
            Get
                Return ResourceManager.GetString("msg116", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg117() As String
            Get
                Return ResourceManager.GetString("msg117", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg118() As String
            Get
                Return ResourceManager.GetString("msg118", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg119() As String
            Get
                Return ResourceManager.GetString("msg119", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg130() As String
            Get
                Return ResourceManager.GetString("msg130", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg131() As String
            Get
                Return ResourceManager.GetString("msg131", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg132() As String
            Get
                Return ResourceManager.GetString("msg132", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg133() As String
            Get
                Return ResourceManager.GetString("msg133", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg134() As String
            Get
                Return ResourceManager.GetString("msg134", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg135() As String
            Get
                Return ResourceManager.GetString("msg135", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg136() As String
            Get
                Return ResourceManager.GetString("msg136", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg137() As String
            Get
                Return ResourceManager.GetString("msg137", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg138() As String
            Get
                Return ResourceManager.GetString("msg138", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg139() As String
            Get
                Return ResourceManager.GetString("msg139", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg140() As String
            Get
                Return ResourceManager.GetString("msg140", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg141() As String
            Get
                Return ResourceManager.GetString("msg141", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg142() As String
            Get
                Return ResourceManager.GetString("msg142", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg148() As String
            Get
                Return ResourceManager.GetString("msg148", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg149() As String
            Get
                Return ResourceManager.GetString("msg149", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg150() As String
            Get
                Return ResourceManager.GetString("msg150", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg151() As String
            Get
                Return ResourceManager.GetString("msg151", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg152() As String
            Get
                Return ResourceManager.GetString("msg152", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg153() As String
            Get
                Return ResourceManager.GetString("msg153", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg154() As String
            Get
                Return ResourceManager.GetString("msg154", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg155() As String
            Get
                Return ResourceManager.GetString("msg155", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg193() As String
            Get
                Return ResourceManager.GetString("msg193", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg194() As String
            Get
                Return ResourceManager.GetString("msg194", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg195() As String
            Get
                Return ResourceManager.GetString("msg195", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg196() As String
            Get
                Return ResourceManager.GetString("msg196", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg197() As String
            Get
                Return ResourceManager.GetString("msg197", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg198() As String
            Get
                Return ResourceManager.GetString("msg198", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg200() As String
            Get
                Return ResourceManager.GetString("msg200", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg201() As String
            Get
                Return ResourceManager.GetString("msg201", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg202() As String
            Get
                Return ResourceManager.GetString("msg202", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg203() As String
            Get
                Return ResourceManager.GetString("msg203", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg204() As String
            Get
                Return ResourceManager.GetString("msg204", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg205() As String
            Get
                Return ResourceManager.GetString("msg205", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg206() As String
            Get
                Return ResourceManager.GetString("msg206", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg207() As String
            Get
                Return ResourceManager.GetString("msg207", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg208() As String
            Get
                Return ResourceManager.GetString("msg208", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg209() As String
            Get
                Return ResourceManager.GetString("msg209", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg210() As String
            Get
                Return ResourceManager.GetString("msg210", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg211() As String
            Get
                Return ResourceManager.GetString("msg211", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg220() As String
            Get
                Return ResourceManager.GetString("msg220", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg221() As String
            Get
                Return ResourceManager.GetString("msg221", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg226() As String
            Get
                Return ResourceManager.GetString("msg226", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg227() As String
            Get
                Return ResourceManager.GetString("msg227", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg228() As String
            Get
                Return ResourceManager.GetString("msg228", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg229() As String
            Get
                Return ResourceManager.GetString("msg229", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg230() As String
            Get
                Return ResourceManager.GetString("msg230", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg231() As String
            Get
                Return ResourceManager.GetString("msg231", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg232() As String
            Get
                Return ResourceManager.GetString("msg232", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg242() As String
            Get
                Return ResourceManager.GetString("msg242", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg243() As String
            Get
                Return ResourceManager.GetString("msg243", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg244() As String
            Get
                Return ResourceManager.GetString("msg244", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg245() As String
            Get
                Return ResourceManager.GetString("msg245", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg246() As String
            Get
                Return ResourceManager.GetString("msg246", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg247() As String
            Get
                Return ResourceManager.GetString("msg247", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg248() As String
            Get
                Return ResourceManager.GetString("msg248", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg249() As String
            Get
                Return ResourceManager.GetString("msg249", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg250() As String
            Get
                Return ResourceManager.GetString("msg250", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg251() As String
            Get
                Return ResourceManager.GetString("msg251", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg252() As String
            Get
                Return ResourceManager.GetString("msg252", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg253() As String
            Get
                Return ResourceManager.GetString("msg253", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg254() As String
            Get
                Return ResourceManager.GetString("msg254", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg255() As String
            Get
                Return ResourceManager.GetString("msg255", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg256() As String
            Get
                Return ResourceManager.GetString("msg256", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg257() As String
            Get
                Return ResourceManager.GetString("msg257", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg258() As String
            Get
                Return ResourceManager.GetString("msg258", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg259() As String
            Get
                Return ResourceManager.GetString("msg259", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg270() As String
            Get
                Return ResourceManager.GetString("msg270", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg271() As String
            Get
                Return ResourceManager.GetString("msg271", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg272() As String
            Get
                Return ResourceManager.GetString("msg272", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg273() As String
            Get
                Return ResourceManager.GetString("msg273", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg274() As String
            Get
                Return ResourceManager.GetString("msg274", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg275() As String
            Get
                Return ResourceManager.GetString("msg275", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg276() As String
            Get
                Return ResourceManager.GetString("msg276", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg284() As String
            Get
                Return ResourceManager.GetString("msg284", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg285() As String
            Get
                Return ResourceManager.GetString("msg285", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg286() As String
            Get
                Return ResourceManager.GetString("msg286", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg287() As String
            Get
                Return ResourceManager.GetString("msg287", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg288() As String
            Get
                Return ResourceManager.GetString("msg288", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg289() As String
            Get
                Return ResourceManager.GetString("msg289", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg290() As String
            Get
                Return ResourceManager.GetString("msg290", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg291() As String
            Get
                Return ResourceManager.GetString("msg291", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg292() As String
            Get
                Return ResourceManager.GetString("msg292", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg293() As String
            Get
                Return ResourceManager.GetString("msg293", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg302() As String
            Get
                Return ResourceManager.GetString("msg302", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg303() As String
            Get
                Return ResourceManager.GetString("msg303", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg304() As String
            Get
                Return ResourceManager.GetString("msg304", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg350() As String
            Get
                Return ResourceManager.GetString("msg350", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg351() As String
            Get
                Return ResourceManager.GetString("msg351", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg352() As String
            Get
                Return ResourceManager.GetString("msg352", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg353() As String
            Get
                Return ResourceManager.GetString("msg353", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg354() As String
            Get
                Return ResourceManager.GetString("msg354", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg355() As String
            Get
                Return ResourceManager.GetString("msg355", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg356() As String
            Get
                Return ResourceManager.GetString("msg356", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg357() As String
            Get
                Return ResourceManager.GetString("msg357", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg358() As String
            Get
                Return ResourceManager.GetString("msg358", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg359() As String
            Get
                Return ResourceManager.GetString("msg359", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg360() As String
            Get
                Return ResourceManager.GetString("msg360", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg361() As String
            Get
                Return ResourceManager.GetString("msg361", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg362() As String
            Get
                Return ResourceManager.GetString("msg362", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg363() As String
            Get
                Return ResourceManager.GetString("msg363", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg364() As String
            Get
                Return ResourceManager.GetString("msg364", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg365() As String
            Get
                Return ResourceManager.GetString("msg365", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg366() As String
            Get
                Return ResourceManager.GetString("msg366", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg367() As String
            Get
                Return ResourceManager.GetString("msg367", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg368() As String
            Get
                Return ResourceManager.GetString("msg368", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg369() As String
            Get
                Return ResourceManager.GetString("msg369", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg370() As String
            Get
                Return ResourceManager.GetString("msg370", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg371() As String
            Get
                Return ResourceManager.GetString("msg371", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg375() As String
            Get
                Return ResourceManager.GetString("msg375", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg376() As String
            Get
                Return ResourceManager.GetString("msg376", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg377() As String
            Get
                Return ResourceManager.GetString("msg377", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg378() As String
            Get
                Return ResourceManager.GetString("msg378", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg379() As String
            Get
                Return ResourceManager.GetString("msg379", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg380() As String
            Get
                Return ResourceManager.GetString("msg380", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg381() As String
            Get
                Return ResourceManager.GetString("msg381", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg382() As String
            Get
                Return ResourceManager.GetString("msg382", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg383() As String
            Get
                Return ResourceManager.GetString("msg383", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg384() As String
            Get
                Return ResourceManager.GetString("msg384", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg385() As String
            Get
                Return ResourceManager.GetString("msg385", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg386() As String
            Get
                Return ResourceManager.GetString("msg386", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg387() As String
            Get
                Return ResourceManager.GetString("msg387", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg388() As String
            Get
                Return ResourceManager.GetString("msg388", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg389() As String
            Get
                Return ResourceManager.GetString("msg389", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg390() As String
            Get
                Return ResourceManager.GetString("msg390", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg391() As String
            Get
                Return ResourceManager.GetString("msg391", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg392() As String
            Get
                Return ResourceManager.GetString("msg392", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg393() As String
            Get
                Return ResourceManager.GetString("msg393", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg394() As String
            Get
                Return ResourceManager.GetString("msg394", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg395() As String
            Get
                Return ResourceManager.GetString("msg395", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg396() As String
            Get
                Return ResourceManager.GetString("msg396", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg397() As String
            Get
                Return ResourceManager.GetString("msg397", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg398() As String
            Get
                Return ResourceManager.GetString("msg398", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg399() As String
            Get
                Return ResourceManager.GetString("msg399", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg400() As String
            Get
                Return ResourceManager.GetString("msg400", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg401() As String
            Get
                Return ResourceManager.GetString("msg401", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg402() As String
            Get
                Return ResourceManager.GetString("msg402", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg403() As String
            Get
                Return ResourceManager.GetString("msg403", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg404() As String
            Get
                Return ResourceManager.GetString("msg404", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg405() As String
            Get
                Return ResourceManager.GetString("msg405", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg406() As String
            Get
                Return ResourceManager.GetString("msg406", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg407() As String
            Get
                Return ResourceManager.GetString("msg407", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg408() As String
            Get
                Return ResourceManager.GetString("msg408", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg409() As String
            Get
                Return ResourceManager.GetString("msg409", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg410() As String
            Get
                Return ResourceManager.GetString("msg410", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg411() As String
            Get
                Return ResourceManager.GetString("msg411", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg412() As String
            Get
                Return ResourceManager.GetString("msg412", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg413() As String
            Get
                Return ResourceManager.GetString("msg413", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg414() As String
            Get
                Return ResourceManager.GetString("msg414", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg415() As String
            Get
                Return ResourceManager.GetString("msg415", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg416() As String
            Get
                Return ResourceManager.GetString("msg416", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg417() As String
            Get
                Return ResourceManager.GetString("msg417", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg418() As String
            Get
                Return ResourceManager.GetString("msg418", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg419() As String
            Get
                Return ResourceManager.GetString("msg419", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg420() As String
            Get
                Return ResourceManager.GetString("msg420", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg421() As String
            Get
                Return ResourceManager.GetString("msg421", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg422() As String
            Get
                Return ResourceManager.GetString("msg422", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg423() As String
            Get
                Return ResourceManager.GetString("msg423", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg424() As String
            Get
                Return ResourceManager.GetString("msg424", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg425() As String
            Get
                Return ResourceManager.GetString("msg425", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg426() As String
            Get
                Return ResourceManager.GetString("msg426", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg427() As String
            Get
                Return ResourceManager.GetString("msg427", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg428() As String
            Get
                Return ResourceManager.GetString("msg428", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg429() As String
            Get
                Return ResourceManager.GetString("msg429", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg430() As String
            Get
                Return ResourceManager.GetString("msg430", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg431() As String
            Get
                Return ResourceManager.GetString("msg431", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg432() As String
            Get
                Return ResourceManager.GetString("msg432", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg433() As String
            Get
                Return ResourceManager.GetString("msg433", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg434() As String
            Get
                Return ResourceManager.GetString("msg434", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg435() As String
            Get
                Return ResourceManager.GetString("msg435", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg436() As String
            Get
                Return ResourceManager.GetString("msg436", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg440() As String
            Get
                Return ResourceManager.GetString("msg440", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg441() As String
            Get
                Return ResourceManager.GetString("msg441", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg442() As String
            Get
                Return ResourceManager.GetString("msg442", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg443() As String
            Get
                Return ResourceManager.GetString("msg443", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg444() As String
            Get
                Return ResourceManager.GetString("msg444", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg445() As String
            Get
                Return ResourceManager.GetString("msg445", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg446() As String
            Get
                Return ResourceManager.GetString("msg446", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg447() As String
            Get
                Return ResourceManager.GetString("msg447", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg448() As String
            Get
                Return ResourceManager.GetString("msg448", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg449() As String
            Get
                Return ResourceManager.GetString("msg449", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg450() As String
            Get
                Return ResourceManager.GetString("msg450", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg451() As String
            Get
                Return ResourceManager.GetString("msg451", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg452() As String
            Get
                Return ResourceManager.GetString("msg452", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg453() As String
            Get
                Return ResourceManager.GetString("msg453", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg454() As String
            Get
                Return ResourceManager.GetString("msg454", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg455() As String
            Get
                Return ResourceManager.GetString("msg455", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg456() As String
            Get
                Return ResourceManager.GetString("msg456", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg457() As String
            Get
                Return ResourceManager.GetString("msg457", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg458() As String
            Get
                Return ResourceManager.GetString("msg458", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg459() As String
            Get
                Return ResourceManager.GetString("msg459", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg460() As String
            Get
                Return ResourceManager.GetString("msg460", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg461() As String
            Get
                Return ResourceManager.GetString("msg461", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg462() As String
            Get
                Return ResourceManager.GetString("msg462", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg463() As String
            Get
                Return ResourceManager.GetString("msg463", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property msg464() As String
            Get
                Return ResourceManager.GetString("msg464", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Nbtn() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Nbtn", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Nexts() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Nexts", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Nexts1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Nexts1", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NowM() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NowM", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Nows() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Nows", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Oki() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Oki", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Pg0M() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pg0M", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Pg0s() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Pg0s", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property PVmsg001() As String
            Get
                Return ResourceManager.GetString("PVmsg001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property PVmsg002() As String
            Get
                Return ResourceManager.GetString("PVmsg002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property PVmsg003() As String
            Get
                Return ResourceManager.GetString("PVmsg003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property PVmsg004() As String
            Get
                Return ResourceManager.GetString("PVmsg004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Resources_ja() As String
            Get
                Return ResourceManager.GetString("Resources_ja", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Smalls() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Smalls", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge000() As String
            Get
                Return ResourceManager.GetString("srenge000", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge001() As String
            Get
                Return ResourceManager.GetString("srenge001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge002() As String
            Get
                Return ResourceManager.GetString("srenge002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge003() As String
            Get
                Return ResourceManager.GetString("srenge003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge004() As String
            Get
                Return ResourceManager.GetString("srenge004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge005() As String
            Get
                Return ResourceManager.GetString("srenge005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge006() As String
            Get
                Return ResourceManager.GetString("srenge006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge007() As String
            Get
                Return ResourceManager.GetString("srenge007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge008() As String
            Get
                Return ResourceManager.GetString("srenge008", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge009() As String
            Get
                Return ResourceManager.GetString("srenge009", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge010() As String
            Get
                Return ResourceManager.GetString("srenge010", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge011() As String
            Get
                Return ResourceManager.GetString("srenge011", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge012() As String
            Get
                Return ResourceManager.GetString("srenge012", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge013() As String
            Get
                Return ResourceManager.GetString("srenge013", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge014() As String
            Get
                Return ResourceManager.GetString("srenge014", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge015() As String
            Get
                Return ResourceManager.GetString("srenge015", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge016() As String
            Get
                Return ResourceManager.GetString("srenge016", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge017() As String
            Get
                Return ResourceManager.GetString("srenge017", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge018() As String
            Get
                Return ResourceManager.GetString("srenge018", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge019() As String
            Get
                Return ResourceManager.GetString("srenge019", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge020() As String
            Get
                Return ResourceManager.GetString("srenge020", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge021() As String
            Get
                Return ResourceManager.GetString("srenge021", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge022() As String
            Get
                Return ResourceManager.GetString("srenge022", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge023() As String
            Get
                Return ResourceManager.GetString("srenge023", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge024() As String
            Get
                Return ResourceManager.GetString("srenge024", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge025() As String
            Get
                Return ResourceManager.GetString("srenge025", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge026() As String
            Get
                Return ResourceManager.GetString("srenge026", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge027() As String
            Get
                Return ResourceManager.GetString("srenge027", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge028() As String
            Get
                Return ResourceManager.GetString("srenge028", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge029() As String
            Get
                Return ResourceManager.GetString("srenge029", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge030() As String
            Get
                Return ResourceManager.GetString("srenge030", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge031() As String
            Get
                Return ResourceManager.GetString("srenge031", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge032() As String
            Get
                Return ResourceManager.GetString("srenge032", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge033() As String
            Get
                Return ResourceManager.GetString("srenge033", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge034() As String
            Get
                Return ResourceManager.GetString("srenge034", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge035() As String
            Get
                Return ResourceManager.GetString("srenge035", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge036() As String
            Get
                Return ResourceManager.GetString("srenge036", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge037() As String
            Get
                Return ResourceManager.GetString("srenge037", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge038() As String
            Get
                Return ResourceManager.GetString("srenge038", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge039() As String
            Get
                Return ResourceManager.GetString("srenge039", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge040() As String
            Get
                Return ResourceManager.GetString("srenge040", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge041() As String
            Get
                Return ResourceManager.GetString("srenge041", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge042() As String
            Get
                Return ResourceManager.GetString("srenge042", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge043() As String
            Get
                Return ResourceManager.GetString("srenge043", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge044() As String
            Get
                Return ResourceManager.GetString("srenge044", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge045() As String
            Get
                Return ResourceManager.GetString("srenge045", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge046() As String
            Get
                Return ResourceManager.GetString("srenge046", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge047() As String
            Get
                Return ResourceManager.GetString("srenge047", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge048() As String
            Get
                Return ResourceManager.GetString("srenge048", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge049() As String
            Get
                Return ResourceManager.GetString("srenge049", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge050() As String
            Get
                Return ResourceManager.GetString("srenge050", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property srenge051() As String
            Get
                Return ResourceManager.GetString("srenge051", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip1() As String
            Get
                Return ResourceManager.GetString("Tooltip1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip10() As String
            Get
                Return ResourceManager.GetString("Tooltip10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip11() As String
            Get
                Return ResourceManager.GetString("Tooltip11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip12() As String
            Get
                Return ResourceManager.GetString("Tooltip12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip13() As String
            Get
                Return ResourceManager.GetString("Tooltip13", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip14() As String
            Get
                Return ResourceManager.GetString("Tooltip14", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip15() As String
            Get
                Return ResourceManager.GetString("Tooltip15", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip16() As String
            Get
                Return ResourceManager.GetString("Tooltip16", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip2() As String
            Get
                Return ResourceManager.GetString("Tooltip2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip3() As String
            Get
                Return ResourceManager.GetString("Tooltip3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip4() As String
            Get
                Return ResourceManager.GetString("Tooltip4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip5() As String
            Get
                Return ResourceManager.GetString("Tooltip5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip6() As String
            Get
                Return ResourceManager.GetString("Tooltip6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip7() As String
            Get
                Return ResourceManager.GetString("Tooltip7", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip8() As String
            Get
                Return ResourceManager.GetString("Tooltip8", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Tooltip9() As String
            Get
                Return ResourceManager.GetString("Tooltip9", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg001() As String
            Get
                Return ResourceManager.GetString("uctmsg001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg002() As String
            Get
                Return ResourceManager.GetString("uctmsg002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg003() As String
            Get
                Return ResourceManager.GetString("uctmsg003", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg004() As String
            Get
                Return ResourceManager.GetString("uctmsg004", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg005() As String
            Get
                Return ResourceManager.GetString("uctmsg005", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg006() As String
            Get
                Return ResourceManager.GetString("uctmsg006", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg007() As String
            Get
                Return ResourceManager.GetString("uctmsg007", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg008() As String
            Get
                Return ResourceManager.GetString("uctmsg008", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg009() As String
            Get
                Return ResourceManager.GetString("uctmsg009", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property uctmsg010() As String
            Get
                Return ResourceManager.GetString("uctmsg010", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property warning() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("warning", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property WCL() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("WCL", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
