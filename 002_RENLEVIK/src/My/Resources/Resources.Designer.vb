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
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("RENLEVIK.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property _200mm_Coil_Winder_MK6_d2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_200mm_Coil_Winder_MK6_d2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _45_200mm_Coil_Winder_MK6_d2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("45-200mm-Coil-Winder-MK6-d2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _45custommachine() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("45custommachine", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _45LQ_Quad_MK2__() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("45LQ-Quad-MK2- ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _45x5Quad_Winder_Update_Render1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("45x5Quad-Winder-Update-Render1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _45x5Quad_Winder2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("45x5Quad-Winder2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _45x6Mini_Coil_Winder_Option2small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("45x6Mini-Coil-Winder-Option2small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _45x6SF_CNC200mmCW_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("45x6SF-CNC200mmCW-2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _45x6SF_CNC200mmCWMK5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("45x6SF-CNC200mmCWMK5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _9x5Quad_Winder2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("9x5Quad-Winder2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _9x6Mini_Coil_Winder_Option2small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("9x6Mini-Coil-Winder-Option2small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _9x6SF_CNC200mmCW_2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("9x6SF-CNC200mmCW-2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _9x6SF_CNC200mmCWMK5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("9x6SF-CNC200mmCWMK5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _resume() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_resume", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _stop() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("_stop", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property anigif1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("anigif1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property anigif10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("anigif10", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property anigif5() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("anigif5", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property anistatic() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("anistatic", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bobbindiL1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bobbindiL1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bobbindiL2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bobbindiL2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bobbindim1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bobbindim1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bobbindim2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bobbindim2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bobbindim3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("bobbindim3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property closedloopservo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("closedloopservo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property closedloopsteppermotor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("closedloopsteppermotor", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CyvaLorlimitedlogo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CyvaLorlimitedlogo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CyvaLorlimitedlogoS() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CyvaLorlimitedlogoS", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CyvaLorlimitedlogoS1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CyvaLorlimitedlogoS1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property coildim1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("coildim1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property coildim11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("coildim11", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property coildim2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("coildim2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cortex() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("cortex", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property custommachine() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("custommachine", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property degreeMinus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("degreeMinus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property degreeplus() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("degreeplus", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property downarrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("downarrow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property downarrow_dis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("downarrow-dis", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gettestrlargespinnerorange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("gettestrlargespinnerorange", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property helpme() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("helpme", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property home() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("home", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leftarrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leftarrow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leftarrow_dis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leftarrow-dis", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property leftarrow1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("leftarrow1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LVDT_Coil() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LVDT_Coil", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MiniCoilWinderOption2small() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("MiniCoilWinderOption2small", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property New_Bobbin_Resize() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("New Bobbin-Resize", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property New_Pickup_Resize() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("New Pickup-Resize", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property openloopstepper() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("openloopstepper", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ORTHOCYCLIC_METHOD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ORTHOCYCLIC METHOD", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ORTHOCYCLIC_METHOD1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ORTHOCYCLIC METHOD1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ORTHOCYCLIC_METHOD2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ORTHOCYCLIC METHOD2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ORTHOCYCLIC_METHOD3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ORTHOCYCLIC METHOD3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property padlock() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("padlock", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property padlock1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("padlock1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pause() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("pause", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Q() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Q", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rightarrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rightarrow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rightarrow_dis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rightarrow-dis", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rightarrow1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("rightarrow1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SFCNC200mmCW() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SFCNC200mmCW", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SMALLclosedloopservo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SMALLclosedloopservo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SMALLclosedloopsteppermotor() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SMALLclosedloopsteppermotor", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SMALLopenloopstepper() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SMALLopenloopstepper", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property smallORTHOCYCLIC_METHOD() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smallORTHOCYCLIC METHOD", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property smallORTHOCYCLIC_METHOD2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("smallORTHOCYCLIC METHOD2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property start() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("start", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property STM30F4Series() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("STM30F4Series", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property STM30F4Series2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("STM30F4Series2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property uparrow() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uparrow", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property uparrow_dis() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("uparrow-dis", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property VariablePitch() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VariablePitch", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
