Imports System.IO
Imports Microsoft.Win32

Namespace RENLEVIK.Tests
Public Class TplTests
    ''' <summary>
    ''' Registry path under Key where each recipe is a subkey named by its lower-cased name, holding
    ''' values such as Winds.
    ''' </summary>
    Const Recipes = Key & "\Guitar Pickups\mixedTPL\"

    ''' <summary>Saves the current pickup, wound to winds turns over 2 mm, as a recipe.</summary>
    Private Sub SaveRecipe(form As frmUSB, name As String, winds As String)
        ' The recipe fields are on TabPage10, so that tab is selected first. A 2 mm height with
        ' 0.1 mm wire gives 20 turns a layer, so 40 turns make 2 layers and 80 make 4.
        form.TabControl1.SelectedTab = form.TabPage10
        form.GBBobbinHeight.Text = "2" : form.Bwire.Text = "0.1"
        ' The turns are typed into their click-to-edit box, whose Return recalculates the layers.
        Later(50, Sub()
                      form.GBTotalWinds.Text = winds
                      Press(Keys.Return)
                  End Sub)
        ' This click opens the box that the step queued just above then fills and closes.
        Click(form.GBTotalWinds)
        form.mixtplname.Text = name
        ' Saving shows a message box, collected in Boxes, or first asks to overwrite when the name
        ' already exists.
        form.SaveMixTPLtolist.PerformClick()
    End Sub

    ''' <summary>Starts in pickup mode with two recipes of 40 and 80 turns (the registry lists the names in lower case).</summary>
    Private Function StartWithRecipes() As frmUSB
        Dim form = Start()
        ' Button32 puts the form in pickup mode before the recipes are saved.
        form.Button32.PerformClick()
        SaveRecipe(form, "tpl1", "40")
        SaveRecipe(form, "TPL2", "80")
        Return form
    End Function

    <Fact>
    Sub TplRecipeIsSavedLoadedAndRemoved()
        Run(Sub()
                Dim form = StartWithRecipes()
                Assert.Equal("40", Registry.GetValue(Recipes & "tpl1", "Winds", Nothing))
                ' Each save shows the same box. The combo holds the lower-cased tpl2 even though
                ' TPL2 was typed.
                Assert.Equal({" Combination Saved", " Combination Saved"}, Boxes)
                Assert.Equal("tpl2", form.TPLCombo.Text)
                ' An existing name, in any case, asks first; No keeps the saved recipe.
                Answer(DialogResult.No)
                SaveRecipe(form, "TPL1", "120")
                Assert.Equal("TPL1 already exists, do you want to overwrite?", Boxes.Last())
                Assert.Equal("40", Registry.GetValue(Recipes & "tpl1", "Winds", Nothing))
                ' 60 turns of 20 a layer make 3 layers: odd layers are refused.
                SaveRecipe(form, "tpl3", "60")
                Assert.Equal(" Layers must be an even number such as 2 , 4 , 10 etc", Boxes.Last())
                ' Button37 loads the selected recipe back into the turns box and shows its name in
                ' ptype.
                form.TPLCombo.SelectedItem = "tpl2"
                form.Button37.PerformClick()
                Assert.Equal("80", form.GBTotalWinds.Text)
                Assert.Equal("tpl2", form.ptype.Text)
                ' Removal asks first. Yes deletes the recipe's registry key and drops the name
                ' from the combo.
                Answer(DialogResult.Yes)
                form.RemoveMixTPLfromlist.PerformClick()
                Assert.Null(Registry.CurrentUser.OpenSubKey("Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\tpl2"))
                Assert.Equal({"tpl1"}, form.TPLCombo.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Sub MixedTplRecipesAreExported()
        Run(Sub()
                Dim form = StartWithRecipes()
                form.TabControl1.SelectedTab = form.TabPage11
                ' The export target is a temp .reg file, handed to the save dialog by AnswerFile
                ' before the button is clicked.
                Dim exported = TempFile(".reg")
                Environment.CurrentDirectory = Path.GetDirectoryName(GetType(frmUSB).Assembly.Location)
                AnswerFile(exported)
                form.ExportPTPL.PerformClick()
                Assert.Equal("Mixed TPL Pickups Backed Up.", Boxes.Last())
                ' The file is polled until it exists and holds tpl2's 80-turn Winds line. It is
                ' then checked for tpl1's key header ending in CRLF.
                Assert.True(Pump(Function() File.Exists(exported) AndAlso File.ReadAllText(exported).Contains("""Winds""=""80""")))
                Assert.Contains("[HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm\Guitar Pickups\mixedTPL\tpl1]" & vbCrLf, File.ReadAllText(exported))
                File.Delete(exported)
            End Sub)
    End Sub

    <Fact>
    Sub MixedTplListIsSavedLoadedAndWound()
        Run(Sub()
                Dim form = StartWithRecipes()
                form.TabControl1.SelectedTab = form.TabPage11
                ' Selecting TabPage11 sets the private field tplmode to 1.
                Assert.Equal(1, CInt(Field("tplmode")))
                For Each name In {"tpl1", "tpl2"}
                    form.TPLComboSelect.SelectedItem = name
                    form.addtomixedtpllist.PerformClick()
                Next
                ' Adding 40 and 80 turns gives 120, shown with five integer digits and two
                ' decimals.
                Assert.Equal("00120.00", form.TPLCombinationWinds.Text)
                Dim list = TempFile(".cls")
                AnswerFile(list)
                form.Button64.PerformClick()
                ' Button64 writes a header line followed by one recipe name per line.
                Assert.Equal({"Mixed TPL Configuration File", "tpl1", "tpl2"}, File.ReadAllLines(list))
                form.Button65.PerformClick()
                ' Button65 clears the list and sets the total back to zero.
                Assert.Equal("", form.RichTextBox3.Text)
                Assert.Equal("00000.00", form.TPLCombinationWinds.Text)
                AnswerFile(list)
                form.Button54.PerformClick()
                ' Loading with Button54 restores both names. The empty last entry comes from the
                ' line break after the last name.
                Assert.Equal({"tpl1", "tpl2", ""}, form.RichTextBox3.Lines)
                Assert.Equal("00120.00", form.TPLCombinationWinds.Text)
                ' Start winds each recipe of the list in turn: 40 then 80 bobbin turns.
                Dim sent = HIDDLLInterface.Written.Count
                form.Button21.PerformClick()
                Assert.Equal("00120.00", form.GBwindscomplete.Text)
                ' Each packet's bytes 6 to 9, divided by steps per revolution, give bobbin turns.
                ' Packets with zero there are filtered out next, leaving 40 and then 80.
                Dim turns = HIDDLLInterface.Written.Skip(sent).Select(Function(p) BitConverter.ToUInt32(p, 6) / Val(form.stepsrev.Text))
                Assert.Equal({40.0, 80.0}, turns.Where(Function(t) t > 0))
                form.backtopickups.PerformClick()
                ' Leaving with backtopickups returns tplmode to 0.
                Assert.Equal(0, CInt(Field("tplmode")))
                ' The run is over: another tab can be picked.
                form.TabControl2.SelectedTab = form.Settings
                Assert.Same(form.Settings, form.TabControl2.SelectedTab)
                File.Delete(list)
            End Sub)
    End Sub
End Class
End Namespace
