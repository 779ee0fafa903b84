namespace RENLEVIK.My.Resources
{
    [global::Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")]
    [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
    [global::Microsoft.VisualBasic.HideModuleNameAttribute()]
    internal static class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;

        private static global::System.Globalization.CultureInfo resourceCulture;

        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Resources.ResourceManager ResourceManager
        {
            get
            {
                if (object.ReferenceEquals(resourceMan, null))
                {
                    global::System.Resources.ResourceManager temp = new global::System.Resources.ResourceManager("RENLEVIK.Resources", typeof(Resources).Assembly);
                    resourceMan = temp;
                }
                return resourceMan;
            }
        }

        [global::System.ComponentModel.EditorBrowsableAttribute(global::System.ComponentModel.EditorBrowsableState.Advanced)]
        internal static global::System.Globalization.CultureInfo Culture
        {
            get
            {
                return resourceCulture;
            }
            set
            {
                resourceCulture = value;
            }
        }

        internal static global::System.Drawing.Bitmap _9x5Quad_Winder_Update_Render1
        {
            get
            {
                object obj = ResourceManager.GetObject("9x5Quad-Winder-Update-Render1", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap _9x6Mini_Coil_Winder_Option2small
        {
            get
            {
                object obj = ResourceManager.GetObject("9x6Mini-Coil-Winder-Option2small", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap _9x6SF_CNC200mmCW_2
        {
            get
            {
                object obj = ResourceManager.GetObject("9x6SF-CNC200mmCW-2", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap _9x6SF_CNC200mmCWMK5
        {
            get
            {
                object obj = ResourceManager.GetObject("9x6SF-CNC200mmCWMK5", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap _resume
        {
            get
            {
                object obj = ResourceManager.GetObject("_resume", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap _stop
        {
            get
            {
                object obj = ResourceManager.GetObject("_stop", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap anigif1
        {
            get
            {
                object obj = ResourceManager.GetObject("anigif1", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap anigif10
        {
            get
            {
                object obj = ResourceManager.GetObject("anigif10", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap anigif5
        {
            get
            {
                object obj = ResourceManager.GetObject("anigif5", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap anistatic
        {
            get
            {
                object obj = ResourceManager.GetObject("anistatic", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap bobbindiL1
        {
            get
            {
                object obj = ResourceManager.GetObject("bobbindiL1", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap bobbindiL2
        {
            get
            {
                object obj = ResourceManager.GetObject("bobbindiL2", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap bobbindim1
        {
            get
            {
                object obj = ResourceManager.GetObject("bobbindim1", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap bobbindim2
        {
            get
            {
                object obj = ResourceManager.GetObject("bobbindim2", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap bobbindim3
        {
            get
            {
                object obj = ResourceManager.GetObject("bobbindim3", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap closedloopservo
        {
            get
            {
                object obj = ResourceManager.GetObject("closedloopservo", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap closedloopsteppermotor
        {
            get
            {
                object obj = ResourceManager.GetObject("closedloopsteppermotor", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap CyvaLorlimitedlogo
        {
            get
            {
                object obj = ResourceManager.GetObject("CyvaLorlimitedlogo", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap CyvaLorlimitedlogoS
        {
            get
            {
                object obj = ResourceManager.GetObject("CyvaLorlimitedlogoS", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap CyvaLorlimitedlogoS1
        {
            get
            {
                object obj = ResourceManager.GetObject("CyvaLorlimitedlogoS1", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap coildim1
        {
            get
            {
                object obj = ResourceManager.GetObject("coildim1", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap coildim11
        {
            get
            {
                object obj = ResourceManager.GetObject("coildim11", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap coildim2
        {
            get
            {
                object obj = ResourceManager.GetObject("coildim2", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap cortex
        {
            get
            {
                object obj = ResourceManager.GetObject("cortex", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap degreeMinus
        {
            get
            {
                object obj = ResourceManager.GetObject("degreeMinus", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap degreeplus
        {
            get
            {
                object obj = ResourceManager.GetObject("degreeplus", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap downarrow
        {
            get
            {
                object obj = ResourceManager.GetObject("downarrow", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap gettestrlargespinnerorange
        {
            get
            {
                object obj = ResourceManager.GetObject("gettestrlargespinnerorange", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap helpme
        {
            get
            {
                object obj = ResourceManager.GetObject("helpme", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap home
        {
            get
            {
                object obj = ResourceManager.GetObject("home", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap leftarrow
        {
            get
            {
                object obj = ResourceManager.GetObject("leftarrow", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap leftarrow1
        {
            get
            {
                object obj = ResourceManager.GetObject("leftarrow1", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap MiniCoilWinderOption2small
        {
            get
            {
                object obj = ResourceManager.GetObject("MiniCoilWinderOption2small", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap openloopstepper
        {
            get
            {
                object obj = ResourceManager.GetObject("openloopstepper", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap padlock
        {
            get
            {
                object obj = ResourceManager.GetObject("padlock", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap padlock1
        {
            get
            {
                object obj = ResourceManager.GetObject("padlock1", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap pause
        {
            get
            {
                object obj = ResourceManager.GetObject("pause", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap Q
        {
            get
            {
                object obj = ResourceManager.GetObject("Q", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap rightarrow
        {
            get
            {
                object obj = ResourceManager.GetObject("rightarrow", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap rightarrow1
        {
            get
            {
                object obj = ResourceManager.GetObject("rightarrow1", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap SFCNC200mmCW
        {
            get
            {
                object obj = ResourceManager.GetObject("SFCNC200mmCW", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap SMALLclosedloopservo
        {
            get
            {
                object obj = ResourceManager.GetObject("SMALLclosedloopservo", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap SMALLclosedloopsteppermotor
        {
            get
            {
                object obj = ResourceManager.GetObject("SMALLclosedloopsteppermotor", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap SMALLopenloopstepper
        {
            get
            {
                object obj = ResourceManager.GetObject("SMALLopenloopstepper", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap start
        {
            get
            {
                object obj = ResourceManager.GetObject("start", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap STM30F4Series
        {
            get
            {
                object obj = ResourceManager.GetObject("STM30F4Series", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap STM30F4Series2
        {
            get
            {
                object obj = ResourceManager.GetObject("STM30F4Series2", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }

        internal static global::System.Drawing.Bitmap uparrow
        {
            get
            {
                object obj = ResourceManager.GetObject("uparrow", resourceCulture);
                return ((global::System.Drawing.Bitmap)(obj));
            }
        }
    }
}
