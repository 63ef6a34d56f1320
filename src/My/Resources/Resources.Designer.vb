Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RS_CAN_Configurator.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string similar to 0.05.
        '''</summary>
        Friend ReadOnly Property ALLOWABLE_ERROR() As String
            Get
                Return ResourceManager.GetString("ALLOWABLE_ERROR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Download() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Download", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property NewDocumentHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("NewDocumentHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property openHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("openHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property r_rl78_can_drv_c() As String
            Get
                Return ResourceManager.GetString("r_rl78_can_drv_c", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property r_rl78_can_drv_h() As String
            Get
                Return ResourceManager.GetString("r_rl78_can_drv_h", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property r_rl78_can_sfr_h() As String
            Get
                Return ResourceManager.GetString("r_rl78_can_sfr_h", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to #define [Name]_RX_BUFFER_NUM        ([value])
        '''.
        '''</summary>
        Friend ReadOnly Property RX_BUF_PER_CH() As String
            Get
                Return ResourceManager.GetString("RX_BUF_PER_CH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to #define [Name]_RX_RULE_BUFFER_NUM       4.
        '''</summary>
        Friend ReadOnly Property RX_RULE_BUF_FOR_RL78() As String
            Get
                Return ResourceManager.GetString("RX_RULE_BUF_FOR_RL78", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to #define [Name]_RX_RULE_BUFFER_NUM        [value].
        '''</summary>
        Friend ReadOnly Property RX_RULE_BUF_PER_CH() As String
            Get
                Return ResourceManager.GetString("RX_RULE_BUF_PER_CH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to #define [Name]_RX_RULE_LIMIT_NUM       [value].
        '''</summary>
        Friend ReadOnly Property RX_RULE_LIMIT_FOR_RL78() As String
            Get
                Return ResourceManager.GetString("RX_RULE_LIMIT_FOR_RL78", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to #define [Name]_RX_RULE_LIMIT_NUM        [value].
        '''</summary>
        Friend ReadOnly Property RX_RULE_LIMIT_PER_CH() As String
            Get
                Return ResourceManager.GetString("RX_RULE_LIMIT_PER_CH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to #define [Name]_RX_SHARED_BUFFER_NUM    ((32)&gt;&gt;2).
        '''</summary>
        Friend ReadOnly Property RX_SHARED_BUF_PER_CH() As String
            Get
                Return ResourceManager.GetString("RX_SHARED_BUF_PER_CH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("saveHS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to #pragma section [program name]_START_CONST   // Start of constant section.
        '''const $type$ $name$[$size$] = { 
        '''[content]
        '''};
        '''#pragma section [program name]_END_CONST    // End of constant section..
        '''</summary>
        Friend ReadOnly Property TemplateConfigC() As String
            Get
                Return ResourceManager.GetString("TemplateConfigC", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to extern const $type$ $name$[$size$].
        '''</summary>
        Friend ReadOnly Property TemplateConfigH() As String
            Get
                Return ResourceManager.GetString("TemplateConfigH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to New.
        '''</summary>
        Friend ReadOnly Property W_MNU_NEW() As String
            Get
                Return ResourceManager.GetString("W_MNU_NEW", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Open.
        '''</summary>
        Friend ReadOnly Property W_MNU_OPEN() As String
            Get
                Return ResourceManager.GetString("W_MNU_OPEN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to 目標ボーレート設定値:[baudrate] を max誤差:5%以下で満たしているボーレートが 見つかりません。.
        '''</summary>
        Friend ReadOnly Property W_NO_BAUDRATE() As String
            Get
                Return ResourceManager.GetString("W_NO_BAUDRATE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to 独自のボーレートを設定したい場合は、PSEG1, PSEG2, SJW 値を設定してください。.
        '''</summary>
        Friend ReadOnly Property W_NO_SET_BAUDRATE() As String
            Get
                Return ResourceManager.GetString("W_NO_SET_BAUDRATE", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
