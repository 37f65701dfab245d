Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("tenshogi.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property btn_cl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_cl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_clear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_clear", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_doc() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_doc", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_draw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_draw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_draw2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_draw2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_draw3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_draw3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_hdml() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_hdml", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_howto() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_howto", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_ie_bk() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_bk", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_ie_fw() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_fw", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_ie_hm() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_hm", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_ie_rl() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_rl", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_ie_st() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_ie_st", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_line() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_line", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_page() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_page", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_setting() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_setting", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_text() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_text", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_undo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_undo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property btn_view() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("btn_view", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chuji1() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("chuji1", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property CONS_YALE() As String
            Get
                Return ResourceManager.GetString("CONS_YALE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property edittext() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("edittext", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property hayami() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("hayami", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HIP_MAIN() As String
            Get
                Return ResourceManager.GetString("HIP_MAIN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property icon16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("icon16", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property icon161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("icon161", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IDOKEIDO() As String
            Get
                Return ResourceManager.GetString("IDOKEIDO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JUPITERU() As String
            Get
                Return ResourceManager.GetString("JUPITERU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JUPITERV() As String
            Get
                Return ResourceManager.GetString("JUPITERV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property JUPITERW() As String
            Get
                Return ResourceManager.GetString("JUPITERW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KOSEI() As String
            Get
                Return ResourceManager.GetString("KOSEI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property mark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("mark", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MARSU() As String
            Get
                Return ResourceManager.GetString("MARSU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MARSV() As String
            Get
                Return ResourceManager.GetString("MARSV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MARSW() As String
            Get
                Return ResourceManager.GetString("MARSW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MERCURYU() As String
            Get
                Return ResourceManager.GetString("MERCURYU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MERCURYV() As String
            Get
                Return ResourceManager.GetString("MERCURYV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MERCURYW() As String
            Get
                Return ResourceManager.GetString("MERCURYW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MESSIER() As String
            Get
                Return ResourceManager.GetString("MESSIER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MILKYWAY() As String
            Get
                Return ResourceManager.GetString("MILKYWAY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MILKYWAY2() As String
            Get
                Return ResourceManager.GetString("MILKYWAY2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MOONSSI() As String
            Get
                Return ResourceManager.GetString("MOONSSI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MOONSSK() As String
            Get
                Return ResourceManager.GetString("MOONSSK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NAME() As String
            Get
                Return ResourceManager.GetString("NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property NAMES() As String
            Get
                Return ResourceManager.GetString("NAMES", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Readme() As String
            Get
                Return ResourceManager.GetString("Readme", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rhombicuboctahedron() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Rhombicuboctahedron", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Rhombicuboctahedron1281() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Rhombicuboctahedron1281", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Rhombicuboctahedron16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Rhombicuboctahedron16", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Rhombicuboctahedron32() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Rhombicuboctahedron32", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Rhombicuboctahedron48() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Rhombicuboctahedron48", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Rhombicuboctahedron64() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("Rhombicuboctahedron64", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property SATURNU() As String
            Get
                Return ResourceManager.GetString("SATURNU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SATURNV() As String
            Get
                Return ResourceManager.GetString("SATURNV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SATURNW() As String
            Get
                Return ResourceManager.GetString("SATURNW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEISHUKU() As String
            Get
                Return ResourceManager.GetString("SEISHUKU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SEIZA() As String
            Get
                Return ResourceManager.GetString("SEIZA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SHICHOSON() As String
            Get
                Return ResourceManager.GetString("SHICHOSON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SUNSSI() As String
            Get
                Return ResourceManager.GetString("SUNSSI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SUNSSK() As String
            Get
                Return ResourceManager.GetString("SUNSSK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tenshogi_icoC128() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tenshogi_icoC128", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tenshogi_icoC16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tenshogi_icoC16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tenshogi_icoC256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tenshogi_icoC256", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tenshogi_icoC32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tenshogi_icoC32", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tenshogi_icoC48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tenshogi_icoC48", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tenshogi_icoC68() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("tenshogi_icoC68", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property tenshogi_ini() As String
            Get
                Return ResourceManager.GetString("tenshogi_ini", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property tongari() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("tongari", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property VENUSU() As String
            Get
                Return ResourceManager.GetString("VENUSU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VENUSV() As String
            Get
                Return ResourceManager.GetString("VENUSV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VENUSW() As String
            Get
                Return ResourceManager.GetString("VENUSW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property YALE() As String
            Get
                Return ResourceManager.GetString("YALE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property YALE45() As String
            Get
                Return ResourceManager.GetString("YALE45", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property 天球１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天球１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 天球２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天球２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 天球３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天球３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 天球４() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天球４", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 天象儀() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天象儀", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 天象儀16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天象儀16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 天象儀500() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("天象儀500", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 完成() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("完成", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小菱形立方八面体() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("小菱形立方八面体", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小菱形立方八面体16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("小菱形立方八面体16", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小菱形立方八面体256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("小菱形立方八面体256", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 時刻環１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("時刻環１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 時刻環２() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("時刻環２", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 時刻環３() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("時刻環３", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 架台１() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("架台１", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
