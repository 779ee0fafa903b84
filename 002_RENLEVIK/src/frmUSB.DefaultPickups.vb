Imports System.Math
Imports System.IO.Ports
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the built-in preset library under HKEY_CURRENT_USER, one subkey per preset below
    ''' Guitar Pickups. It then calls enreg3 and selects the first entry of ComboBox3. Because the
    ''' hive is the current user's, another Windows account on the same machine gets none of these
    ''' presets until it runs this too. Every write replaces any value of the same name. Pressing
    ''' the button again therefore resets these 28 presets to the figures below and discards edits
    ''' made to them. Subkeys with any other name are neither changed nor removed. The method writes
    ''' 478 values: the root marker twice and 17 per preset. Each SetValue call opens and closes the
    ''' key on its own. There is no Try block. If a write throws, the presets before it stay in the
    ''' registry, the later ones are missing, and enreg3 and the selection never run.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        ' SetValue creates the whole key path when it does not exist yet. This write is what lets
        ' the OpenSubKey call below find the key on a first run. Without it, OpenSubKey returns
        ' Nothing on a fresh profile and key.Close then throws a NullReferenceException.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "created", 1)
        ' The handle is a local that starts as Nothing and gets its value from OpenSubKey. Nothing
        ' else in this method keeps a reference to it, so once Close runs, no registry handle from
        ' this method stays open during the 476 preset writes that follow.
        Dim key As Microsoft.Win32.RegistryKey
        ' This is the same key as the SetValue path, written relative to Registry.CurrentUser
        ' instead of with the "HKEY_CURRENT_USER\" prefix. If the root path changes, this line and
        ' every SetValue call below must change together. OpenSubKey without a writable flag gives
        ' a read-only handle. None of the writes in this method go through it.
        key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\")
        ' PrintKeys gets the handle before any preset below is written on this click. The key
        ' therefore holds only what earlier runs or other code left there.
        PrintKeys(key)
        ' The handle is closed before the writes start. SetValue opens the key itself on each call
        ' and does not use this handle.
        key.Close()
        ' This writes the same root marker as the first line. SetValue replaces the existing
        ' value, so the root still ends with one created value of 1.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups", "created", 1)
        ' Every preset block follows this layout of 17 values. Integers passed to SetValue are
        ' stored as REG_DWORD and strings as REG_SZ. So Created, BobbinDirection, WireDirection,
        ' Speed, override, ramppause, steps, homeoffset, homing and AxisThreeOFFSET read back as
        ' Integer. WireSize, ACWireSize, Winds, the three bobbin sizes and Resistance read back as
        ' String, even where the text is a whole number. Changing a literal between quoted and
        ' unquoted changes the stored kind and what a reader gets back. Created is written first
        ' in each block. A throw partway through leaves a subkey with Created set to 1 but without
        ' the later values, so Created alone does not show that a block is complete.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "Created", 1)
        ' WireSize and ACWireSize are stored as text with a literal '.' decimal point, whatever
        ' the machine's regional settings are.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "WireSize", "0.0625")
        ' Here ACWireSize is 0.001 larger than WireSize (0.0635 against 0.0625). The 1950-1951
        ' Tele Bridge, both Tele Neck and both Rickenbacker presets use 0.0558 instead, which is
        ' smaller than WireSize. No code should assume one size is always the larger.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "ACWireSize", "0.0635")
        ' Winds is stored as a string, unlike Speed and steps. Across the fourteen Strat presets
        ' only Winds and Resistance change. The bobbin sizes, directions and motion settings are
        ' identical in all of them.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "Winds", "7956")
        ' Registry value names are not case-sensitive. A lookup for "BobbinHeight" finds this
        ' "Bobbinheight" value.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "Bobbinheight", "10.8")
        ' "4.8" is the width in the first 22 blocks, up to and including the 34.0-long block. The
        ' remaining six use 6.2 once, 6.5 four times and 4.0 once, so width alone does not tell
        ' the bobbin shapes apart.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "BobbinWidth", "4.8")
        ' Lengths across the library run from 34.0 to 71.0. "57.5" is used only by the fourteen
        ' blocks with the 10.8 height, and no later block repeats it. A length of 57.5 on its own
        ' therefore marks that group.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "BobbinLength", "57.5")
        ' BobbinDirection and WireDirection are 1 in every preset. No block here writes any other
        ' value for them.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "BobbinDirection", 1)
        ' Both direction values are a plain Integer 1, so GetValue hands back a boxed Integer.
        ' DirectCast of that object to String throws InvalidCastException. CInt or Convert.ToInt32
        ' returns 1.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "WireDirection", 1)
        ' Resistance is a text label with a trailing K, not a number. It is not derived from
        ' Winds. The 1959 preset has fewer turns than 1954 (7925 against 7956) but a higher figure
        ' (5.95K against 5.76K). The number of decimal places also varies between presets: "5.8K",
        ' "6.20K" and "3.75K" all appear. "6.20K" and "6.2K" differ as strings, so strip the K and
        ' parse before comparing.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "Resistance", "5.76K")
        ' Speed 600, override 0, ramppause 10, steps 100, homeoffset 10, homing 0 and
        ' AxisThreeOFFSET 10 are the same in all 28 presets. Nothing here shares these values, so
        ' changing a default for the whole library means editing every block.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "Speed", 600)
        ' A zero written here is still a stored value. GetValue returns 0 for it. It returns
        ' Nothing, or the supplied default, only when the name is absent. A reader can therefore
        ' tell a preset holding 0 from one that never received this value.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "override", 0)
        ' The names override, ramppause, steps, homeoffset and homing are all lower case, while
        ' the others are mixed case. Registry value names ignore case, so a reader may spell them
        ' either way. Two names that differ only in case always address the same value.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "ramppause", 10)
        ' Integers are stored as REG_DWORD binary data. Unlike the quoted sizes, they carry no
        ' decimal point and read back the same under any regional setting. A DWORD holds 32 bits,
        ' and 600, 100 and 10 fit with room to spare.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "steps", 100)
        ' homeoffset, ramppause and AxisThreeOFFSET all hold 10, but they are three separate
        ' values. Changing one of them, here or at run time, leaves the other two as they were, so
        ' a reader must fetch each one by its own name.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "homeoffset", 10)
        ' homing and override are the only values written as 0 in every block. Created and the two
        ' directions are 1, and the other motion values are 10, 100 or 600.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "homing", 0)
        ' AxisThreeOFFSET is the last of the 17 writes in every block. In a key filled only by
        ' this method, its presence shows that the whole block was written, which Created cannot
        ' show because it is written first.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1954 Strat", "AxisThreeOFFSET", 10)
        ' Same bobbin and motion settings as 1954. Only Winds (7844) and Resistance (5.89K)
        ' differ.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "Created", 1)
        ' Each block spells out its subkey path again on all 17 lines. The copies must match apart
        ' from letter case. If one copy has a slip, SetValue creates a separate subkey holding
        ' only that one value, and the intended preset lacks it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "ACWireSize", "0.0635")
        ' Compared with the block above, Winds falls by 112 (7956 to 7844) while Resistance rises
        ' from 5.76K to 5.89K. This is another case where the two figures move in opposite
        ' directions.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "Winds", "7844")
        ' A reader that parses "10.8" with Double.Parse under a culture using a comma as the
        ' decimal separator may not get 10.8 back. Passing CultureInfo.InvariantCulture reads the
        ' text exactly as it was written here.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "WireDirection", 1)
        ' With the K removed, the first two blocks give 5.76 and 5.89. As text, "5.89K" also sorts
        ' after "5.76K", but only because both labels have two decimals. The "5.8K" and "5.88K"
        ' blocks further down show the text order going the other way.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "Resistance", "5.89K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "override", 0)
        ' Writing the same name again replaces both its data and its registry type. If other code
        ' has stored ramppause under this preset as text, this line turns it back into a DWORD
        ' holding 10.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1955 Strat", "AxisThreeOFFSET", 10)

        ' 8012 turns and 5.98K; otherwise identical to the other Strat presets.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "Created", 1)
        ' Read as an Integer, a size loses its fraction. With '.' as the decimal point,
        ' CInt("0.0625") gives 0 and CInt("10.8") gives 11. Size fields need Double or Decimal to
        ' keep the figures written here.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "ACWireSize", "0.0635")
        ' 8012 is the first Winds above 8000 in the library. As text, "8012" still sorts above
        ' "7956" and "7844" because all three have four digits. The five-digit "10000" further
        ' down is where text order and numeric order part.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "Winds", "8012")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "WireDirection", 1)
        ' 5.98K here and 6.02K in the next block sit on either side of a whole number. Code that
        ' truncates the parsed figure with Fix would see 5 and 6 for two presets only 0.04K apart.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "Resistance", "5.98K")
        ' Speed is written from an unquoted literal, so it is stored as a DWORD. If the same
        ' figure were quoted as "600", a reader using DirectCast(value, Integer) would throw,
        ' because the boxed object would then be a String.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1956 Strat", "AxisThreeOFFSET", 10)

        ' 8105 turns and 6.02K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "Created", 1)
        ' Subkey names ignore case just as value names do. A path ending in "1957 strat" would
        ' reach this same key, so two presets whose names differ only in case would share one
        ' subkey and overwrite each other's values.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "ACWireSize", "0.0635")
        ' From the first block to here, Winds runs 7956, 7844, 8012, 8105. The blocks are not in
        ' turn-count order. Their order is only the order of the writes, and nothing stored in the
        ' registry records it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "Winds", "8105")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "WireDirection", 1)
        ' Stripping the trailing K with TrimEnd("K"c) leaves "6.02", which parses to 6.02. The
        ' zero after the point is significant, so removing it while editing would change the
        ' figure to 6.2.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "Resistance", "6.02K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1957 Strat", "AxisThreeOFFSET", 10)

        ' 8350 turns, the most in the Strat set. The Resistance "6.20K" keeps a trailing zero.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "ACWireSize", "0.0635")
        ' 8350 is 724 above the 7626 of the lowest block in this group. That is the full spread of
        ' turn counts across the fourteen blocks that share the 10.8 by 4.8 by 57.5 bobbin.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "Winds", "8350")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "WireDirection", 1)
        ' As text, "6.20K" sorts before "6.2K" because the character '0' comes before 'K'. Both
        ' parse to 6.2 once the K is removed, so any test for equal Resistance must compare the
        ' parsed numbers.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "Resistance", "6.20K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1958 Strat", "AxisThreeOFFSET", 10)

        ' 7925 turns and 5.95K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "Created", 1)
        ' By the time this line runs, the Created write above has already created the subkey. This
        ' write and the fifteen after it only add values to an existing key.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "ACWireSize", "0.0635")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "Winds", "7925")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "WireDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "Resistance", "5.95K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1959 Strat", "AxisThreeOFFSET", 10)

        ' 8293 turns and 6.33K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "ACWireSize", "0.0635")
        ' 8293 is the third-highest turn count in this group, after 8350 and 8318, yet 6.33K is
        ' the second-highest Resistance. Ranking the fourteen presets by one figure gives a
        ' different order than ranking them by the other.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "Winds", "8293")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "WireDirection", 1)
        ' Only the Winds and Resistance lines change from one block to the next in this group.
        ' Copying a block to make a new preset of the same shape means changing the subkey name on
        ' all 17 lines and these two figures.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "Resistance", "6.33K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Strat", "AxisThreeOFFSET", 10)

        ' 8119 turns and 6.19K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "ACWireSize", "0.0635")
        ' Compared with the 8105-turn block two blocks up, this one has 14 more turns and 0.17K
        ' more Resistance (6.19K against 6.02K).
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "Winds", "8119")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "WireDirection", 1)
        ' "6.19K" is 0.01K below the "6.20K" of the 8350-turn block, even though this block has
        ' 231 fewer turns (8350 minus 8119).
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "Resistance", "6.19K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1961 Strat", "AxisThreeOFFSET", 10)

        ' 8220 turns and 6.22K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "ACWireSize", "0.0635")
        ' 8220 turns with 6.22K. This block is 102 turns above the one above it and 0.03K higher
        ' in Resistance.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "Winds", "8220")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "WireDirection", 1)
        ' Every Resistance in this group lies between 5.76K and 6.37K, a spread of 0.61K. The
        ' 5.75K of the 34.0-long block later falls just below that range.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "Resistance", "6.22K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1962 Strat", "AxisThreeOFFSET", 10)

        ' 8318 turns and 6.37K, the highest Resistance among the Strat presets.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "ACWireSize", "0.0635")
        ' 8318 is 32 below the group maximum of 8350, yet it carries the higher Resistance, 6.37K
        ' against 6.20K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "Winds", "8318")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "WireDirection", 1)
        ' Parsed, 6.37 is the largest Resistance among the fourteen blocks with the 10.8 height.
        ' Across the whole library the two 13.5-high blocks go above it, with 9.2K and 9.5K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "Resistance", "6.37K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1963 Strat", "AxisThreeOFFSET", 10)

        ' 7980 turns and 6.25K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "ACWireSize", "0.0635")
        ' This block has fewer turns than the 8220 of the block two above, yet a higher
        ' Resistance, 6.25K against 6.22K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "Winds", "7980")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "WireDirection", 1)
        ' "6.25K" is the fifth two-decimal label in a row in this group. The next block breaks the
        ' pattern with one decimal place, so a reader that expects two digits after the point
        ' would misread it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "Resistance", "6.25K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1964 Strat", "AxisThreeOFFSET", 10)

        ' 7626 turns, the fewest in the Strat set. Its Resistance "5.8K" has one decimal place
        ' where most Strat entries have two.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "ACWireSize", "0.0635")
        ' 7626 is 354 below the 7980 of the block above. The last three blocks of this group, at
        ' 7626, 7630 and 7656, hold the three lowest counts in it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "Winds", "7626")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "WireDirection", 1)
        ' As text, "5.8K" sorts after the "5.88K" of the last block in this group, because 'K'
        ' comes after '8'. Numerically 5.8 is the smaller, so any sort by Resistance must parse
        ' first.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "Resistance", "5.8K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1965 Strat", "AxisThreeOFFSET", 10)

        ' 7630 turns but 5.76K. That is below the 5.8K of the block above, which has four fewer
        ' turns.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "ACWireSize", "0.0635")
        ' 7630 is four turns above the block before it and 26 below the block after it. These are
        ' the smallest steps between neighbours anywhere in the library.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "Winds", "7630")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "WireDirection", 1)
        ' "5.76K" here and in the first block are identical text. Resistance therefore does not
        ' single out a preset; only the subkey name does. "8.0K" likewise appears four times
        ' further down.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "Resistance", "5.76K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1966 Strat", "AxisThreeOFFSET", 10)

        ' 7656 turns and 5.88K, the last of the Strat presets.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "ACWireSize", "0.0635")
        ' Every block after this one changes the bobbin sizes. The group sharing 10.8, 4.8 and
        ' 57.5 ends here with fourteen members.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "Winds", "7656")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "Bobbinheight", "10.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "BobbinLength", "57.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "WireDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "Resistance", "5.88K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1967 Strat", "AxisThreeOFFSET", 10)

        ' The bobbin grows to 13.0 high and 59.0 long, and ACWireSize drops to 0.0558. Sizes such
        ' as "13.0" and "59.0" keep a trailing ".0" as text, so a reader must parse them as
        ' decimals, not as whole numbers.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "WireSize", "0.0625")
        ' ACWireSize minus WireSize is now 0.0558 minus 0.0625, which is -0.0067, against +0.0010
        ' in the blocks above. Any code that takes this difference must handle a negative result.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "ACWireSize", "0.0558")
        ' 8000 is shared by four presets: this one, the first 12.7-high block, and both 56.0-long
        ' blocks. Winds alone does not identify a preset.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "Winds", "8000")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "Bobbinheight", "13.0")
        ' Only 11 distinct combinations of height, width and length occur across the 28 blocks.
        ' The 6.5 by 6.5 by 57.0 shape is stored twice under different names, and three groups
        ' share one shape each.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "BobbinLength", "59.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "WireDirection", 1)
        ' "8.0K" also appears four times: here, in the 6.2-wide block and in the two 56.0-long
        ' blocks. Two of those share this block's 8000 turns.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "Resistance", "8.0K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1951 Tele Bridge", "AxisThreeOFFSET", 10)

        ' The year range "1951-1964" overlaps both neighbouring bridge names. Each name is a plain
        ' label and its own subkey. This block goes back to ACWireSize 0.0635 and has 9200 turns.
        ' Yet its Resistance, 7.5K, is below the 8.0K of the 8000-turn block above.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "WireSize", "0.0625")
        ' ACWireSize returns to 0.0635 here. The five blocks using 0.0558 are scattered through
        ' the list, and this shape appears with both sizes, so ACWireSize cannot be inferred from
        ' a block's position or bobbin.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "ACWireSize", "0.0635")
        ' 9200 is the largest of the three turn counts on the 13.0 by 4.8 by 59.0 bobbin, which
        ' are 8000, 9200 and 7800. It is also the only one of the three not a multiple of 400.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "Winds", "9200")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "Bobbinheight", "13.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "BobbinLength", "59.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "WireDirection", 1)
        ' Stripped of its K, "7.5K" parses to 7.5. That is 0.5 below the 8.0 of the block above,
        ' even though this block has 1200 more turns.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "Resistance", "7.5K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1951-1964 Tele Bridge", "AxisThreeOFFSET", 10)

        ' 7800 turns and 6.4K on the same 13.0 by 59.0 bobbin as the other Tele bridge presets.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "ACWireSize", "0.0635")
        ' 7800 also appears in the second 12.7-high block below. That block stores 6.9K against
        ' 6.4K here, even though its bobbin is lower and shorter.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "Winds", "7800")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "Bobbinheight", "13.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "BobbinLength", "59.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "WireDirection", 1)
        ' "6.4K" compared as text with "6.37K" sorts after it, since '4' is greater than '3'. Here
        ' the text order happens to agree with 6.4 being greater than 6.37.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "Resistance", "6.4K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Bridge", "AxisThreeOFFSET", 10)

        ' The Tele Neck bobbin is 12.7 high and 52.5 long, smaller than the bridge. Both neck
        ' presets use ACWireSize 0.0558. This one has 8000 turns and 7.7K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "ACWireSize", "0.0558")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "Winds", "8000")
        ' The height of 12.7 and length of 52.5 are 0.3 and 6.5 below the 13.0 by 59.0 bridge
        ' bobbin above. The width stays at 4.8.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "Bobbinheight", "12.7")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "BobbinLength", "52.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "WireDirection", 1)
        ' This block matches the first 13.0-high block in Winds (8000) and ACWireSize (0.0558),
        ' yet stores 7.7K against 8.0K. The bobbin sizes are the only other figures that differ.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "Resistance", "7.7K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1950-1960 Tele Neck", "AxisThreeOFFSET", 10)

        ' Same bobbin and wire sizes as the neck block above, with 7800 turns and 6.9K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "ACWireSize", "0.0558")
        ' This block has 200 fewer turns than the neck block above (8000 to 7800) and 0.8K less
        ' Resistance (7.7 to 6.9). Both blocks otherwise store the same sizes.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "Winds", "7800")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "Bobbinheight", "12.7")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "BobbinLength", "52.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "WireDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "Resistance", "6.9K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960-1970 Tele Neck", "AxisThreeOFFSET", 10)

        ' The Jazz Bass neck and bridge share 9000 turns, a 13.5 height and a 4.8 width. They
        ' differ only in length (68.0 against 71.0) and Resistance (9.2K against 9.5K).
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "ACWireSize", "0.0635")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "Winds", "9000")
        ' 13.5 is the tallest height in the library, 0.5 above the three 13.0-high blocks. The 6.2
        ' of the block with the 56.5 length is the lowest.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "Bobbinheight", "13.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "BobbinLength", "68.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "WireDirection", 1)
        ' 9.2K and the 9.5K of the next block are the two highest Resistance labels in the
        ' library. No label has two digits before the point, so as text "9.5K" is also the
        ' greatest.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "Resistance", "9.2K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Neck", "AxisThreeOFFSET", 10)

        ' Its 71.0 length is the longest bobbin in the library.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "ACWireSize", "0.0635")
        ' This block has the same 9000 turns as the block above, and only the length changes, by
        ' 3.0. The two 56.0-long blocks further down likewise differ in one size only, the width.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "Winds", "9000")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "Bobbinheight", "13.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "BobbinLength", "71.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "WireDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "Resistance", "9.5K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Jazz Bass Bridge", "AxisThreeOFFSET", 10)

        ' This preset has the shortest bobbin here, 34.0 long and 8.0 high, and the joint highest
        ' turn count, 10000. Winds reaches five digits here.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "ACWireSize", "0.0635")
        ' "10000" is the first five-digit Winds. As text it sorts before "5000" and "7626" because
        ' '1' comes before '5' and '7'. Any ordering of presets by turn count must parse Winds to
        ' a number first.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "Winds", "10000")
        ' "8.0" compared as text sorts after "13.5" and "13.0", because '8' is greater than '1'.
        ' As a number, it is the third-lowest height after 6.2 and 6.5.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "Bobbinheight", "8.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "BobbinWidth", "4.8")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "BobbinLength", "34.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "WireDirection", 1)
        ' 5.75K with 10000 turns sits 0.01K below the 5.76K of the first block, which has 7956
        ' turns. That is 2044 more turns for almost the same label.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "Resistance", "5.75K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\1960 Precision Bass", "AxisThreeOFFSET", 10)

        ' Width equals height at 6.2, unlike the 4.8-wide blocks above. It has 10000 turns and
        ' 8.0K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "ACWireSize", "0.0635")
        ' This block has the same 10000 turns as the block above, yet 8.0K against 5.75K, which is
        ' 2.25 apart once parsed. The bobbin sizes are what differ between the two.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "Winds", "10000")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "Bobbinheight", "6.2")
        ' Width "6.2" equals height "6.2", the first block where the two match. Across all 28
        ' blocks no width exceeds its height. Nothing here enforces that, so a reader should not
        ' rely on it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "BobbinWidth", "6.2")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "BobbinLength", "56.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "WireDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "Resistance", "8.0K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson P90", "AxisThreeOFFSET", 10)

        ' The '/' in "1959/60" is part of the subkey name. Only the backslash separates registry
        ' levels, so this remains a single key directly below Guitar Pickups. It has 5000 turns
        ' and 3.75K on a 6.5 by 6.5 by 57.0 bobbin.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "ACWireSize", "0.0635")
        ' 5000 is the lowest turn count in the library, used here and in the last two blocks. It
        ' is half the 10000 of the two blocks above.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "Winds", "5000")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "Bobbinheight", "6.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "BobbinWidth", "6.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "BobbinLength", "57.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "WireDirection", 1)
        ' Parsed, 3.75 is the lowest Resistance in the library. As text, "3.75K" also sorts first,
        ' because it and "3.9K" are the only labels starting with '3', and '7' comes before '9'.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "Resistance", "3.75K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Gibson 1959/60 PAF", "AxisThreeOFFSET", 10)

        ' 4.0 wide, narrower than the 4.8 of the Strat, Tele and bass presets. It has 8000 turns
        ' and 8.0K, and ACWireSize 0.0558.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "WireSize", "0.0625")
        ' ACWireSize is back to 0.0558 for this block and the next. These are the last two of the
        ' five blocks that use it.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "ACWireSize", "0.0558")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "Winds", "8000")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "Bobbinheight", "6.5")
        ' "4.0" keeps its ".0" as text, like the other whole-number sizes. It is the narrowest
        ' width in the library, 0.8 below the 4.8 used by most blocks.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "BobbinWidth", "4.0")
        ' "56.0" appears only here and in the next block. It is 1.0 shorter than the 57.0 of the
        ' two 5000-turn blocks with the 6.5 by 6.5 section.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "BobbinLength", "56.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "WireDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "Resistance", "8.0K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Bridge", "AxisThreeOFFSET", 10)

        ' Same turns, Resistance, length and wire sizes as the bridge block above, but 6.5 wide
        ' instead of 4.0.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "ACWireSize", "0.0558")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "Winds", "8000")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "Bobbinheight", "6.5")
        ' This width of 6.5 is the only figure that differs from the block above. With width now
        ' equal to height, this block has the same 6.5 by 6.5 section as the three 5000-turn
        ' blocks, but a 56.0 length.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "BobbinWidth", "6.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "BobbinLength", "56.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "WireDirection", 1)
        ' The two 56.0-long blocks store the same Winds, Resistance and ACWireSize. A lookup by
        ' those figures would match both, so the subkey name is the only way to tell them apart.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "Resistance", "8.0K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Rickenbacker 4001 Toaster Neck", "AxisThreeOFFSET", 10)

        ' Winds, bobbin sizes and wire sizes match the 1959/60 PAF block exactly. Only Resistance
        ' differs (3.9K against 3.75K).
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "Created", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "WireSize", "0.0625")
        ' The stored ACWireSize matches the earlier 6.5 by 6.5 by 57.0 block as well. Only the
        ' subkey name and the Resistance line below set the two presets apart.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "ACWireSize", "0.0635")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "Winds", "5000")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "Bobbinheight", "6.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "BobbinWidth", "6.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "BobbinLength", "57.0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "WireDirection", 1)
        ' "3.9K" has one decimal place and "3.75K" has two. Once the K is removed they parse to
        ' 3.9 and 3.75, which are 0.15 apart.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "Resistance", "3.9K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "homing", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Ibanez Super 70", "AxisThreeOFFSET", 10)

        ' 5000 turns, like the two blocks above, with a 55.5 length and 4.2K.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "Created", 1)
        ' WireSize is "0.0625" in all 28 blocks. Only ACWireSize varies between presets: it is
        ' 0.0635 in 23 blocks and 0.0558 in 5.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "WireSize", "0.0625")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "ACWireSize", "0.0635")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "Winds", "5000")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "Bobbinheight", "6.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "BobbinWidth", "6.5")
        ' 55.5 is the shortest length among the five 6.5-high blocks. It is 1.5 below the 57.0 of
        ' the two blocks this one otherwise matches in height, width, Winds and ACWireSize.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "BobbinLength", "55.5")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "BobbinDirection", 1)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "WireDirection", 1)
        ' Among the three 5000-turn blocks, Resistance runs 3.75K, 3.9K and now 4.2K. This last
        ' label is the highest of the three, on the shortest of their bobbins.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "Resistance", "4.2K")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "Speed", 600)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "override", 0)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "ramppause", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "steps", 100)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "homeoffset", 10)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "homing", 0)
        ' This is the 478th and final SetValue of the method, after the root marker twice and 28
        ' blocks of 17. Only after it returns do enreg3 and the ComboBox3 selection run.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\Di Marzio Super Distortion", "AxisThreeOFFSET", 10)


        ' This call comes after the last write, so enreg3 runs against the complete set of preset
        ' keys. An exception in any write above means it is never reached.
        enreg3()
        ' Setting index 0 throws ArgumentOutOfRangeException if ComboBox3 holds no items at this
        ' point. If the index is already 0, the setter does not raise SelectedIndexChanged again.
        ' Anything hooked to that event then does not rerun after the presets are rewritten.
        ComboBox3.SelectedIndex = 0
    End Sub
End Class
End Namespace
