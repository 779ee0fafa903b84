/*
 * Shows a settings dialog for coil winding parameters and keeps them as string values under one
 * per-user registry key. The constructor fills the controls through LoadKeys, which reads each
 * value with GetSubkey and falls back to the control's current text or a fixed default when a
 * value is absent. Okay_but_Click checks every numeric field, writes all values with SetSubkey and
 * closes with a true dialog result only when every check passes. The Get_ methods then parse the
 * control contents, and the Loading flag keeps the radio click handlers inert while LoadKeys sets
 * the controls.
 */
using System;
using System.Windows;
using Microsoft.Win32;
using System.Text.RegularExpressions;
using System.Windows.Controls;


namespace CoilGenerator
{
    /// <summary>
    /// Interaction logic for StartUp.xaml
    /// </summary>
    public partial class StartUp : Window
    {
        /// <summary>
        /// Raised for the duration of LoadKeys so the radio click handlers skip their own updates
        /// while stored values are applied.
        /// </summary>
        bool Loading;
        /// <summary>
        /// Registry value names and the strings stored under them; GetSubkey's switch repeats the
        /// name literals, so renaming one here without its matching case loses that fallback.
        /// </summary>
        private string WireResName = "WireRes3D";
        private string ResName = "Res3D";
        private string LTName = "LineThick3D";
        private string WiresizeName = "Wiresize3D";
        private string WireheightName = "Wireheight3D";
        private string CoreDiameterName = "BobbinDiameter3D";
        private string CoreTypeName = "CoreType3D";
        private string StandardCoreName = "Standard";
        private string AirCoreName = "Air";
        private string WireTypeName = "WireType3D";
        private string RoundTypeName = "Round3D";
        private string FlatTypeName = "Flat3D";
        private string SingleLayerWindName = "SingleLayerWinding3D";

        public StartUp()
        {
            InitializeComponent();
            LoadKeys();
        }
        /// <summary>
        /// When a value is missing, GetSubkey hands back the control's current text, so the
        /// defaults already in the controls stay in place.
        /// </summary>
        void LoadKeys()
        {
            Loading = true;
            Wiresize_Input.Text = GetSubkey(WiresizeName);
            Core_Input.Text = GetSubkey(CoreDiameterName);
            WireHeight_Input.Text = GetSubkey(WireheightName);
            R_Wire_res.Text = GetSubkey(WireResName);
            R_res.Text = GetSubkey(ResName);
            R_Line_Thickness.Text = GetSubkey(LTName);
            // Any stored text other than Standard selects Air, so a missing registry key, for
            // which GetSubkey returns Error, also lands on Air; the wire type check below likewise
            // falls to flat wire for anything but Round3D.
            if (GetSubkey(CoreTypeName) == StandardCoreName)
            {
                Standard_Coil_rb.IsChecked = true;
                Air_Coil_rb.IsChecked = false;
            }
            else
            {
                Standard_Coil_rb.IsChecked = false;
                Air_Coil_rb.IsChecked = true;
            }
            if (GetSubkey(WireTypeName) == RoundTypeName)
            {
                Round_W_rb.IsChecked = true;
                Flat_W_rb.IsChecked = false;
            }
            else
            {
                Round_W_rb.IsChecked = false;
                Flat_W_rb.IsChecked = true;
                // Only flat wire takes a separate height, so its input is enabled here; setting
                // Flat_W_rb also raises its Checked handler, which shows the warning label.
                WireHeight_stack.IsEnabled = true;
            }
            // Stored as the literal strings true and false; any other text reads as unchecked.
            if (GetSubkey(SingleLayerWindName) == "true") SingleLayer_ch.IsChecked = true;
            else SingleLayer_ch.IsChecked = false;
            Loading = false;
        }
        /// <summary>
        /// CreateSubKey opens the key for writing, creating it if it does not exist, and every
        /// value is written as a string.
        /// </summary>
        void SetSubkey(string KeyName, string KeyValue)
        {
            RegistryKey key = Registry.CurrentUser.CreateSubKey("Software\\CyvaLor\\CNC Coil Winder Arm");
            key.SetValue(KeyName, KeyValue);
            key.Close();
        }
        /// <summary>
        /// Linear scan of the key's value names using an exact, case-sensitive comparison.
        /// </summary>
        bool CheckValueExists(RegistryKey key, string Vname)
        {
            foreach (string s in key.GetValueNames())
            {
                if (s == Vname)
                {
                    return true;
                }
            }
            return false;
        }
        /// <summary>
        /// Returns the stored string, or a fallback when the value is absent: the matching
        /// control's current text for numeric fields, Standard for core type, Round3D for wire type
        /// and false for single-layer; an unknown name yields an empty string.
        /// </summary>
        string GetSubkey(string Keyname)
        {
            // Opened read-only; the result is null when the key does not exist.
            RegistryKey key = Registry.CurrentUser.OpenSubKey("Software\\CyvaLor\\CNC Coil Winder Arm");
            if (key != null)
            {
                if (CheckValueExists(key, Keyname))
                {
                    String KeyValue = key.GetValue(Keyname).ToString();
                    key.Close();
                    return KeyValue;
                }

                String result = "";
                switch (Keyname)
                {
                    case "Wiresize3D":
                        result = Wiresize_Input.Text;
                        break;
                    case "Wireheight3D":
                        result = WireHeight_Input.Text;
                        break;
                    case "BobbinDiameter3D":
                        result = Core_Input.Text;
                        break;
                    case "CoreType3D":
                        result = StandardCoreName;
                        break;
                    case "WireType3D":
                        result = RoundTypeName;
                        break;
                    case "WireRes3D":
                        result = R_Wire_res.Text;
                        break;
                    case "Res3D":
                        result = R_res.Text;
                        break;
                    case "LineThick3D":
                        result = R_Line_Thickness.Text;
                        break;
                    case "SingleLayerWinding3D":
                        result = "false";
                        break;
                }
                key.Close();
                return result;
            }
            else
            {
                // Returned for every name when the key itself is missing, so LoadKeys puts Error
                // into each text box instead of keeping the defaults.
                return "Error";
            }
        }
        /// <summary>
        /// Matches any run of characters other than digits, dot and minus; IsTextAllowed is true
        /// when none occur, so 1.5 and -3 pass, 1e3 does not, and an empty string passes.
        /// </summary>
        static readonly Regex _regex = new Regex("[^0-9.-]+"); //regex that matches disallowed text
        private static bool IsTextAllowed(string text)
        {
            return !_regex.IsMatch(text);
        }
        /// <summary>
        /// Accepts only text that parses to a number above zero: 0 and -1 return false from the
        /// comparison, while empty text or letters return false through the caught conversion
        /// exception.
        /// </summary>
        private static bool IsTextConvertable(string text)
        {
            double x = 0;
            try
            {
                x = System.Convert.ToDouble(text);
                if (x <= 0)
                {
                    return false;
                }
                else
                {
                    return true;
                }
            }
            catch
            {
                return false;
            }
        }

        /// <summary>
        /// Each flag below is true when its field is valid, despite the names ending in Error; the
        /// two minimum-resolution flags start true and are cleared only by the checks that follow.
        /// </summary>
        public void Okay_but_Click(object sender, RoutedEventArgs e)
        {
            bool WireSizeError = false;
            bool CoreSizeError = false;
            bool WireHeights = false;
            bool WireRes = false;
            bool Res = false;
            bool LT = false;
            bool WireRes2 = true;
            bool Res2 = true;

            WireSizeError = IsTextConvertable(Wiresize_Input.Text);
            CoreSizeError = IsTextConvertable(Core_Input.Text);
            WireHeights = IsTextConvertable(WireHeight_Input.Text);
            WireRes = IsTextConvertable(R_Wire_res.Text);
            Res = IsTextConvertable(R_res.Text);
            LT = IsTextConvertable(R_Line_Thickness.Text);

            // Resolution is truncated to a whole number and written back to the box before the
            // minimum check, e.g. 4.7 becomes 4 and passes, while 2.9 becomes 2 and fails because
            // the threshold is 3.
            if (WireRes == true)
            {
                R_Wire_res.Text = Convert.ToString(Math.Floor(Convert.ToDouble(R_Wire_res.Text)));
                if (Convert.ToInt32(R_Wire_res.Text) < 3) WireRes2 = false;
            }

            if (Res == true)
            {
                R_res.Text = Convert.ToString(Math.Floor(Convert.ToDouble(R_res.Text)));
                if (Convert.ToInt32(R_res.Text) < 3) Res2 = false;
            }
                
               

            // A single message lists every failing field, showing the resolution texts already
            // truncated; in this branch nothing is saved and the dialog stays open.
            if ((WireSizeError != true) || (WireHeights != true) || (CoreSizeError != true) || (WireRes != true) || (Res != true) || (LT != true) || (WireRes2 != true) || (Res2 != true))
                {
                    MessageBox.Show("Invalid Parameters:" +
                     ((WireSizeError != true) ? "" + Environment.NewLine + "Wiresize " + Wiresize_Input.Text + " is invalid." : "") +
                     ((WireHeights != true) ? "" + Environment.NewLine + "Wireheight " + WireHeight_Input.Text + " is invalid." : "") +
                     ((CoreSizeError != true) ? "" + Environment.NewLine + "Diameter " + Core_Input.Text + " is invalid." : "") +
                     ((WireRes != true) ? "" + Environment.NewLine + "Wire Resolution " + R_Wire_res.Text + " is invalid." : "") +
                     ((Res != true) ? "" + Environment.NewLine + "Resolution " + R_res.Text + " is invalid." : "") +
                     ((LT != true) ? "" + Environment.NewLine + "Line Thickness " + R_Line_Thickness.Text + " is invalid." : "") +
                     ((WireRes2 != true) ? "" + Environment.NewLine + "Wire Resolution Cannot be less than 2." : "") +
                     ((Res2 != true) ? "" + Environment.NewLine + "Resolution Cannot be less than 2." : ""),
                     "Error",
                      MessageBoxButton.OK);
                }
                else
                {
                    // Values are written only after every check has passed, so each number saved
                    // from here parses as a positive value.
                    SetSubkey(WiresizeName, Wiresize_Input.Text);
                    SetSubkey(WireheightName, WireHeight_Input.Text);
                    SetSubkey(CoreDiameterName, Core_Input.Text);
                    if (Standard_Coil_rb.IsChecked == true) SetSubkey(CoreTypeName, StandardCoreName);
                    else SetSubkey(CoreTypeName, AirCoreName);

                    if (Round_W_rb.IsChecked == true) SetSubkey(WireTypeName, RoundTypeName);
                    else SetSubkey(WireTypeName, FlatTypeName);

                    if (SingleLayer_ch.IsChecked == true) SetSubkey(SingleLayerWindName, "true");
                    else SetSubkey(SingleLayerWindName, "false");

                    SetSubkey(WireResName, R_Wire_res.Text);
                    SetSubkey(ResName, R_res.Text);
                    SetSubkey(LTName, R_Line_Thickness.Text);
                    // Setting DialogResult closes the modal window; the getters below reparse the
                    // control text, which has passed validation by this point.
                    this.DialogResult = true;
                }
        }


        public double Get_Wiresize()
        {
            return Convert.ToDouble(Wiresize_Input.Text);
        }
        public double Get_Wireheight()
        {
            return Convert.ToDouble(WireHeight_Input.Text);
        }
        public double Get_Diameter()
        {
            return Convert.ToDouble(Core_Input.Text);
        }
        /// <summary>
        /// True for a standard core, false for an air core.
        /// </summary>
        public bool Get_Core_Type()
        {
            return (bool)Standard_Coil_rb.IsChecked;
        }
        /// <summary>
        /// True for flat wire, false for round.
        /// </summary>
        public bool Get_Wire_Type()
        {
            return (bool)Flat_W_rb.IsChecked;
        }
        public bool Get_IsSingleLayer()
        {
            return (bool)SingleLayer_ch.IsChecked;
        }
        public double Get_Wire_Res()
        {
            return Convert.ToDouble(R_Wire_res.Text);
        }
        public double Get_Res()
        {
            return Convert.ToDouble(R_res.Text);
        }
        public double Get_Line_Thickness()
        {
            return Convert.ToDouble(R_Line_Thickness.Text);
        }

        private void Standard_Coil_rb_Checked(object sender, RoutedEventArgs e)
        {

        }

        private void Air_Coil_rb_Checked(object sender, RoutedEventArgs e)
        {

        }

        /// <summary>
        /// Both buttons are set explicitly to keep the pair mutually exclusive; nothing happens
        /// while Loading is set.
        /// </summary>
        private void Air_Coil_rb_Click(object sender, RoutedEventArgs e)
        {
            if (!Loading)
            {
                Standard_Coil_rb.IsChecked = false;
                Air_Coil_rb.IsChecked = true;
            }
        }

        private void Standard_Coil_rb_Click(object sender, RoutedEventArgs e)
        {
            if (!Loading)
            {
                Standard_Coil_rb.IsChecked = true;
                Air_Coil_rb.IsChecked = false;
            }
        }

        /// <summary>
        /// Round wire has no separate height, so the height input is disabled and the flat-wire
        /// warning hidden.
        /// </summary>
        private void Round_W_rb_Click(object sender, RoutedEventArgs e)
        {
            if (!Loading)
            {
                Round_W_rb.IsChecked = true;
                Flat_W_rb.IsChecked = false;
                WireHeight_stack.IsEnabled = false;
                Warn_lb.Visibility = Visibility.Collapsed;
            }
        }

        private void Flat_W_rb_Click(object sender, RoutedEventArgs e)
        {
            if (!Loading)
            {
                Round_W_rb.IsChecked = false;
                Flat_W_rb.IsChecked = true;
                WireHeight_stack.IsEnabled = true;
            }
        }

        /// <summary>
        /// Runs whenever the flat button becomes checked, including when LoadKeys sets it, so the
        /// warning appears on loading too.
        /// </summary>
        private void Flat_W_rb_Checked(object sender, RoutedEventArgs e)
        {
            Warn_lb.Visibility = Visibility.Visible;
        }

        private void SingleLayer_ch_Click(object sender, RoutedEventArgs e)
        {
        }

        private void SingleLayer_ch_Checked(object sender, RoutedEventArgs e)
        {

        }

        private void Round_W_rb_Checked(object sender, RoutedEventArgs e)
        {

        }
    }
}
