Option Strict On
Option Explicit On


Namespace My.Resources
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("GalveTor.TALRITEC.Resources", GetType(Resources).Assembly)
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
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property BuzaiFugouZu() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BuzaiFugouZu", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property BuzaiLength_2ten_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BuzaiLength_2ten_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property BuzaiLength_3ten_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BuzaiLength_3ten_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property BuzaiLength_Gw_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BuzaiLength_Gw_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property BuzaiLength_GwHane_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BuzaiLength_GwHane_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property BuzaiLength_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BuzaiLength_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property KajuFugo_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KajuFugo_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property KajuFugo_R() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KajuFugo_R", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property KinshaTsuriKanaguSunpouZu() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("KinshaTsuriKanaguSunpouZu", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property LoadPoints_Arm_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LoadPoints_Arm_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property ML_Arm_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ML_Arm_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property ML_Arm_R() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ML_Arm_R", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property Mqp() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mqp", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property Mqv() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Mqv", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property PanelAndArmLength_2ten_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PanelAndArmLength_2ten_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property PanelAndArmLength_3ten_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PanelAndArmLength_3ten_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property PanelAndArmLength_Funa_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PanelAndArmLength_Funa_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property PanelAndArmLength_FunaV_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PanelAndArmLength_FunaV_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property PanelAndArmLength_Gw_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PanelAndArmLength_Gw_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property PanelAndArmLength_GwHane_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PanelAndArmLength_GwHane_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property PanelAndArmLength_L() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PanelAndArmLength_L", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property Sigma_c() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Sigma_c", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Bitmap のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property Tau_alfa() As Global.System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Tau_alfa", resourceCulture)
                Return CType(obj,Global.System.Drawing.Bitmap)
            End Get
        End Property
        
        '<summary>
        '  型 System.Drawing.Icon のローカライズされたリソースを検索します。
        '</summary>
        Friend ReadOnly Property TowerInnerIcon() As Global.System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("TowerInnerIcon", resourceCulture)
                Return CType(obj,Global.System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
