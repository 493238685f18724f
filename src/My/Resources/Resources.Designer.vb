Namespace My.Resources
    
    '''<summary>
    '''  一个强类型的资源类，用于查找本地化的字符串等。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  返回此类使用的缓存的 ResourceManager 实例。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(ribbonpad.ProtectionHost.StringTable.GetString(686240), GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  使用此强类型资源类，为所有资源查找
        '''  重写当前线程的 CurrentUICulture 属性。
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
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _0_数据维护() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686282), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _0_色盘() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686298), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _0_视频() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686310), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00038() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686322), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00040() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686336), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00137() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686350), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00138() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686364), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00194() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686378), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00238() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686392), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image002382() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686406), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00316() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686422), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00317() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686436), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00319() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686450), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00624() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686464), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image00644() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686478), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image01081() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686492), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image01714() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686506), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image021641() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686520), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image07440() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686536), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image074401() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686550), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _0停泊按钮() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686566), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _0停泊按钮1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686580), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Icon 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property EasyIconCn48Icon() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686596), resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _24_工程() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686666), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _24_结论() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686680), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property IcbcImage129() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686694), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _32_用户报表() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686716), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _32同行交流() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686734), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _32女qq() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686750), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image33Png2088() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686764), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _33撤销() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686788), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _33显示明细8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686800), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _33显示行颜色8() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686818), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _33查找9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686838), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _33标记不计项() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686852), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _33色盘() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686870), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _33重做0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686882), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _33默认视图2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686896), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image3Png0023() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686914), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image3Png0024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686936), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image3Png0035() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686958), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image3Png0054() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(686980), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image3Png0086() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687002), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _3卡() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687024), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _3商业广告() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687032), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _3商业广告1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687046), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _3花絮() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687062), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image4Png0517() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687072), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image4Png0653() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687094), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image4Png1038() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687116), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Image4Png1083() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687138), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _4软件定制() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687160), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _64微博() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687174), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property ItMyComImage666() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687186), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _66png_0060() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687222), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property MsnImage6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687246), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property MsnImage6Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687258), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _6传真机() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687272), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _6电话机() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687284), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _6苹果() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687296), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _88_32_微博() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687306), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _888行颜色() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687326), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _888行颜色清空() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687342), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _88chinaz14_1_() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687362), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _88iPhone_Apple() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687392), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property ItMyComImage88() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687424), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property MsnImage88() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687458), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _88png_0060() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687472), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _88传真机() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687496), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _88电话机() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687510), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _899msn副本() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687524), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _9_报表取费2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687544), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _9_报表封面2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687562), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _9_报表计算表2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687580), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _9_报表说明2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687600), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property _反选标记() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687618), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property AbchinaImage129() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687632), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property blue_loading() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687658), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property BocImage129() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687686), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property CcbImage129() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687704), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Document() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687722), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property OpenExistingPlace() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687742), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PngImage0023() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687780), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PngImage0024() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687800), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PngImage0054() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687820), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PngImage0086() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687840), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PngImage0089() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687860), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PngImage0090() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687880), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PngImage0232() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687900), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PngImage1103() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687920), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PngImage11031() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687940), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property PsbcImage129() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687962), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Byte[] 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property SysBytes() As Byte()
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687982), resourceCulture)
                Return CType(obj,Byte())
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property Unpinned() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(687992), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 五金手册() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688012), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 供应商报表() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688024), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 保存() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688038), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 保温() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688046), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 停泊智能窗1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688054), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 全部标记() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688070), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 单位() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688082), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 取消标记() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688090), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 另存为() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688102), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 向上() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688112), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 向下() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688120), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 咖啡21() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688128), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 土方() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688140), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 存入工程模板() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688148), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 客户报表() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688164), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 小_标记不计项() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688176), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 展开() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688194), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 工程报表() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688202), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 房子_daikai() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688214), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 房子_gbi() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688236), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 房子_xinjian() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688252), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 折叠() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688276), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 提示图() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688284), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 提示图2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688294), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 撤销() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688306), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 支付宝() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688314), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 文件关联999() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688324), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 日历() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688342), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 显示智能窗() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688350), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 最后24_构件() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688364), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 最后32_报表文件夹() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688382), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 最近工程() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688406), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 查找9() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688418), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 模板() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688428), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 深思logo新b() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688436), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 管理员() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688456), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 红房子png() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688466), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 红房子png1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688482), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 组后32_报表文件夹2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688500), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 网站1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688526), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 联系我们32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688536), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 联系我们321() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688552), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 腾讯QQ图标下载5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688570), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 腾讯QQ图标下载6() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688592), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 自动完成1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688614), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 花絮1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688628), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 计算器() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688638), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 财务报表() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688648), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 购买() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688660), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 载入定额() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688668), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 选项() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688680), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 邮件() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688688), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  查找 System.Drawing.Bitmap 类型的本地化资源。
        '''</summary>
        Friend ReadOnly Property 重做0() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject(ribbonpad.ProtectionHost.StringTable.GetString(688696), resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
