Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Alretor.Resources", GetType(Resources).Assembly)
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
        
        Friend ReadOnly Property ico10() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico10", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico102() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico102", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico11() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico11", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico12() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico12", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico13() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico13", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico14() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico14", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico15() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico15", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico17() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico17", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico18() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico18", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico181() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico181", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico19() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico19", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico191() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico191", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico20() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico20", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico21() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico21", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico22() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico22", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico221() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico221", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico23() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico23", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico25() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico25", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico26() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico26", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico27() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico27", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico28() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico28", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico29() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico29", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico3() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico3", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico30() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico30", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico31() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico31", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico32() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico32", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico33() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico33", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico34() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico34", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico35() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico35", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico37() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico37", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico38() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico38", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico39() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico39", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico40() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico40", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico41() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico41", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico46() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico46", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico5() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico5", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico50() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico50", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico51() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico51", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico52() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico52", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico53() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico53", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico54() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico54", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico6() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico6", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico60() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico60", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico7() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico7", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico74() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico74", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico75() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico75", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico77() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico77", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico78() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico78", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico8() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico8", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico83() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico83", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico84() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico84", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico85() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico85", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico88() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico88", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico90() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico90", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico98() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico98", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property ico99() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ico99", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property str10() As String
            Get
                Return ResourceManager.GetString("str10", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str100() As String
            Get
                Return ResourceManager.GetString("str100", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str101() As String
            Get
                Return ResourceManager.GetString("str101", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str102() As String
            Get
                Return ResourceManager.GetString("str102", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str103() As String
            Get
                Return ResourceManager.GetString("str103", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str104() As String
            Get
                Return ResourceManager.GetString("str104", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str105() As String
            Get
                Return ResourceManager.GetString("str105", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str106() As String
            Get
                Return ResourceManager.GetString("str106", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str107() As String
            Get
                Return ResourceManager.GetString("str107", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str108() As String
            Get
                Return ResourceManager.GetString("str108", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str109() As String
            Get
                Return ResourceManager.GetString("str109", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str11() As String
            Get
                Return ResourceManager.GetString("str11", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str110() As String
            Get
                Return ResourceManager.GetString("str110", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str111() As String
            Get
                Return ResourceManager.GetString("str111", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str112() As String
            Get
                Return ResourceManager.GetString("str112", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str113() As String
            Get
                Return ResourceManager.GetString("str113", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str114() As String
            Get
                Return ResourceManager.GetString("str114", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str115() As String
            Get
                Return ResourceManager.GetString("str115", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str116() As String
            Get
                Return ResourceManager.GetString("str116", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str117() As String
            Get
                Return ResourceManager.GetString("str117", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str118() As String
            Get
                Return ResourceManager.GetString("str118", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str119() As String
            Get
                Return ResourceManager.GetString("str119", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str12() As String
            Get
                Return ResourceManager.GetString("str12", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str120() As String
            Get
                Return ResourceManager.GetString("str120", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str121() As String
            Get
                Return ResourceManager.GetString("str121", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str122() As String
            Get
                Return ResourceManager.GetString("str122", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str123() As String
            Get
                Return ResourceManager.GetString("str123", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str124() As String
            Get
                Return ResourceManager.GetString("str124", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str125() As String
            Get
                Return ResourceManager.GetString("str125", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str126() As String
            Get
                Return ResourceManager.GetString("str126", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str127() As String
            Get
                Return ResourceManager.GetString("str127", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str128() As String
            Get
                Return ResourceManager.GetString("str128", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str129() As String
            Get
                Return ResourceManager.GetString("str129", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str13() As String
            Get
                Return ResourceManager.GetString("str13", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str130() As String
            Get
                Return ResourceManager.GetString("str130", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str131() As String
            Get
                Return ResourceManager.GetString("str131", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str132() As String
            Get
                Return ResourceManager.GetString("str132", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str133() As String
            Get
                Return ResourceManager.GetString("str133", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str134() As String
            Get
                Return ResourceManager.GetString("str134", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str135() As String
            Get
                Return ResourceManager.GetString("str135", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str136() As String
            Get
                Return ResourceManager.GetString("str136", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str137() As String
            Get
                Return ResourceManager.GetString("str137", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str138() As String
            Get
                Return ResourceManager.GetString("str138", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str139() As String
            Get
                Return ResourceManager.GetString("str139", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str14() As String
            Get
                Return ResourceManager.GetString("str14", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str140() As String
            Get
                Return ResourceManager.GetString("str140", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str141() As String
            Get
                Return ResourceManager.GetString("str141", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str142() As String
            Get
                Return ResourceManager.GetString("str142", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str143() As String
            Get
                Return ResourceManager.GetString("str143", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str144() As String
            Get
                Return ResourceManager.GetString("str144", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str145() As String
            Get
                Return ResourceManager.GetString("str145", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str146() As String
            Get
                Return ResourceManager.GetString("str146", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str147() As String
            Get
                Return ResourceManager.GetString("str147", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str148() As String
            Get
                Return ResourceManager.GetString("str148", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str149() As String
            Get
                Return ResourceManager.GetString("str149", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str15() As String
            Get
                Return ResourceManager.GetString("str15", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str150() As String
            Get
                Return ResourceManager.GetString("str150", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str151() As String
            Get
                Return ResourceManager.GetString("str151", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str152() As String
            Get
                Return ResourceManager.GetString("str152", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str153() As String
            Get
                Return ResourceManager.GetString("str153", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str154() As String
            Get
                Return ResourceManager.GetString("str154", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str155() As String
            Get
                Return ResourceManager.GetString("str155", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str156() As String
            Get
                Return ResourceManager.GetString("str156", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str157() As String
            Get
                Return ResourceManager.GetString("str157", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str158() As String
            Get
                Return ResourceManager.GetString("str158", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str159() As String
            Get
                Return ResourceManager.GetString("str159", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str16() As String
            Get
                Return ResourceManager.GetString("str16", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str160() As String
            Get
                Return ResourceManager.GetString("str160", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str161() As String
            Get
                Return ResourceManager.GetString("str161", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str162() As String
            Get
                Return ResourceManager.GetString("str162", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str163() As String
            Get
                Return ResourceManager.GetString("str163", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str164() As String
            Get
                Return ResourceManager.GetString("str164", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str165() As String
            Get
                Return ResourceManager.GetString("str165", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str166() As String
            Get
                Return ResourceManager.GetString("str166", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str167() As String
            Get
                Return ResourceManager.GetString("str167", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str168() As String
            Get
                Return ResourceManager.GetString("str168", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str169() As String
            Get
                Return ResourceManager.GetString("str169", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str17() As String
            Get
                Return ResourceManager.GetString("str17", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str170() As String
            Get
                Return ResourceManager.GetString("str170", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str171() As String
            Get
                Return ResourceManager.GetString("str171", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str172() As String
            Get
                Return ResourceManager.GetString("str172", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str173() As String
            Get
                Return ResourceManager.GetString("str173", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str174() As String
            Get
                Return ResourceManager.GetString("str174", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str175() As String
            Get
                Return ResourceManager.GetString("str175", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str176() As String
            Get
                Return ResourceManager.GetString("str176", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str177() As String
            Get
                Return ResourceManager.GetString("str177", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str178() As String
            Get
                Return ResourceManager.GetString("str178", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str179() As String
            Get
                Return ResourceManager.GetString("str179", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str18() As String
            Get
                Return ResourceManager.GetString("str18", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str180() As String
            Get
                Return ResourceManager.GetString("str180", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str181() As String
            Get
                Return ResourceManager.GetString("str181", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str182() As String
            Get
                Return ResourceManager.GetString("str182", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str183() As String
            Get
                Return ResourceManager.GetString("str183", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str184() As String
            Get
                Return ResourceManager.GetString("str184", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str185() As String
            Get
                Return ResourceManager.GetString("str185", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str186() As String
            Get
                Return ResourceManager.GetString("str186", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str187() As String
            Get
                Return ResourceManager.GetString("str187", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str188() As String
            Get
                Return ResourceManager.GetString("str188", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str189() As String
            Get
                Return ResourceManager.GetString("str189", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str19() As String
            Get
                Return ResourceManager.GetString("str19", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str190() As String
            Get
                Return ResourceManager.GetString("str190", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str191() As String
            Get
                Return ResourceManager.GetString("str191", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str192() As String
            Get
                Return ResourceManager.GetString("str192", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str193() As String
            Get
                Return ResourceManager.GetString("str193", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str194() As String
            Get
                Return ResourceManager.GetString("str194", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str195() As String
            Get
                Return ResourceManager.GetString("str195", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str196() As String
            Get
                Return ResourceManager.GetString("str196", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str197() As String
            Get
                Return ResourceManager.GetString("str197", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str198() As String
            Get
                Return ResourceManager.GetString("str198", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str199() As String
            Get
                Return ResourceManager.GetString("str199", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2() As String
            Get
                Return ResourceManager.GetString("str2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str20() As String
            Get
                Return ResourceManager.GetString("str20", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str200() As String
            Get
                Return ResourceManager.GetString("str200", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2002() As String
            Get
                Return ResourceManager.GetString("str2002", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2003() As String
            Get
                Return ResourceManager.GetString("str2003", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2005() As String
            Get
                Return ResourceManager.GetString("str2005", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2008() As String
            Get
                Return ResourceManager.GetString("str2008", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2009() As String
            Get
                Return ResourceManager.GetString("str2009", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str201() As String
            Get
                Return ResourceManager.GetString("str201", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2010() As String
            Get
                Return ResourceManager.GetString("str2010", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2011() As String
            Get
                Return ResourceManager.GetString("str2011", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2012() As String
            Get
                Return ResourceManager.GetString("str2012", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2013() As String
            Get
                Return ResourceManager.GetString("str2013", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2014() As String
            Get
                Return ResourceManager.GetString("str2014", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2015() As String
            Get
                Return ResourceManager.GetString("str2015", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2016() As String
            Get
                Return ResourceManager.GetString("str2016", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2017() As String
            Get
                Return ResourceManager.GetString("str2017", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2018() As String
            Get
                Return ResourceManager.GetString("str2018", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2019() As String
            Get
                Return ResourceManager.GetString("str2019", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str202() As String
            Get
                Return ResourceManager.GetString("str202", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2020() As String
            Get
                Return ResourceManager.GetString("str2020", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2021() As String
            Get
                Return ResourceManager.GetString("str2021", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2022() As String
            Get
                Return ResourceManager.GetString("str2022", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2023() As String
            Get
                Return ResourceManager.GetString("str2023", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2024() As String
            Get
                Return ResourceManager.GetString("str2024", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2025() As String
            Get
                Return ResourceManager.GetString("str2025", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2026() As String
            Get
                Return ResourceManager.GetString("str2026", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2027() As String
            Get
                Return ResourceManager.GetString("str2027", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2028() As String
            Get
                Return ResourceManager.GetString("str2028", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2029() As String
            Get
                Return ResourceManager.GetString("str2029", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str203() As String
            Get
                Return ResourceManager.GetString("str203", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2030() As String
            Get
                Return ResourceManager.GetString("str2030", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2031() As String
            Get
                Return ResourceManager.GetString("str2031", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2032() As String
            Get
                Return ResourceManager.GetString("str2032", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2033() As String
            Get
                Return ResourceManager.GetString("str2033", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2034() As String
            Get
                Return ResourceManager.GetString("str2034", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2035() As String
            Get
                Return ResourceManager.GetString("str2035", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2036() As String
            Get
                Return ResourceManager.GetString("str2036", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2037() As String
            Get
                Return ResourceManager.GetString("str2037", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2038() As String
            Get
                Return ResourceManager.GetString("str2038", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2039() As String
            Get
                Return ResourceManager.GetString("str2039", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str204() As String
            Get
                Return ResourceManager.GetString("str204", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2040() As String
            Get
                Return ResourceManager.GetString("str2040", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2041() As String
            Get
                Return ResourceManager.GetString("str2041", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2042() As String
            Get
                Return ResourceManager.GetString("str2042", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2043() As String
            Get
                Return ResourceManager.GetString("str2043", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2044() As String
            Get
                Return ResourceManager.GetString("str2044", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2045() As String
            Get
                Return ResourceManager.GetString("str2045", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2046() As String
            Get
                Return ResourceManager.GetString("str2046", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2047() As String
            Get
                Return ResourceManager.GetString("str2047", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2048() As String
            Get
                Return ResourceManager.GetString("str2048", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2049() As String
            Get
                Return ResourceManager.GetString("str2049", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str205() As String
            Get
                Return ResourceManager.GetString("str205", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2050() As String
            Get
                Return ResourceManager.GetString("str2050", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2051() As String
            Get
                Return ResourceManager.GetString("str2051", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2052() As String
            Get
                Return ResourceManager.GetString("str2052", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2053() As String
            Get
                Return ResourceManager.GetString("str2053", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2054() As String
            Get
                Return ResourceManager.GetString("str2054", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2055() As String
            Get
                Return ResourceManager.GetString("str2055", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2056() As String
            Get
                Return ResourceManager.GetString("str2056", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2057() As String
            Get
                Return ResourceManager.GetString("str2057", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2058() As String
            Get
                Return ResourceManager.GetString("str2058", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2059() As String
            Get
                Return ResourceManager.GetString("str2059", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str206() As String
            Get
                Return ResourceManager.GetString("str206", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2060() As String
            Get
                Return ResourceManager.GetString("str2060", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2061() As String
            Get
                Return ResourceManager.GetString("str2061", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2062() As String
            Get
                Return ResourceManager.GetString("str2062", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2063() As String
            Get
                Return ResourceManager.GetString("str2063", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2064() As String
            Get
                Return ResourceManager.GetString("str2064", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2065() As String
            Get
                Return ResourceManager.GetString("str2065", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2066() As String
            Get
                Return ResourceManager.GetString("str2066", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2067() As String
            Get
                Return ResourceManager.GetString("str2067", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2068() As String
            Get
                Return ResourceManager.GetString("str2068", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2069() As String
            Get
                Return ResourceManager.GetString("str2069", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str207() As String
            Get
                Return ResourceManager.GetString("str207", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2071() As String
            Get
                Return ResourceManager.GetString("str2071", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2072() As String
            Get
                Return ResourceManager.GetString("str2072", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2073() As String
            Get
                Return ResourceManager.GetString("str2073", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2074() As String
            Get
                Return ResourceManager.GetString("str2074", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2075() As String
            Get
                Return ResourceManager.GetString("str2075", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2076() As String
            Get
                Return ResourceManager.GetString("str2076", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2077() As String
            Get
                Return ResourceManager.GetString("str2077", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2078() As String
            Get
                Return ResourceManager.GetString("str2078", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2079() As String
            Get
                Return ResourceManager.GetString("str2079", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str208() As String
            Get
                Return ResourceManager.GetString("str208", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2080() As String
            Get
                Return ResourceManager.GetString("str2080", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2081() As String
            Get
                Return ResourceManager.GetString("str2081", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2082() As String
            Get
                Return ResourceManager.GetString("str2082", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2083() As String
            Get
                Return ResourceManager.GetString("str2083", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2084() As String
            Get
                Return ResourceManager.GetString("str2084", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2085() As String
            Get
                Return ResourceManager.GetString("str2085", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2086() As String
            Get
                Return ResourceManager.GetString("str2086", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2087() As String
            Get
                Return ResourceManager.GetString("str2087", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2088() As String
            Get
                Return ResourceManager.GetString("str2088", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2089() As String
            Get
                Return ResourceManager.GetString("str2089", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str209() As String
            Get
                Return ResourceManager.GetString("str209", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2090() As String
            Get
                Return ResourceManager.GetString("str2090", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2091() As String
            Get
                Return ResourceManager.GetString("str2091", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2092() As String
            Get
                Return ResourceManager.GetString("str2092", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2093() As String
            Get
                Return ResourceManager.GetString("str2093", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2094() As String
            Get
                Return ResourceManager.GetString("str2094", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2095() As String
            Get
                Return ResourceManager.GetString("str2095", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2096() As String
            Get
                Return ResourceManager.GetString("str2096", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2097() As String
            Get
                Return ResourceManager.GetString("str2097", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2098() As String
            Get
                Return ResourceManager.GetString("str2098", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2099() As String
            Get
                Return ResourceManager.GetString("str2099", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str21() As String
            Get
                Return ResourceManager.GetString("str21", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str210() As String
            Get
                Return ResourceManager.GetString("str210", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2100() As String
            Get
                Return ResourceManager.GetString("str2100", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2101() As String
            Get
                Return ResourceManager.GetString("str2101", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2102() As String
            Get
                Return ResourceManager.GetString("str2102", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2103() As String
            Get
                Return ResourceManager.GetString("str2103", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2104() As String
            Get
                Return ResourceManager.GetString("str2104", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2105() As String
            Get
                Return ResourceManager.GetString("str2105", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2106() As String
            Get
                Return ResourceManager.GetString("str2106", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2107() As String
            Get
                Return ResourceManager.GetString("str2107", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2108() As String
            Get
                Return ResourceManager.GetString("str2108", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2109() As String
            Get
                Return ResourceManager.GetString("str2109", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str211() As String
            Get
                Return ResourceManager.GetString("str211", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2110() As String
            Get
                Return ResourceManager.GetString("str2110", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2111() As String
            Get
                Return ResourceManager.GetString("str2111", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2112() As String
            Get
                Return ResourceManager.GetString("str2112", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2113() As String
            Get
                Return ResourceManager.GetString("str2113", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2114() As String
            Get
                Return ResourceManager.GetString("str2114", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2115() As String
            Get
                Return ResourceManager.GetString("str2115", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2116() As String
            Get
                Return ResourceManager.GetString("str2116", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2117() As String
            Get
                Return ResourceManager.GetString("str2117", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2118() As String
            Get
                Return ResourceManager.GetString("str2118", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2119() As String
            Get
                Return ResourceManager.GetString("str2119", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str212() As String
            Get
                Return ResourceManager.GetString("str212", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2120() As String
            Get
                Return ResourceManager.GetString("str2120", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2121() As String
            Get
                Return ResourceManager.GetString("str2121", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2122() As String
            Get
                Return ResourceManager.GetString("str2122", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2123() As String
            Get
                Return ResourceManager.GetString("str2123", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2124() As String
            Get
                Return ResourceManager.GetString("str2124", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2125() As String
            Get
                Return ResourceManager.GetString("str2125", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2126() As String
            Get
                Return ResourceManager.GetString("str2126", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2127() As String
            Get
                Return ResourceManager.GetString("str2127", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2128() As String
            Get
                Return ResourceManager.GetString("str2128", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2129() As String
            Get
                Return ResourceManager.GetString("str2129", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str213() As String
            Get
                Return ResourceManager.GetString("str213", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2130() As String
            Get
                Return ResourceManager.GetString("str2130", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2131() As String
            Get
                Return ResourceManager.GetString("str2131", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2132() As String
            Get
                Return ResourceManager.GetString("str2132", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2133() As String
            Get
                Return ResourceManager.GetString("str2133", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2134() As String
            Get
                Return ResourceManager.GetString("str2134", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2135() As String
            Get
                Return ResourceManager.GetString("str2135", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2136() As String
            Get
                Return ResourceManager.GetString("str2136", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2137() As String
            Get
                Return ResourceManager.GetString("str2137", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2138() As String
            Get
                Return ResourceManager.GetString("str2138", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2139() As String
            Get
                Return ResourceManager.GetString("str2139", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str214() As String
            Get
                Return ResourceManager.GetString("str214", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2140() As String
            Get
                Return ResourceManager.GetString("str2140", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2141() As String
            Get
                Return ResourceManager.GetString("str2141", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2142() As String
            Get
                Return ResourceManager.GetString("str2142", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2143() As String
            Get
                Return ResourceManager.GetString("str2143", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2144() As String
            Get
                Return ResourceManager.GetString("str2144", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2145() As String
            Get
                Return ResourceManager.GetString("str2145", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2146() As String
            Get
                Return ResourceManager.GetString("str2146", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2147() As String
            Get
                Return ResourceManager.GetString("str2147", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2148() As String
            Get
                Return ResourceManager.GetString("str2148", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2149() As String
            Get
                Return ResourceManager.GetString("str2149", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str215() As String
            Get
                Return ResourceManager.GetString("str215", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2150() As String
            Get
                Return ResourceManager.GetString("str2150", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2151() As String
            Get
                Return ResourceManager.GetString("str2151", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2152() As String
            Get
                Return ResourceManager.GetString("str2152", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2153() As String
            Get
                Return ResourceManager.GetString("str2153", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2154() As String
            Get
                Return ResourceManager.GetString("str2154", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2155() As String
            Get
                Return ResourceManager.GetString("str2155", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2156() As String
            Get
                Return ResourceManager.GetString("str2156", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2157() As String
            Get
                Return ResourceManager.GetString("str2157", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2158() As String
            Get
                Return ResourceManager.GetString("str2158", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2159() As String
            Get
                Return ResourceManager.GetString("str2159", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str216() As String
            Get
                Return ResourceManager.GetString("str216", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2160() As String
            Get
                Return ResourceManager.GetString("str2160", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2161() As String
            Get
                Return ResourceManager.GetString("str2161", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2162() As String
            Get
                Return ResourceManager.GetString("str2162", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2163() As String
            Get
                Return ResourceManager.GetString("str2163", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2164() As String
            Get
                Return ResourceManager.GetString("str2164", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2165() As String
            Get
                Return ResourceManager.GetString("str2165", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2166() As String
            Get
                Return ResourceManager.GetString("str2166", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2167() As String
            Get
                Return ResourceManager.GetString("str2167", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2168() As String
            Get
                Return ResourceManager.GetString("str2168", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2169() As String
            Get
                Return ResourceManager.GetString("str2169", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str217() As String
            Get
                Return ResourceManager.GetString("str217", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2170() As String
            Get
                Return ResourceManager.GetString("str2170", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2171() As String
            Get
                Return ResourceManager.GetString("str2171", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2172() As String
            Get
                Return ResourceManager.GetString("str2172", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2173() As String
            Get
                Return ResourceManager.GetString("str2173", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2174() As String
            Get
                Return ResourceManager.GetString("str2174", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2175() As String
            Get
                Return ResourceManager.GetString("str2175", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2176() As String
            Get
                Return ResourceManager.GetString("str2176", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2177() As String
            Get
                Return ResourceManager.GetString("str2177", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2178() As String
            Get
                Return ResourceManager.GetString("str2178", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2179() As String
            Get
                Return ResourceManager.GetString("str2179", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str218() As String
            Get
                Return ResourceManager.GetString("str218", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2180() As String
            Get
                Return ResourceManager.GetString("str2180", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2181() As String
            Get
                Return ResourceManager.GetString("str2181", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2182() As String
            Get
                Return ResourceManager.GetString("str2182", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2183() As String
            Get
                Return ResourceManager.GetString("str2183", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2184() As String
            Get
                Return ResourceManager.GetString("str2184", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2185() As String
            Get
                Return ResourceManager.GetString("str2185", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2186() As String
            Get
                Return ResourceManager.GetString("str2186", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2187() As String
            Get
                Return ResourceManager.GetString("str2187", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2188() As String
            Get
                Return ResourceManager.GetString("str2188", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2189() As String
            Get
                Return ResourceManager.GetString("str2189", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str219() As String
            Get
                Return ResourceManager.GetString("str219", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2190() As String
            Get
                Return ResourceManager.GetString("str2190", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2191() As String
            Get
                Return ResourceManager.GetString("str2191", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2192() As String
            Get
                Return ResourceManager.GetString("str2192", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2193() As String
            Get
                Return ResourceManager.GetString("str2193", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2194() As String
            Get
                Return ResourceManager.GetString("str2194", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2195() As String
            Get
                Return ResourceManager.GetString("str2195", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2196() As String
            Get
                Return ResourceManager.GetString("str2196", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2197() As String
            Get
                Return ResourceManager.GetString("str2197", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2198() As String
            Get
                Return ResourceManager.GetString("str2198", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2199() As String
            Get
                Return ResourceManager.GetString("str2199", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str22() As String
            Get
                Return ResourceManager.GetString("str22", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str220() As String
            Get
                Return ResourceManager.GetString("str220", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2200() As String
            Get
                Return ResourceManager.GetString("str2200", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2201() As String
            Get
                Return ResourceManager.GetString("str2201", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2202() As String
            Get
                Return ResourceManager.GetString("str2202", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2203() As String
            Get
                Return ResourceManager.GetString("str2203", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2204() As String
            Get
                Return ResourceManager.GetString("str2204", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2205() As String
            Get
                Return ResourceManager.GetString("str2205", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2206() As String
            Get
                Return ResourceManager.GetString("str2206", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2207() As String
            Get
                Return ResourceManager.GetString("str2207", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2208() As String
            Get
                Return ResourceManager.GetString("str2208", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2209() As String
            Get
                Return ResourceManager.GetString("str2209", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str221() As String
            Get
                Return ResourceManager.GetString("str221", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2210() As String
            Get
                Return ResourceManager.GetString("str2210", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2211() As String
            Get
                Return ResourceManager.GetString("str2211", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2212() As String
            Get
                Return ResourceManager.GetString("str2212", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2213() As String
            Get
                Return ResourceManager.GetString("str2213", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2214() As String
            Get
                Return ResourceManager.GetString("str2214", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2215() As String
            Get
                Return ResourceManager.GetString("str2215", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2216() As String
            Get
                Return ResourceManager.GetString("str2216", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2217() As String
            Get
                Return ResourceManager.GetString("str2217", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2218() As String
            Get
                Return ResourceManager.GetString("str2218", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2219() As String
            Get
                Return ResourceManager.GetString("str2219", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str222() As String
            Get
                Return ResourceManager.GetString("str222", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2220() As String
            Get
                Return ResourceManager.GetString("str2220", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2221() As String
            Get
                Return ResourceManager.GetString("str2221", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2222() As String
            Get
                Return ResourceManager.GetString("str2222", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2223() As String
            Get
                Return ResourceManager.GetString("str2223", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2224() As String
            Get
                Return ResourceManager.GetString("str2224", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2225() As String
            Get
                Return ResourceManager.GetString("str2225", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2226() As String
            Get
                Return ResourceManager.GetString("str2226", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2227() As String
            Get
                Return ResourceManager.GetString("str2227", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2228() As String
            Get
                Return ResourceManager.GetString("str2228", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2229() As String
            Get
                Return ResourceManager.GetString("str2229", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str223() As String
            Get
                Return ResourceManager.GetString("str223", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2230() As String
            Get
                Return ResourceManager.GetString("str2230", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2231() As String
            Get
                Return ResourceManager.GetString("str2231", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2232() As String
            Get
                Return ResourceManager.GetString("str2232", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2233() As String
            Get
                Return ResourceManager.GetString("str2233", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2234() As String
            Get
                Return ResourceManager.GetString("str2234", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2235() As String
            Get
                Return ResourceManager.GetString("str2235", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2236() As String
            Get
                Return ResourceManager.GetString("str2236", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2237() As String
            Get
                Return ResourceManager.GetString("str2237", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2238() As String
            Get
                Return ResourceManager.GetString("str2238", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2239() As String
            Get
                Return ResourceManager.GetString("str2239", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str224() As String
            Get
                Return ResourceManager.GetString("str224", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2240() As String
            Get
                Return ResourceManager.GetString("str2240", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2241() As String
            Get
                Return ResourceManager.GetString("str2241", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2242() As String
            Get
                Return ResourceManager.GetString("str2242", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2243() As String
            Get
                Return ResourceManager.GetString("str2243", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2244() As String
            Get
                Return ResourceManager.GetString("str2244", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2245() As String
            Get
                Return ResourceManager.GetString("str2245", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2246() As String
            Get
                Return ResourceManager.GetString("str2246", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2247() As String
            Get
                Return ResourceManager.GetString("str2247", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2248() As String
            Get
                Return ResourceManager.GetString("str2248", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2249() As String
            Get
                Return ResourceManager.GetString("str2249", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str225() As String
            Get
                Return ResourceManager.GetString("str225", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2250() As String
            Get
                Return ResourceManager.GetString("str2250", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2251() As String
            Get
                Return ResourceManager.GetString("str2251", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2252() As String
            Get
                Return ResourceManager.GetString("str2252", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2253() As String
            Get
                Return ResourceManager.GetString("str2253", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2254() As String
            Get
                Return ResourceManager.GetString("str2254", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2255() As String
            Get
                Return ResourceManager.GetString("str2255", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2256() As String
            Get
                Return ResourceManager.GetString("str2256", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2257() As String
            Get
                Return ResourceManager.GetString("str2257", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2258() As String
            Get
                Return ResourceManager.GetString("str2258", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2259() As String
            Get
                Return ResourceManager.GetString("str2259", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str226() As String
            Get
                Return ResourceManager.GetString("str226", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2260() As String
            Get
                Return ResourceManager.GetString("str2260", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2261() As String
            Get
                Return ResourceManager.GetString("str2261", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2262() As String
            Get
                Return ResourceManager.GetString("str2262", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2263() As String
            Get
                Return ResourceManager.GetString("str2263", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2264() As String
            Get
                Return ResourceManager.GetString("str2264", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2265() As String
            Get
                Return ResourceManager.GetString("str2265", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2266() As String
            Get
                Return ResourceManager.GetString("str2266", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2267() As String
            Get
                Return ResourceManager.GetString("str2267", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2268() As String
            Get
                Return ResourceManager.GetString("str2268", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2269() As String
            Get
                Return ResourceManager.GetString("str2269", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str227() As String
            Get
                Return ResourceManager.GetString("str227", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2270() As String
            Get
                Return ResourceManager.GetString("str2270", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2271() As String
            Get
                Return ResourceManager.GetString("str2271", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2273() As String
            Get
                Return ResourceManager.GetString("str2273", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2274() As String
            Get
                Return ResourceManager.GetString("str2274", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2275() As String
            Get
                Return ResourceManager.GetString("str2275", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2276() As String
            Get
                Return ResourceManager.GetString("str2276", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2277() As String
            Get
                Return ResourceManager.GetString("str2277", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2278() As String
            Get
                Return ResourceManager.GetString("str2278", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2279() As String
            Get
                Return ResourceManager.GetString("str2279", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str228() As String
            Get
                Return ResourceManager.GetString("str228", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2280() As String
            Get
                Return ResourceManager.GetString("str2280", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2281() As String
            Get
                Return ResourceManager.GetString("str2281", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2282() As String
            Get
                Return ResourceManager.GetString("str2282", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2283() As String
            Get
                Return ResourceManager.GetString("str2283", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2284() As String
            Get
                Return ResourceManager.GetString("str2284", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2285() As String
            Get
                Return ResourceManager.GetString("str2285", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2286() As String
            Get
                Return ResourceManager.GetString("str2286", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2287() As String
            Get
                Return ResourceManager.GetString("str2287", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2288() As String
            Get
                Return ResourceManager.GetString("str2288", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2289() As String
            Get
                Return ResourceManager.GetString("str2289", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str229() As String
            Get
                Return ResourceManager.GetString("str229", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2290() As String
            Get
                Return ResourceManager.GetString("str2290", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2291() As String
            Get
                Return ResourceManager.GetString("str2291", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2292() As String
            Get
                Return ResourceManager.GetString("str2292", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2293() As String
            Get
                Return ResourceManager.GetString("str2293", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2294() As String
            Get
                Return ResourceManager.GetString("str2294", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2295() As String
            Get
                Return ResourceManager.GetString("str2295", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2296() As String
            Get
                Return ResourceManager.GetString("str2296", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2297() As String
            Get
                Return ResourceManager.GetString("str2297", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2298() As String
            Get
                Return ResourceManager.GetString("str2298", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2299() As String
            Get
                Return ResourceManager.GetString("str2299", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str23() As String
            Get
                Return ResourceManager.GetString("str23", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str230() As String
            Get
                Return ResourceManager.GetString("str230", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2300() As String
            Get
                Return ResourceManager.GetString("str2300", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2301() As String
            Get
                Return ResourceManager.GetString("str2301", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2302() As String
            Get
                Return ResourceManager.GetString("str2302", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2303() As String
            Get
                Return ResourceManager.GetString("str2303", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2304() As String
            Get
                Return ResourceManager.GetString("str2304", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2305() As String
            Get
                Return ResourceManager.GetString("str2305", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2306() As String
            Get
                Return ResourceManager.GetString("str2306", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2307() As String
            Get
                Return ResourceManager.GetString("str2307", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2308() As String
            Get
                Return ResourceManager.GetString("str2308", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2309() As String
            Get
                Return ResourceManager.GetString("str2309", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str231() As String
            Get
                Return ResourceManager.GetString("str231", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2310() As String
            Get
                Return ResourceManager.GetString("str2310", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2311() As String
            Get
                Return ResourceManager.GetString("str2311", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2312() As String
            Get
                Return ResourceManager.GetString("str2312", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2313() As String
            Get
                Return ResourceManager.GetString("str2313", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2314() As String
            Get
                Return ResourceManager.GetString("str2314", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2315() As String
            Get
                Return ResourceManager.GetString("str2315", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2316() As String
            Get
                Return ResourceManager.GetString("str2316", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2317() As String
            Get
                Return ResourceManager.GetString("str2317", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2318() As String
            Get
                Return ResourceManager.GetString("str2318", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2319() As String
            Get
                Return ResourceManager.GetString("str2319", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str232() As String
            Get
                Return ResourceManager.GetString("str232", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2320() As String
            Get
                Return ResourceManager.GetString("str2320", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2321() As String
            Get
                Return ResourceManager.GetString("str2321", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2322() As String
            Get
                Return ResourceManager.GetString("str2322", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2323() As String
            Get
                Return ResourceManager.GetString("str2323", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2324() As String
            Get
                Return ResourceManager.GetString("str2324", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2325() As String
            Get
                Return ResourceManager.GetString("str2325", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2326() As String
            Get
                Return ResourceManager.GetString("str2326", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2327() As String
            Get
                Return ResourceManager.GetString("str2327", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2328() As String
            Get
                Return ResourceManager.GetString("str2328", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2329() As String
            Get
                Return ResourceManager.GetString("str2329", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str233() As String
            Get
                Return ResourceManager.GetString("str233", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2330() As String
            Get
                Return ResourceManager.GetString("str2330", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2331() As String
            Get
                Return ResourceManager.GetString("str2331", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2332() As String
            Get
                Return ResourceManager.GetString("str2332", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2333() As String
            Get
                Return ResourceManager.GetString("str2333", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2334() As String
            Get
                Return ResourceManager.GetString("str2334", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2335() As String
            Get
                Return ResourceManager.GetString("str2335", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2336() As String
            Get
                Return ResourceManager.GetString("str2336", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2337() As String
            Get
                Return ResourceManager.GetString("str2337", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2338() As String
            Get
                Return ResourceManager.GetString("str2338", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2339() As String
            Get
                Return ResourceManager.GetString("str2339", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str234() As String
            Get
                Return ResourceManager.GetString("str234", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2340() As String
            Get
                Return ResourceManager.GetString("str2340", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2341() As String
            Get
                Return ResourceManager.GetString("str2341", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2342() As String
            Get
                Return ResourceManager.GetString("str2342", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2343() As String
            Get
                Return ResourceManager.GetString("str2343", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2344() As String
            Get
                Return ResourceManager.GetString("str2344", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2345() As String
            Get
                Return ResourceManager.GetString("str2345", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2346() As String
            Get
                Return ResourceManager.GetString("str2346", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2347() As String
            Get
                Return ResourceManager.GetString("str2347", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2348() As String
            Get
                Return ResourceManager.GetString("str2348", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2349() As String
            Get
                Return ResourceManager.GetString("str2349", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str235() As String
            Get
                Return ResourceManager.GetString("str235", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2350() As String
            Get
                Return ResourceManager.GetString("str2350", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2351() As String
            Get
                Return ResourceManager.GetString("str2351", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2352() As String
            Get
                Return ResourceManager.GetString("str2352", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2353() As String
            Get
                Return ResourceManager.GetString("str2353", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2354() As String
            Get
                Return ResourceManager.GetString("str2354", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2355() As String
            Get
                Return ResourceManager.GetString("str2355", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2358() As String
            Get
                Return ResourceManager.GetString("str2358", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2359() As String
            Get
                Return ResourceManager.GetString("str2359", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str236() As String
            Get
                Return ResourceManager.GetString("str236", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2360() As String
            Get
                Return ResourceManager.GetString("str2360", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2361() As String
            Get
                Return ResourceManager.GetString("str2361", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2362() As String
            Get
                Return ResourceManager.GetString("str2362", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2363() As String
            Get
                Return ResourceManager.GetString("str2363", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2364() As String
            Get
                Return ResourceManager.GetString("str2364", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2365() As String
            Get
                Return ResourceManager.GetString("str2365", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2366() As String
            Get
                Return ResourceManager.GetString("str2366", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2367() As String
            Get
                Return ResourceManager.GetString("str2367", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2368() As String
            Get
                Return ResourceManager.GetString("str2368", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2369() As String
            Get
                Return ResourceManager.GetString("str2369", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str237() As String
            Get
                Return ResourceManager.GetString("str237", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2370() As String
            Get
                Return ResourceManager.GetString("str2370", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2371() As String
            Get
                Return ResourceManager.GetString("str2371", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2372() As String
            Get
                Return ResourceManager.GetString("str2372", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2373() As String
            Get
                Return ResourceManager.GetString("str2373", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2374() As String
            Get
                Return ResourceManager.GetString("str2374", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2375() As String
            Get
                Return ResourceManager.GetString("str2375", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2376() As String
            Get
                Return ResourceManager.GetString("str2376", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2377() As String
            Get
                Return ResourceManager.GetString("str2377", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2378() As String
            Get
                Return ResourceManager.GetString("str2378", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2379() As String
            Get
                Return ResourceManager.GetString("str2379", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str238() As String
            Get
                Return ResourceManager.GetString("str238", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2380() As String
            Get
                Return ResourceManager.GetString("str2380", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2381() As String
            Get
                Return ResourceManager.GetString("str2381", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2382() As String
            Get
                Return ResourceManager.GetString("str2382", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str2383() As String
            Get
                Return ResourceManager.GetString("str2383", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str239() As String
            Get
                Return ResourceManager.GetString("str239", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str24() As String
            Get
                Return ResourceManager.GetString("str24", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str240() As String
            Get
                Return ResourceManager.GetString("str240", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str241() As String
            Get
                Return ResourceManager.GetString("str241", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str242() As String
            Get
                Return ResourceManager.GetString("str242", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str243() As String
            Get
                Return ResourceManager.GetString("str243", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str244() As String
            Get
                Return ResourceManager.GetString("str244", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str245() As String
            Get
                Return ResourceManager.GetString("str245", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str246() As String
            Get
                Return ResourceManager.GetString("str246", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str247() As String
            Get
                Return ResourceManager.GetString("str247", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str248() As String
            Get
                Return ResourceManager.GetString("str248", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str249() As String
            Get
                Return ResourceManager.GetString("str249", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str25() As String
            Get
                Return ResourceManager.GetString("str25", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str250() As String
            Get
                Return ResourceManager.GetString("str250", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str251() As String
            Get
                Return ResourceManager.GetString("str251", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str252() As String
            Get
                Return ResourceManager.GetString("str252", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str253() As String
            Get
                Return ResourceManager.GetString("str253", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str254() As String
            Get
                Return ResourceManager.GetString("str254", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str255() As String
            Get
                Return ResourceManager.GetString("str255", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str256() As String
            Get
                Return ResourceManager.GetString("str256", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str257() As String
            Get
                Return ResourceManager.GetString("str257", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str258() As String
            Get
                Return ResourceManager.GetString("str258", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str259() As String
            Get
                Return ResourceManager.GetString("str259", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str26() As String
            Get
                Return ResourceManager.GetString("str26", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str260() As String
            Get
                Return ResourceManager.GetString("str260", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str261() As String
            Get
                Return ResourceManager.GetString("str261", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str262() As String
            Get
                Return ResourceManager.GetString("str262", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str263() As String
            Get
                Return ResourceManager.GetString("str263", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str264() As String
            Get
                Return ResourceManager.GetString("str264", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str265() As String
            Get
                Return ResourceManager.GetString("str265", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str266() As String
            Get
                Return ResourceManager.GetString("str266", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str267() As String
            Get
                Return ResourceManager.GetString("str267", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str268() As String
            Get
                Return ResourceManager.GetString("str268", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str269() As String
            Get
                Return ResourceManager.GetString("str269", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str27() As String
            Get
                Return ResourceManager.GetString("str27", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str270() As String
            Get
                Return ResourceManager.GetString("str270", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str271() As String
            Get
                Return ResourceManager.GetString("str271", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str273() As String
            Get
                Return ResourceManager.GetString("str273", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str274() As String
            Get
                Return ResourceManager.GetString("str274", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str275() As String
            Get
                Return ResourceManager.GetString("str275", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str276() As String
            Get
                Return ResourceManager.GetString("str276", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str277() As String
            Get
                Return ResourceManager.GetString("str277", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str278() As String
            Get
                Return ResourceManager.GetString("str278", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str279() As String
            Get
                Return ResourceManager.GetString("str279", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str28() As String
            Get
                Return ResourceManager.GetString("str28", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str280() As String
            Get
                Return ResourceManager.GetString("str280", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str281() As String
            Get
                Return ResourceManager.GetString("str281", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str282() As String
            Get
                Return ResourceManager.GetString("str282", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str283() As String
            Get
                Return ResourceManager.GetString("str283", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str284() As String
            Get
                Return ResourceManager.GetString("str284", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str285() As String
            Get
                Return ResourceManager.GetString("str285", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str286() As String
            Get
                Return ResourceManager.GetString("str286", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str287() As String
            Get
                Return ResourceManager.GetString("str287", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str288() As String
            Get
                Return ResourceManager.GetString("str288", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str289() As String
            Get
                Return ResourceManager.GetString("str289", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str29() As String
            Get
                Return ResourceManager.GetString("str29", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str290() As String
            Get
                Return ResourceManager.GetString("str290", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str291() As String
            Get
                Return ResourceManager.GetString("str291", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str292() As String
            Get
                Return ResourceManager.GetString("str292", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str293() As String
            Get
                Return ResourceManager.GetString("str293", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str294() As String
            Get
                Return ResourceManager.GetString("str294", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str295() As String
            Get
                Return ResourceManager.GetString("str295", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str296() As String
            Get
                Return ResourceManager.GetString("str296", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str297() As String
            Get
                Return ResourceManager.GetString("str297", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str298() As String
            Get
                Return ResourceManager.GetString("str298", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str299() As String
            Get
                Return ResourceManager.GetString("str299", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str3() As String
            Get
                Return ResourceManager.GetString("str3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str30() As String
            Get
                Return ResourceManager.GetString("str30", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str300() As String
            Get
                Return ResourceManager.GetString("str300", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str301() As String
            Get
                Return ResourceManager.GetString("str301", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str302() As String
            Get
                Return ResourceManager.GetString("str302", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str303() As String
            Get
                Return ResourceManager.GetString("str303", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str304() As String
            Get
                Return ResourceManager.GetString("str304", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str305() As String
            Get
                Return ResourceManager.GetString("str305", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str306() As String
            Get
                Return ResourceManager.GetString("str306", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str307() As String
            Get
                Return ResourceManager.GetString("str307", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str308() As String
            Get
                Return ResourceManager.GetString("str308", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str309() As String
            Get
                Return ResourceManager.GetString("str309", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str31() As String
            Get
                Return ResourceManager.GetString("str31", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str310() As String
            Get
                Return ResourceManager.GetString("str310", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str311() As String
            Get
                Return ResourceManager.GetString("str311", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str312() As String
            Get
                Return ResourceManager.GetString("str312", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str313() As String
            Get
                Return ResourceManager.GetString("str313", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str314() As String
            Get
                Return ResourceManager.GetString("str314", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str315() As String
            Get
                Return ResourceManager.GetString("str315", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str316() As String
            Get
                Return ResourceManager.GetString("str316", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str317() As String
            Get
                Return ResourceManager.GetString("str317", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str318() As String
            Get
                Return ResourceManager.GetString("str318", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str319() As String
            Get
                Return ResourceManager.GetString("str319", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str32() As String
            Get
                Return ResourceManager.GetString("str32", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str320() As String
            Get
                Return ResourceManager.GetString("str320", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str321() As String
            Get
                Return ResourceManager.GetString("str321", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str322() As String
            Get
                Return ResourceManager.GetString("str322", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str323() As String
            Get
                Return ResourceManager.GetString("str323", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str324() As String
            Get
                Return ResourceManager.GetString("str324", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str325() As String
            Get
                Return ResourceManager.GetString("str325", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str326() As String
            Get
                Return ResourceManager.GetString("str326", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str327() As String
            Get
                Return ResourceManager.GetString("str327", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str328() As String
            Get
                Return ResourceManager.GetString("str328", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str329() As String
            Get
                Return ResourceManager.GetString("str329", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str33() As String
            Get
                Return ResourceManager.GetString("str33", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str330() As String
            Get
                Return ResourceManager.GetString("str330", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str331() As String
            Get
                Return ResourceManager.GetString("str331", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str332() As String
            Get
                Return ResourceManager.GetString("str332", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str333() As String
            Get
                Return ResourceManager.GetString("str333", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str334() As String
            Get
                Return ResourceManager.GetString("str334", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str335() As String
            Get
                Return ResourceManager.GetString("str335", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str336() As String
            Get
                Return ResourceManager.GetString("str336", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str337() As String
            Get
                Return ResourceManager.GetString("str337", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str338() As String
            Get
                Return ResourceManager.GetString("str338", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str339() As String
            Get
                Return ResourceManager.GetString("str339", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str34() As String
            Get
                Return ResourceManager.GetString("str34", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str340() As String
            Get
                Return ResourceManager.GetString("str340", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str341() As String
            Get
                Return ResourceManager.GetString("str341", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str342() As String
            Get
                Return ResourceManager.GetString("str342", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str343() As String
            Get
                Return ResourceManager.GetString("str343", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str344() As String
            Get
                Return ResourceManager.GetString("str344", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str345() As String
            Get
                Return ResourceManager.GetString("str345", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str346() As String
            Get
                Return ResourceManager.GetString("str346", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str347() As String
            Get
                Return ResourceManager.GetString("str347", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str348() As String
            Get
                Return ResourceManager.GetString("str348", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str349() As String
            Get
                Return ResourceManager.GetString("str349", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str35() As String
            Get
                Return ResourceManager.GetString("str35", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str350() As String
            Get
                Return ResourceManager.GetString("str350", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str351() As String
            Get
                Return ResourceManager.GetString("str351", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str352() As String
            Get
                Return ResourceManager.GetString("str352", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str353() As String
            Get
                Return ResourceManager.GetString("str353", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str354() As String
            Get
                Return ResourceManager.GetString("str354", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str355() As String
            Get
                Return ResourceManager.GetString("str355", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str358() As String
            Get
                Return ResourceManager.GetString("str358", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str359() As String
            Get
                Return ResourceManager.GetString("str359", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str36() As String
            Get
                Return ResourceManager.GetString("str36", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str360() As String
            Get
                Return ResourceManager.GetString("str360", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str361() As String
            Get
                Return ResourceManager.GetString("str361", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str362() As String
            Get
                Return ResourceManager.GetString("str362", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str363() As String
            Get
                Return ResourceManager.GetString("str363", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str364() As String
            Get
                Return ResourceManager.GetString("str364", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str365() As String
            Get
                Return ResourceManager.GetString("str365", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str366() As String
            Get
                Return ResourceManager.GetString("str366", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str367() As String
            Get
                Return ResourceManager.GetString("str367", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str368() As String
            Get
                Return ResourceManager.GetString("str368", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str369() As String
            Get
                Return ResourceManager.GetString("str369", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str37() As String
            Get
                Return ResourceManager.GetString("str37", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str370() As String
            Get
                Return ResourceManager.GetString("str370", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str371() As String
            Get
                Return ResourceManager.GetString("str371", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str372() As String
            Get
                Return ResourceManager.GetString("str372", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str373() As String
            Get
                Return ResourceManager.GetString("str373", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str374() As String
            Get
                Return ResourceManager.GetString("str374", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str375() As String
            Get
                Return ResourceManager.GetString("str375", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str376() As String
            Get
                Return ResourceManager.GetString("str376", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str377() As String
            Get
                Return ResourceManager.GetString("str377", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str378() As String
            Get
                Return ResourceManager.GetString("str378", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str379() As String
            Get
                Return ResourceManager.GetString("str379", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str38() As String
            Get
                Return ResourceManager.GetString("str38", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str380() As String
            Get
                Return ResourceManager.GetString("str380", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str381() As String
            Get
                Return ResourceManager.GetString("str381", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str382() As String
            Get
                Return ResourceManager.GetString("str382", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str383() As String
            Get
                Return ResourceManager.GetString("str383", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str39() As String
            Get
                Return ResourceManager.GetString("str39", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str40() As String
            Get
                Return ResourceManager.GetString("str40", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str41() As String
            Get
                Return ResourceManager.GetString("str41", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str42() As String
            Get
                Return ResourceManager.GetString("str42", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str43() As String
            Get
                Return ResourceManager.GetString("str43", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str44() As String
            Get
                Return ResourceManager.GetString("str44", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str45() As String
            Get
                Return ResourceManager.GetString("str45", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str46() As String
            Get
                Return ResourceManager.GetString("str46", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str47() As String
            Get
                Return ResourceManager.GetString("str47", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str48() As String
            Get
                Return ResourceManager.GetString("str48", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str49() As String
            Get
                Return ResourceManager.GetString("str49", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str5() As String
            Get
                Return ResourceManager.GetString("str5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str50() As String
            Get
                Return ResourceManager.GetString("str50", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str51() As String
            Get
                Return ResourceManager.GetString("str51", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str52() As String
            Get
                Return ResourceManager.GetString("str52", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str53() As String
            Get
                Return ResourceManager.GetString("str53", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str54() As String
            Get
                Return ResourceManager.GetString("str54", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str55() As String
            Get
                Return ResourceManager.GetString("str55", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str56() As String
            Get
                Return ResourceManager.GetString("str56", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str57() As String
            Get
                Return ResourceManager.GetString("str57", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str58() As String
            Get
                Return ResourceManager.GetString("str58", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str59() As String
            Get
                Return ResourceManager.GetString("str59", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str60() As String
            Get
                Return ResourceManager.GetString("str60", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str61() As String
            Get
                Return ResourceManager.GetString("str61", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str62() As String
            Get
                Return ResourceManager.GetString("str62", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str63() As String
            Get
                Return ResourceManager.GetString("str63", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str64() As String
            Get
                Return ResourceManager.GetString("str64", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str65() As String
            Get
                Return ResourceManager.GetString("str65", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str66() As String
            Get
                Return ResourceManager.GetString("str66", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str67() As String
            Get
                Return ResourceManager.GetString("str67", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str68() As String
            Get
                Return ResourceManager.GetString("str68", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str69() As String
            Get
                Return ResourceManager.GetString("str69", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str71() As String
            Get
                Return ResourceManager.GetString("str71", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str72() As String
            Get
                Return ResourceManager.GetString("str72", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str73() As String
            Get
                Return ResourceManager.GetString("str73", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str74() As String
            Get
                Return ResourceManager.GetString("str74", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str75() As String
            Get
                Return ResourceManager.GetString("str75", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str76() As String
            Get
                Return ResourceManager.GetString("str76", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str77() As String
            Get
                Return ResourceManager.GetString("str77", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str78() As String
            Get
                Return ResourceManager.GetString("str78", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str79() As String
            Get
                Return ResourceManager.GetString("str79", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str8() As String
            Get
                Return ResourceManager.GetString("str8", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str80() As String
            Get
                Return ResourceManager.GetString("str80", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str81() As String
            Get
                Return ResourceManager.GetString("str81", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str82() As String
            Get
                Return ResourceManager.GetString("str82", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str83() As String
            Get
                Return ResourceManager.GetString("str83", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str84() As String
            Get
                Return ResourceManager.GetString("str84", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str85() As String
            Get
                Return ResourceManager.GetString("str85", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str86() As String
            Get
                Return ResourceManager.GetString("str86", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str87() As String
            Get
                Return ResourceManager.GetString("str87", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str88() As String
            Get
                Return ResourceManager.GetString("str88", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str89() As String
            Get
                Return ResourceManager.GetString("str89", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str9() As String
            Get
                Return ResourceManager.GetString("str9", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str90() As String
            Get
                Return ResourceManager.GetString("str90", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str91() As String
            Get
                Return ResourceManager.GetString("str91", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str92() As String
            Get
                Return ResourceManager.GetString("str92", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str93() As String
            Get
                Return ResourceManager.GetString("str93", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str94() As String
            Get
                Return ResourceManager.GetString("str94", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str95() As String
            Get
                Return ResourceManager.GetString("str95", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str96() As String
            Get
                Return ResourceManager.GetString("str96", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str97() As String
            Get
                Return ResourceManager.GetString("str97", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str98() As String
            Get
                Return ResourceManager.GetString("str98", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str99() As String
            Get
                Return ResourceManager.GetString("str99", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
