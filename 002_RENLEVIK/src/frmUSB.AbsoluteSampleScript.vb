Imports System.Threading.Thread
Imports System.Drawing.Color
Imports System.Drawing.Brush
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D
Imports System.IO.Ports
Imports System.Data.OleDb
Imports System.Math
Imports System.Security.Permissions


Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the script editor with a fixed sample script. Each row is "position,pitch,speed," with
    ''' an optional label in a fourth field. Controls are locked first, the text is built row by
    ''' row, and the same controls are unlocked at the end. Any control added to the lock list must
    ''' also be added to the unlock list, or it stays disabled after a load.
    ''' </summary>
    Private Sub LoadSample_Click(sender As System.Object, e As System.EventArgs) Handles LoadSample.Click
        ' Clear the editor first. Every later step appends to the current Text, so without this
        ' the sample would be added after whatever script was already loaded.
        Sinmrichtextbox4.Text = ""
        ' bufferloaded is reset to 0 both before and after the lock block, so it is 0 while the
        ' editor is being refilled.
        bufferloaded = 0

        ' Panel1 is hidden here and is not made visible again in this handler.
        Panel1.Visible = False
        ' windowclicked is set to 0 here and again after the fill. Anything that changes it during
        ' the message pumps below is overwritten when loading ends.
        windowclicked = 0

        ' Lock these controls before the first Application.DoEvents. A disabled control does not
        ' take clicks, so a click processed during a message pump cannot start these actions while
        ' the script text is only partly built.
        SinmButton2.Enabled = False

        ' The lock list holds sixteen controls counting SinmButton2, and the unlock block after
        ' the fill names the same sixteen. Only the tail runs in a different order: Button41,
        ' SinGroupBox27, Button44 here, against Button41, Button44, SinGroupBox27 there. That
        ' makes no difference, because no message pump runs between those assignments. Setting
        ' Enabled to False on a control that is already disabled changes nothing, so this step
        ' gives the same result whatever state the controls were in before the click.
        SinmButton1.Enabled = False
        ' No Delay or Application.DoEvents call sits inside the lock list. All sixteen controls
        ' therefore go from their old state to disabled together, before the first pump further
        ' down dispatches anything still waiting in the message queue.
        SinmADSTART.Enabled = False

        ' Same lock for the reset, home and jog controls and their group. Each one is enabled
        ' again in the matching block after the fill.
        SinButton34.Enabled = False
        ' SinButton34 and SinButton35 form a pair of their own in both lists, and the reset, home
        ' and jog controls follow them. A control added to one of these groups should get its True
        ' in the same group of the unlock block, so the two lists stay easy to compare side by
        ' side.
        SinButton35.Enabled = False
        SinBETreset.Enabled = False
        SinBEThome.Enabled = False
        SinBETjogdgreebobbin.Enabled = False
        SinBETjogpitchfeeder.Enabled = False
        ' Disabling a GroupBox makes every child control inside it report Enabled as False as
        ' well, so controls placed in SinGroupBox30 are locked here even though they are not
        ' named. Each child keeps its own Enabled setting underneath, and that setting shows again
        ' once the group is enabled at the end.
        SinGroupBox30.Enabled = False

        ' Speed override and reply frequency inputs stay locked until the script has been loaded
        ' in full.
        SpeedoverCheck.Enabled = False
        ' Speedover is locked on its own line rather than through SpeedoverCheck, so the value
        ' field cannot be edited during the fill whether or not the check box is ticked. The
        ' unlock block later sets both to True without reading the check box.
        Speedover.Enabled = False
        ' The unlock block writes True to every control in this list instead of restoring a saved
        ' value. A control here that was disabled before LoadSample was clicked therefore comes
        ' out of the load enabled, and ReplyFreq is treated exactly like the rest.
        ReplyFreq.Enabled = False

        ' The last part of the lock list. Button41, SinGroupBox27 and Button44 are enabled again
        ' at the end in the same way.
        Button41.Enabled = False
        SinGroupBox27.Enabled = False
        ' This repeats the assignment made before Panel1 was hidden. Nothing in this handler
        ' between the two sets bufferloaded, so the value is 0 either way. It stays 0 for the rest
        ' of the handler unless code run during the message pumps changes it.
        bufferloaded = 0
        ' Button44 is the last control locked. Nothing in this handler enables any of the sixteen
        ' again before the unlock block. That block comes after all ten Application.DoEvents
        ' calls: the first one just below, eight spread through the fill and one after the last
        ' row.
        Button44.Enabled = False

        ' Show ABWHEEL before the long fill starts. A visibility change only appears on screen
        ' after window messages are processed, so the pause and Application.DoEvents that follow
        ' let it draw before the handler gets busy.
        ABWHEEL.Visible = True
        ' Delay is called after ABWHEEL is made visible and before the first Application.DoEvents.
        ' Nothing in this handler hides ABWHEEL again, so it is still visible when the handler
        ' returns unless code run from enumerateit or during the message pumps hides it.
        Delay(100)
        ' Pump messages once before appending starts, so the locked controls and ABWHEEL are drawn
        ' in their new state.
        Application.DoEvents()


        ' Rows that carry a label use the fourth field. The first row starts at position 0, pitch
        ' 0, speed 20, the same speed the last row ends on.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0,0,20,Start of script" + vbCrLf
        ' Position steps by 0.05 on every row. The pitch increment per row grows over the first
        ' half: 0.0125 at the start, 0.025 by position 1.05, and 0.05 to 0.0625 near the peak.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.05,0.0125,23," + vbCrLf
        ' The speed column fits 20 + 78 × position with the fraction dropped. Position 0.1 gives
        ' 20 + 7.8 = 27.8, written as 27. Position 0.05 gives 23.9, written as 23, which is why
        ' the step from the start row is +3 rather than +4. Each of these appends reads the whole
        ' current Text, builds a longer string and writes it back, so the later rows each move a
        ' string tens of thousands of characters long.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.1,0.025,27," + vbCrLf
        ' Up to position 1 the pitch column is exactly position / 4: 0.15 / 4 = 0.0375 here, and
        ' 0.2 / 4 = 0.05 on the next row. Every pitch value in the script is a whole multiple of
        ' 0.0125, so each change between rows can be counted in steps of 0.0125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.15,0.0375,31," + vbCrLf
        ' Position 0.2 is the last row before the first pause row. Its mirror partner is 85.3, the
        ' first row after the second pause, since 85.5 − 0.2 = 85.3, and both read pitch 0.05 and
        ' speed 35.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.2,0.05,35," + vbCrLf

        ' The all-zero row with a text label is one of the two pause points in this script. It
        ' sits between positions 0.2 and 0.25. The next row continues the sequence as if it were
        ' not there, so the pause does not take up a position step.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0,0,0,Paused Click Resume" + vbCrLf

        ' The rows continue from position 0.25 after the pause, with speed still rising by about 4
        ' per row.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.25,0.0625,39," + vbCrLf
        ' Read down the text, the position column goes 0.2, 0, 0.25, 0.3, and the two pause rows
        ' are the only places in the whole script where it falls. Here 0.3 / 4 = 0.075 and 20 + 78
        ' × 0.3 = 43.4, written as 43.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.3,0.075,43," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.35,0.0875,47," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.4,0.1,51," + vbCrLf
        ' Position 0.45: 0.45 / 4 = 0.1125, and 20 + 35.1 = 55.1, written as 55. Its mirror row,
        ' 85.05, reads the same pitch and speed.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.45,0.1125,55," + vbCrLf

        ' At position 0.5, 78 × 0.5 = 39 is whole, so speed is 20 + 39 = 59 with nothing dropped.
        ' Because 39 is whole, the fractional part of 78 × position repeats every ten rows, and
        ' the +3 steps come back every 0.5 of position.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.5,0.125,59," + vbCrLf
        ' Position 0.55 gives 20 + 42.9 = 62.9, written as 62, so speed rises by only 3 from 59.
        ' The same +3 step appears at 0.05, 0.55, 1.05 and so on up to 9.55, twenty times in all.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.55,0.1375,62," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.6,0.15,66," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.65,0.1625,70," + vbCrLf
        ' Position 0.7: pitch 0.7 / 4 = 0.175, and speed 20 + 54.6 = 74.6, written as 74. Mirror
        ' row 84.8 holds 0.175 and 74.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.7,0.175,74," + vbCrLf

        ' Position 0.75 gives speed 20 + 58.5 = 78.5, written as 78. The fraction is dropped even
        ' at .5, so the column follows truncation, not rounding to nearest. Mirror row 84.75 also
        ' reads 0.1875 and 78.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.75,0.1875,78," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.8,0.2,82," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.85,0.2125,86," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.9,0.225,90," + vbCrLf
        ' Here 0.95 / 4 = 0.2375, and 1 / 4 = 0.25 on the next row, so the pitch rule still holds.
        ' Mirror row 84.55 reads 0.2375 and 94.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0.95,0.2375,94," + vbCrLf

        ' Here the pitch step widens from 0.0125 to 0.025 (0.25 to 0.275), and speed takes one of
        ' its +3 steps (98 to 101).
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1,0.25,98," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.05,0.275,101," + vbCrLf
        ' Pitch now runs ahead of position / 4: at 1.1 it is 0.2875 against 0.275, one 0.0125 step
        ' ahead, because of the 0.025 step at 1.05. The lead grows by one step each time another
        ' 0.025 step appears, next at 1.4, 1.7 and 1.95.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.1,0.2875,105," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.15,0.3,109," + vbCrLf
        ' Position 1.2: speed 20 + 93.6 = 113.6, written as 113. Pitch 0.3125 is still one step
        ' above 1.2 / 4 = 0.3.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.2,0.3125,113," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.25,0.325,117," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.3,0.3375,121," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.35,0.35,125," + vbCrLf
        ' The step from 1.35 to 1.4 is the second 0.025 rise in pitch (0.35 to 0.375), seven rows
        ' after the one at 1.05. Pitch is now two steps ahead of position / 4, 0.375 against 0.35.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.4,0.375,129," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.45,0.3875,133," + vbCrLf

        ' Speeds at whole and half positions line up exactly: 98 at 1, 137 at 1.5 and 176 at 2,
        ' each 39 apart because 78 × 0.5 = 39. These rows are handy checkpoints when editing the
        ' ramp.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.5,0.4,137," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.55,0.4125,140," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.6,0.425,144," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.65,0.4375,148," + vbCrLf
        ' The step from 1.65 to 1.7 (0.4375 to 0.4625) is another 0.025 rise, six rows after the
        ' one at 1.4. Mirror row 83.8 reads 0.4625 and 152, and 20 + 78 × 1.7 = 152.6 gives that
        ' 152.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.7,0.4625,152," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.75,0.475,156," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.8,0.4875,160," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.85,0.5,164," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.9,0.5125,168," + vbCrLf
        ' 1.9 to 1.95 rises 0.025 (0.5125 to 0.5375), only five rows after 1.7, so the double
        ' steps come closer together as position rises.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "1.95,0.5375,172," + vbCrLf

        ' From 1 to 2 pitch rises 0.55 − 0.25 = 0.3. That is 24 steps of 0.0125 over 20 rows:
        ' sixteen rows take one step and four take two, at 1.05, 1.4, 1.7 and 1.95.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2,0.55,176," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.05,0.5625,179," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.1,0.575,183," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.15,0.5875,187," + vbCrLf
        ' 2.15 to 2.2 is a 0.025 rise (0.5875 to 0.6125), and speed 20 + 171.6 = 171.6 + 20 =
        ' 191.6 gives 191.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.2,0.6125,191," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.25,0.625,195," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.3,0.6375,199," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.35,0.65,203," + vbCrLf
        ' 2.35 to 2.4 is a 0.025 rise (0.65 to 0.675), four rows after the one at 2.2.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.4,0.675,207," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.45,0.6875,211," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.5,0.7,215," + vbCrLf
        ' At 2.55 both columns take their special step on the same row. Pitch rises 0.025 (0.7 to
        ' 0.725) and speed only 3 (215 to 218), since 20 + 78 × 2.55 = 218.9.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.55,0.725,218," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.6,0.7375,222," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.65,0.75,226," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.7,0.7625,230," + vbCrLf

        ' 2.7 to 2.75 is another 0.025 rise (0.7625 to 0.7875), and the next comes three rows
        ' later at 2.9.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.75,0.7875,234," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.8,0.8,238," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.85,0.8125,242," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.9,0.8375,246," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "2.95,0.85,250," + vbCrLf

        ' From 2 to 3 pitch gains 0.8625 − 0.55 = 0.3125, which is 25 steps of 0.0125. Five rows
        ' take a double step: 2.2, 2.4, 2.55, 2.75 and 2.9. Speed at 3 is 20 + 234 = 254.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3,0.8625,254," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.05,0.8875,257," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.1,0.9,261," + vbCrLf
        ' 3.1 to 3.15 rises 0.025 (0.9 to 0.925), two rows after the 0.025 rise at 3.05, so double
        ' steps now come nearly every other row.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.15,0.925,265," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.2,0.9375,269," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.25,0.95,273," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.3,0.975,277," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.35,0.9875,281," + vbCrLf
        ' Position 3.4 is where pitch reaches exactly 1. Mirror row 82.1 also reads 1, with speed
        ' 285 from 20 + 78 × 3.4 = 285.2.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.4,1,285," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.45,1.025,289," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.5,1.0375,293," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.55,1.0625,296," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.6,1.075,300," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.65,1.1,304," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.7,1.1125,308," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.75,1.1375,312," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.8,1.15,316," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.85,1.1625,320," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.9,1.1875,324," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "3.95,1.2,328," + vbCrLf

        ' From 3 to 4 pitch gains 1.225 − 0.8625 = 0.3625, which is 29 steps over 20 rows. Nine
        ' rows take 0.025: 3.05, 3.15, 3.3, 3.45, 3.55, 3.65, 3.75, 3.9 and 4. Speed at 4 is 20 +
        ' 312 = 332.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4,1.225,332," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.05,1.2375,335," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.1,1.2625,339," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.15,1.275,343," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.2,1.3,347," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.25,1.3125,351," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.3,1.3375,355," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.35,1.3625,359," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.4,1.375,363," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.45,1.4,367," + vbCrLf

        ' Position 4.5 reads pitch 1.4125 and speed 20 + 351 = 371, and mirror row 81 holds the
        ' same pair.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.5,1.4125,371," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.55,1.4375,374," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.6,1.45,378," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.65,1.475,382," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.7,1.5,386," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.75,1.5125,390," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.8,1.5375,394," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.85,1.55,398," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.9,1.575,402," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "4.95,1.6,406," + vbCrLf

        ' From 4 to 5 pitch gains 0.3875, which is 31 steps, with eleven double rows. Speed at 5
        ' is 20 + 390 = 410, and mirror row 80.5 reads 1.6125 and 410.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5,1.6125,410," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.05,1.6375,413," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.1,1.6625,417," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.15,1.675,421," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.2,1.7,425," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.25,1.725,429," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.3,1.75,433," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.35,1.7625,437," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.4,1.7875,441," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.45,1.8125,445," + vbCrLf

        ' Position 5.5 reads 1.825 and 20 + 429 = 449, and mirror row 80 has the same pair.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.5,1.825,449," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.55,1.85,452," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.6,1.875,456," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.65,1.9,460," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.7,1.9125,464," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.75,1.9375,468," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.8,1.9625,472," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.85,1.9875,476," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.9,2.0125,480," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "5.95,2.025,484," + vbCrLf

        ' From 5 to 6 pitch gains 2.05 − 1.6125 = 0.4375, which is 35 steps. Only five of the 20
        ' rows take a single step: 5.15, 5.35, 5.5, 5.7 and 5.95. Speed at 6 is 20 + 468 = 488.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6,2.05,488," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.05,2.075,491," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.1,2.1,495," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.15,2.125,499," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.2,2.15,503," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.25,2.175,507," + vbCrLf
        ' The 0.0125 step from 6.25 to 6.3 (2.175 to 2.1875) is the only single step between 6 and
        ' 7. The other nineteen rows rise by 0.025, for 39 steps in all.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.3,2.1875,511," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.35,2.2125,515," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.4,2.2375,519," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.45,2.2625,523," + vbCrLf

        ' Position 6.5 reads 2.2875 and 20 + 507 = 527, and mirror row 79 has the same pair.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.5,2.2875,527," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.55,2.3125,530," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.6,2.3375,534," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.65,2.3625,538," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.7,2.3875,542," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.75,2.4125,546," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.8,2.4375,550," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.85,2.4625,554," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.9,2.4875,558," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "6.95,2.5125,562," + vbCrLf

        ' From 6 to 7 pitch gains 0.4875, and speed at 7 is 20 + 546 = 566. The per-unit pitch
        ' gain has grown by 0.05 each unit since 4: 0.3875, 0.4375, 0.4875.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7,2.5375,566," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.05,2.5625,569," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.1,2.5875,573," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.15,2.6125,577," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.2,2.6375,581," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.25,2.6625,585," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.3,2.6875,589," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.35,2.7125,593," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.4,2.7375,597," + vbCrLf
        ' The step from 7.4 to 7.45 is 0.0375 (2.7375 to 2.775), three steps of 0.0125 in one row
        ' and the largest rise so far. Speed is 20 + 581.1 = 601.1, written as 601.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.45,2.775,601," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.5,2.8,605," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.55,2.825,608," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.6,2.85,612," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.65,2.875,616," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.7,2.9,620," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.75,2.925,624," + vbCrLf
        ' 7.75 to 7.8 is another 0.0375 rise (2.925 to 2.9625).
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.8,2.9625,628," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.85,2.9875,632," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.9,3.0125,636," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "7.95,3.0375,640," + vbCrLf

        ' From 7 to 8 pitch gains 3.075 − 2.5375 = 0.5375, which is 43 steps over 20 rows, more
        ' than two per row on average. That is why the 0.0375 rises appear: three rows (7.45, 7.8
        ' and 8) take three steps and the other seventeen take two. Speed at 8 is 20 + 624 = 644.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8,3.075,644," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.05,3.1,647," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.1,3.125,651," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.15,3.15,655," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.2,3.175,659," + vbCrLf

        ' 8.2 to 8.25 rises 0.0375 (3.175 to 3.2125). Between 8 and 9 there are five such rows, at
        ' 8.25, 8.45, 8.6, 8.8 and 8.95.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.25,3.2125,663," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.3,3.2375,667," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.35,3.2625,671," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.4,3.2875,675," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.45,3.325,679," + vbCrLf

        ' Position 8.5 reads 3.35 and 20 + 663 = 683, and mirror row 77 has the same pair.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.5,3.35,683," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.55,3.375,686," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.6,3.4125,690," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.65,3.4375,694," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.7,3.4625,698," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.75,3.4875,702," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.8,3.525,706," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.85,3.55,710," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.9,3.575,714," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "8.95,3.6125,718," + vbCrLf

        ' From 8 to 9 pitch gains 0.5625, which is 45 steps: five triple rows and fifteen double
        ' rows. Speed at 9 is 20 + 702 = 722.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9,3.6375,722," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.05,3.6625,725," + vbCrLf
        ' 9.05 to 9.1 rises 0.0375 (3.6625 to 3.7). It is the first of seven such rows before 10:
        ' 9.1, 9.25, 9.4, 9.55, 9.7, 9.8 and 9.95.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.1,3.7,729," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.15,3.725,733," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.2,3.75,737," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.25,3.7875,741," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.3,3.8125,745," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.35,3.8375,749," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.4,3.875,753," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.45,3.9,757," + vbCrLf

        ' Position 9.5 reads 3.925 and 20 + 741 = 761, and mirror row 76 has the same pair.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.5,3.925,761," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.55,3.9625,764," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.6,3.9875,768," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.65,4.0125,772," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.7,4.05,776," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.75,4.075,780," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.8,4.1125,784," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.85,4.1375,788," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.9,4.1625,792," + vbCrLf
        ' From 9 to 10 pitch gains 4.225 − 3.6375 = 0.5875, which is 47 steps. Over the whole ramp
        ' from 0 to 10 pitch rises 4.225, that is 338 steps of 0.0125 across 200 rows.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "9.95,4.2,796," + vbCrLf

        ' Speed reaches its plateau of 800 at position 10 and holds it on every row up to 75.5.
        ' The climb from 20 takes 200 rows of 0.05: 180 steps of +4 and 20 steps of +3 (for
        ' example 59 to 62) add up to 780. Pitch keeps rising through the plateau.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10,4.225,800," + vbCrLf
        ' From here until 75.5, only position and pitch change. Speed stays at 800.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.05,4.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.1,4.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.15,4.3125,800," + vbCrLf
        ' The plateau runs from 10 to 75.5: (75.5 − 10) / 0.05 + 1 = 1311 rows at speed 800. The
        ' two ramps take 200 rows each, and 200 + 1311 + 200 = 1711 numbered rows.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.2,4.35,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.25,4.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.3,4.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.35,4.4375,800," + vbCrLf

        ' Each assignment to Text replaces the whole content of the control, and this handler runs
        ' on the UI thread. These calls, placed about every 10 position units, let pending paint
        ' and input messages run during the fill. Controls locked above cannot be clicked during
        ' these pumps.
        Application.DoEvents()

        ' The pump just above ran after 209 appended rows: 208 numbered rows from 0 to 10.35 plus
        ' the first pause row. The next pump follows 193 more rows, 10.4 through 20.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.4,4.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.45,4.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.5,4.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.55,4.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.6,4.5875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.65,4.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.7,4.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.75,4.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.8,4.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.85,4.75,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.9,4.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "10.95,4.8125,800," + vbCrLf
        ' At 11 pitch reads 4.8375, a gain of 0.6125 over the unit from 10.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11,4.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.05,4.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.1,4.9,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.15,4.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.2,4.9625,800," + vbCrLf
        ' At 11.25 pitch is exactly 5, and mirror row 74.25 also reads 5.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.25,5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.3,5.025,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.35,5.0625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.4,5.0875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.45,5.125,800," + vbCrLf
        ' 11.45 to 11.5 rises 0.0375 (5.125 to 5.1625). Mirror row 74 holds 5.1625 too.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.5,5.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.55,5.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.6,5.225,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.65,5.25,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.7,5.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.75,5.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.8,5.35,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.85,5.375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.9,5.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "11.95,5.45,800," + vbCrLf
        ' At 12 pitch reads 5.475, a gain of 0.6375 over the last unit. The gain per unit has
        ' risen by 0.025 each unit since 8: 0.5375, 0.5625, 0.5875, 0.6125, 0.6375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12,5.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.05,5.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.1,5.5375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.15,5.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.2,5.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.25,5.6375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.3,5.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.35,5.7125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.4,5.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.45,5.775,800," + vbCrLf
        ' Position 12.5 reads 5.8, the same as mirror row 73.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.5,5.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.55,5.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.6,5.875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.65,5.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.7,5.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.75,5.975,800," + vbCrLf
        ' At 12.8 pitch is exactly 6, as at mirror row 72.7.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.8,6,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.85,6.0375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.9,6.075,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "12.95,6.1125,800," + vbCrLf
        ' At 13 pitch reads 6.1375, a gain of 0.6625, so the 0.025-per-unit growth continues.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13,6.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.05,6.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.1,6.2125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.15,6.2375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.2,6.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.25,6.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.3,6.35,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.35,6.375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.4,6.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.45,6.45,800," + vbCrLf
        ' Position 13.5 reads 6.475, the same as mirror row 72.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.5,6.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.55,6.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.6,6.55,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.65,6.5875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.7,6.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.75,6.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.8,6.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.85,6.725,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.9,6.7625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "13.95,6.7875,800," + vbCrLf
        ' At 14 pitch reads 6.825, a gain of 0.6875.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14,6.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.05,6.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.1,6.9,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.15,6.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.2,6.975,800," + vbCrLf
        ' At 14.25 pitch is exactly 7, as at mirror row 71.25.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.25,7,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.3,7.0375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.35,7.075,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.4,7.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.45,7.15,800," + vbCrLf
        ' Position 14.5 reads 7.1875, the same as mirror row 71.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.5,7.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.55,7.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.6,7.25,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.65,7.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.7,7.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.75,7.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.8,7.4,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.85,7.4375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.9,7.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "14.95,7.5125,800," + vbCrLf
        ' At 15 pitch reads 7.5375, a gain of 0.7125. The last row of this unit, 14.95 to 15, is a
        ' 0.025 step.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15,7.5375,800," + vbCrLf
        ' From here to 16.5, thirty rows in a row each rise exactly 0.0375: 7.5375 at 15 becomes
        ' 7.5375 + 30 × 0.0375 = 8.6625 at 16.5.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.05,7.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.1,7.6125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.15,7.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.2,7.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.25,7.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.3,7.7625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.35,7.8,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.4,7.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.45,7.875,800," + vbCrLf
        ' Position 15.5 reads 7.9125, the same as mirror row 70.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.5,7.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.55,7.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.6,7.9875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.65,8.025,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.7,8.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.75,8.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.8,8.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.85,8.175,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.9,8.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "15.95,8.25,800," + vbCrLf
        ' From 15 to 16 pitch gains 0.75, exactly 20 × 0.0375. The per-unit gain steps up by
        ' 0.0375 here, from 0.7125, instead of the 0.025 of the units before.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16,8.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.05,8.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.1,8.3625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.15,8.4,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.2,8.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.25,8.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.3,8.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.35,8.55,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.4,8.5875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.45,8.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.5,8.6625,800," + vbCrLf
        ' 16.5 to 16.55 rises 0.05 (8.6625 to 8.7125), four steps in one row, and ends the run of
        ' 0.0375 rises.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.55,8.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.6,8.75,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.65,8.7875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.7,8.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.75,8.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.8,8.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.85,8.9375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.9,8.975,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "16.95,9.0125,800," + vbCrLf
        ' At 17 pitch reads 9.0625, a gain of 0.775.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17,9.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.05,9.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.1,9.1375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.15,9.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.2,9.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.25,9.25,800," + vbCrLf
        ' 17.25 to 17.3 is another 0.05 rise (9.25 to 9.3).
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.3,9.3,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.35,9.3375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.4,9.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.45,9.4125,800," + vbCrLf
        ' Position 17.5 reads 9.45, the same as mirror row 68.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.5,9.45,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.55,9.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.6,9.5375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.65,9.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.7,9.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.75,9.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.8,9.7,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.85,9.7375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.9,9.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "17.95,9.825,800," + vbCrLf
        ' At 18 pitch reads 9.8625, a gain of exactly 0.8.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18,9.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.05,9.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.1,9.9375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.15,9.9875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.2,10.025,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.25,10.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.3,10.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.35,10.15,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.4,10.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.45,10.225,800," + vbCrLf
        ' Position 18.5 reads 10.275, the same as mirror row 67.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.5,10.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.55,10.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.6,10.35,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.65,10.4,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.7,10.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.75,10.4875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.8,10.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.85,10.5625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.9,10.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "18.95,10.65,800," + vbCrLf
        ' At 19 pitch reads 10.6875, a gain of 0.825.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19,10.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.05,10.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.1,10.775,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.15,10.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.2,10.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.25,10.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.3,10.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.35,10.9875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.4,11.0375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.45,11.075,800," + vbCrLf
        ' Position 19.5 reads 11.125, the same as mirror row 66.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.5,11.125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.55,11.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.6,11.2125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.65,11.25,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.7,11.3,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.75,11.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.8,11.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.85,11.425,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.9,11.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "19.95,11.5125,800," + vbCrLf
        ' At 20 pitch reads 11.5625, a gain of 0.875 over the last unit. That is 3.5 times the
        ' 0.25 gained over the first unit of the script.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20,11.5625,800," + vbCrLf

        ' Message pump at position 20, the same spacing as the others.
        Application.DoEvents()

        ' The pump just above ran 193 rows after the previous one. From here, 204 rows (20.05
        ' through 30.2) are appended before the next pump.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.05,11.6,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.1,11.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.15,11.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.2,11.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.25,11.775,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.3,11.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.35,11.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.4,11.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.45,11.9625,800," + vbCrLf
        ' At 20.5 pitch is exactly 12, as at mirror row 65.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.5,12,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.55,12.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.6,12.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.65,12.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.7,12.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.75,12.225,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.8,12.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.85,12.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.9,12.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "20.95,12.4125,800," + vbCrLf
        ' At 21 pitch reads 12.45, a gain of 0.8875.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21,12.45,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.05,12.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.1,12.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.15,12.5875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.2,12.6375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.25,12.6875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.3,12.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.35,12.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.4,12.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.45,12.8625,800," + vbCrLf
        ' Position 21.5 reads 12.9125, the same as mirror row 64.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.5,12.9125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.55,12.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.6,13,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.65,13.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.7,13.0875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.75,13.1375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.8,13.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.85,13.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.9,13.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "21.95,13.325,800," + vbCrLf
        ' At 22 pitch reads 13.3625, a gain of 0.9125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22,13.3625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.05,13.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.1,13.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.15,13.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.2,13.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.25,13.6,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.3,13.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.35,13.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.4,13.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.45,13.7875,800," + vbCrLf
        ' Position 22.5 reads 13.825, the same as mirror row 63.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.5,13.825,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.55,13.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.6,13.925,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.65,13.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.7,14.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.75,14.0625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.8,14.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.85,14.15,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.9,14.2,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "22.95,14.25,800," + vbCrLf
        ' At 23 pitch reads 14.2875, a gain of 0.925. The per-unit gain now grows by only 0.0125
        ' or 0.025 per unit.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23,14.2875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.05,14.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.1,14.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.15,14.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.2,14.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.25,14.525,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.3,14.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.35,14.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.4,14.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.45,14.7125,800," + vbCrLf
        ' Position 23.5 reads 14.7625, the same as mirror row 62.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.5,14.7625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.55,14.8125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.6,14.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.65,14.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.7,14.95,800," + vbCrLf
        ' At 23.75 pitch is exactly 15, as at mirror row 61.75.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.75,15,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.8,15.0375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.85,15.0875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.9,15.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "23.95,15.1875,800," + vbCrLf
        ' At 24 pitch reads 15.225, a gain of 0.9375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24,15.225,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.05,15.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.1,15.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.15,15.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.2,15.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.25,15.4625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.3,15.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.35,15.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.4,15.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.45,15.65,800," + vbCrLf
        ' Position 24.5 reads 15.7, the same as mirror row 61.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.5,15.7,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.55,15.75,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.6,15.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.65,15.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.7,15.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.75,15.9375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.8,15.9875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.85,16.0375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.9,16.0875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "24.95,16.1375,800," + vbCrLf
        ' At 25 pitch reads 16.175, a gain of 0.95.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25,16.175,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.05,16.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.1,16.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.15,16.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.2,16.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.25,16.425,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.3,16.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.35,16.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.4,16.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.45,16.6125,800," + vbCrLf
        ' Position 25.5 reads 16.6625, the same as mirror row 60.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.5,16.6625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.55,16.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.6,16.75,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.65,16.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.7,16.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.75,16.9,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.8,16.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.85,17,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.9,17.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "25.95,17.1,800," + vbCrLf
        ' At 26 pitch reads 17.1375, a gain of 0.9625.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26,17.1375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.05,17.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.1,17.2375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.15,17.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.2,17.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.25,17.3875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.3,17.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.35,17.4875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.4,17.5375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.45,17.575,800," + vbCrLf
        ' Position 26.5 reads 17.625, the same as mirror row 59. From here to 27 every row rises
        ' exactly 0.05.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.5,17.625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.55,17.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.6,17.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.65,17.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.7,17.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.75,17.875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.8,17.925,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.85,17.975,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.9,18.025,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "26.95,18.075,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27,18.125,800," + vbCrLf

        ' 27 to 27.05 rises only 0.0375 (18.125 to 18.1625), a single short step between two runs
        ' of 0.05 rises.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.05,18.1625,800," + vbCrLf
        ' From 27.1 to 29.5, each of the 49 rows rises exactly 0.05, so pitch goes from 18.1625 to
        ' 18.1625 + 2.45 = 20.6125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.1,18.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.15,18.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.2,18.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.25,18.3625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.3,18.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.35,18.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.4,18.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.45,18.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.5,18.6125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.55,18.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.6,18.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.65,18.7625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.7,18.8125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.75,18.8625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.8,18.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.85,18.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.9,19.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "27.95,19.0625,800," + vbCrLf
        ' At 28 pitch reads 19.1125, a gain of 0.9875, the same gain as from 26 to 27.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28,19.1125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.05,19.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.1,19.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.15,19.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.2,19.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.25,19.3625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.3,19.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.35,19.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.4,19.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.45,19.5625,800," + vbCrLf
        ' Position 28.5 reads 19.6125, the same as mirror row 57.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.5,19.6125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.55,19.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.6,19.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.65,19.7625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.7,19.8125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.75,19.8625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.8,19.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.85,19.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.9,20.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "28.95,20.0625,800," + vbCrLf
        ' At 29 pitch reads 20.1125, a gain of exactly 1. This is the first whole unit in which
        ' pitch rises as much as position.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29,20.1125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.05,20.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.1,20.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.15,20.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.2,20.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.25,20.3625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.3,20.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.35,20.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.4,20.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.45,20.5625,800," + vbCrLf
        ' Position 29.5 reads 20.6125, the same as mirror row 56. It ends the 49-row run of 0.05
        ' rises.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.5,20.6125,800," + vbCrLf

        ' 29.5 to 29.55 rises 0.0625 (20.6125 to 20.675), five steps of 0.0125 in one row.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.55,20.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.6,20.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.65,20.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.7,20.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.75,20.875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.8,20.925,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.85,20.975,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.9,21.025,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "29.95,21.075,800," + vbCrLf
        ' At 30 pitch reads 21.125, a gain of 1.0125, so pitch now rises slightly faster than
        ' position.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30,21.125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.05,21.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.1,21.225,800," + vbCrLf
        ' 30.1 to 30.15 is another 0.0625 rise (21.225 to 21.2875).
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.15,21.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.2,21.3375,800," + vbCrLf

        ' Message pump at position 30.2.
        Application.DoEvents()

        ' The pump just above ran 204 rows after the previous one. From here, 208 rows (30.25
        ' through 40.6) are appended before the next pump.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.25,21.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.3,21.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.35,21.4875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.4,21.5375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.45,21.5875,800," + vbCrLf

        ' Position 30.5 reads 21.6375, the same as mirror row 55.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.5,21.6375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.55,21.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.6,21.75,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.65,21.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.7,21.85,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.75,21.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.8,21.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.85,22,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.9,22.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "30.95,22.1125,800," + vbCrLf

        ' At 31 pitch reads 22.1625, a gain of 1.0375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31,22.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.05,22.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.1,22.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.15,22.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.2,22.3625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.25,22.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.3,22.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.35,22.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.4,22.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.45,22.625,800," + vbCrLf

        ' Position 31.5 reads 22.675, the same as mirror row 54.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.5,22.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.55,22.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.6,22.7875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.65,22.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.7,22.8875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.75,22.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.8,22.9875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.85,23.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.9,23.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "31.95,23.15,800," + vbCrLf

        ' At 32 pitch reads 23.2, again a gain of 1.0375, so the per-unit gain no longer grows
        ' every unit.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32,23.2,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.05,23.25,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.1,23.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.15,23.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.2,23.4125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.25,23.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.3,23.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.35,23.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.4,23.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.45,23.675,800," + vbCrLf

        ' Position 32.5 reads 23.725, the same as mirror row 53.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.5,23.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.55,23.7875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.6,23.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.65,23.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.7,23.9375,800," + vbCrLf

        ' At 32.75 pitch is exactly 24, as at mirror row 52.75.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.75,24,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.8,24.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.85,24.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.9,24.15,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "32.95,24.2125,800," + vbCrLf

        ' At 33 pitch reads 24.2625, a gain of 1.0625.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33,24.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.05,24.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.1,24.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.15,24.425,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.2,24.475,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.25,24.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.3,24.5875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.35,24.6375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.4,24.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.45,24.7375,800," + vbCrLf

        ' Position 33.5 reads 24.8, the same as mirror row 52.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.5,24.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.55,24.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.6,24.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.65,24.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.7,25.0125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.75,25.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.8,25.125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.85,25.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.9,25.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "33.95,25.2875,800," + vbCrLf

        ' At 34 pitch reads 25.3375, a gain of 1.075.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34,25.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.05,25.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.1,25.45,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.15,25.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.2,25.55,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.25,25.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.3,25.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.35,25.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.4,25.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.45,25.825,800," + vbCrLf

        ' Position 34.5 reads 25.875, the same as mirror row 51.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.5,25.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.55,25.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.6,25.9875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.65,26.0375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.7,26.1,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.75,26.15,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.8,26.2,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.85,26.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.9,26.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "34.95,26.3625,800," + vbCrLf

        ' At 35 pitch reads 26.425, a gain of 1.0875.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35,26.425,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.05,26.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.1,26.5375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.15,26.5875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.2,26.6375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.25,26.7,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.3,26.75,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.35,26.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.4,26.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.45,26.9125,800," + vbCrLf

        ' Position 35.5 reads 26.9625, the same as mirror row 50.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.5,26.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.55,27.025,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.6,27.075,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.65,27.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.7,27.1875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.75,27.2375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.8,27.3,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.85,27.35,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.9,27.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "35.95,27.4625,800," + vbCrLf

        ' At 36 pitch reads 27.5125, again a gain of 1.0875.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36,27.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.05,27.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.1,27.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.15,27.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.2,27.7375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.25,27.7875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.3,27.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.35,27.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.4,27.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.45,28.0125,800," + vbCrLf

        ' Position 36.5 reads 28.0625, the same as mirror row 49.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.5,28.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.55,28.125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.6,28.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.65,28.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.7,28.2875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.75,28.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.8,28.4,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.85,28.45,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.9,28.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "36.95,28.5625,800," + vbCrLf

        ' At 37 pitch reads 28.6125, a gain of 1.1.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37,28.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.05,28.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.1,28.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.15,28.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.2,28.8375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.25,28.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.3,28.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.35,29,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.4,29.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.45,29.1125,800," + vbCrLf

        ' Position 37.5 reads 29.1625, the same as mirror row 48.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.5,29.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.55,29.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.6,29.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.65,29.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.7,29.3875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.75,29.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.8,29.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.85,29.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.9,29.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "37.95,29.6625,800," + vbCrLf

        ' At 38 pitch reads 29.7125, again a gain of 1.1. From 35 to 40 the gain grows by 0.0125
        ' every two units: 1.0875, 1.0875, 1.1, 1.1, 1.1125, 1.1125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38,29.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.05,29.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.1,29.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.15,29.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.2,29.9375,800," + vbCrLf

        ' At 38.25 pitch is exactly 30, as at mirror row 47.25.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.25,30,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.3,30.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.35,30.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.4,30.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.45,30.2125,800," + vbCrLf

        ' Position 38.5 reads 30.275, the same as mirror row 47.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.5,30.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.55,30.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.6,30.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.65,30.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.7,30.4875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.75,30.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.8,30.6,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.85,30.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.9,30.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "38.95,30.775,800," + vbCrLf

        ' At 39 pitch reads 30.825, a gain of 1.1125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39,30.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.05,30.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.1,30.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.15,30.9875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.2,31.05,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.25,31.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.3,31.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.35,31.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.4,31.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.45,31.325,800," + vbCrLf

        ' Position 39.5 reads 31.3875, the same as mirror row 46.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.5,31.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.55,31.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.6,31.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.65,31.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.7,31.6,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.75,31.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.8,31.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.85,31.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.9,31.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "39.95,31.8875,800," + vbCrLf

        ' At 40 pitch reads 31.9375, again a gain of 1.1125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40,31.9375,800," + vbCrLf
        ' At 40.05 pitch is exactly 32, as at mirror row 45.45. Between 40 and 41, ten of the
        ' twenty rows rise 0.0625 and ten rise 0.05, giving 90 steps of 0.0125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.05,32,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.1,32.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.15,32.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.2,32.1625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.25,32.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.3,32.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.35,32.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.4,32.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.45,32.4375,800," + vbCrLf

        ' Position 40.5 reads 32.5, the same as mirror row 45.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.5,32.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.55,32.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.6,32.6125,800," + vbCrLf

        ' Message pump at position 40.6, just before the pitch peak at 42.75.
        Application.DoEvents()

        ' The pump just above ran 208 rows after the previous one. From here, 192 rows (40.65
        ' through 50.2) are appended before the next pump.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.65,32.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.7,32.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.75,32.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.8,32.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.85,32.8875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.9,32.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "40.95,33,800," + vbCrLf
        ' At 41 pitch reads 33.0625, a gain of 1.125. No other whole unit from one integer
        ' position to the next gains more.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41,33.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.05,33.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.1,33.175,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.15,33.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.2,33.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.25,33.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.3,33.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.35,33.45,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.4,33.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.45,33.5625,800," + vbCrLf
        ' Position 41.5 reads 33.6125, the same as mirror row 44.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.5,33.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.55,33.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.6,33.725,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.65,33.7875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.7,33.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.75,33.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.8,33.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.85,34.0125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.9,34.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "41.95,34.125,800," + vbCrLf
        ' At 42 pitch reads 34.175, a gain of 1.1125, slightly less than the unit before, so the
        ' rise has levelled off ahead of the peak.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42,34.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.05,34.2375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.1,34.2875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.15,34.35,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.2,34.4,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.25,34.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.3,34.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.35,34.575,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.4,34.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.45,34.6875,800," + vbCrLf
        ' Position 42.5 reads 34.7375, the same as mirror row 43.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.5,34.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.55,34.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.6,34.85,800," + vbCrLf

        ' The last rises into the peak are 0.0625 (34.85 to 34.9125), 0.05 (to 34.9625) and 0.0625
        ' (to 35.025 at 42.75). The first falls after the peak repeat them in reverse order.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.65,34.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.7,34.9625,800," + vbCrLf
        ' Peak row: pitch 35.025 at position 42.75. This is the only row with that value. Rows on
        ' both sides step away from it symmetrically.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.75,35.025,800," + vbCrLf
        ' The pitch column mirrors here. Its peak is 35.025 at position 42.75, which is half of
        ' the final position 85.5, and every later row repeats an earlier value in reverse. For
        ' example, 42.8 gets 34.9625, the same as 42.7. If the peak value or row is edited, the
        ' descending half needs the matching change to keep the shape symmetric.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.8,34.9625,800," + vbCrLf
        ' Position 42.85 reads 34.9125, the same as 42.65, two rows on the other side of the peak.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.85,34.9125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.9,34.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "42.95,34.8,800," + vbCrLf
        ' Position 43 reads 34.7375, the same as 42.5, since 85.5 − 43 = 42.5.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43,34.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.05,34.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.1,34.625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.15,34.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.2,34.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.25,34.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.3,34.4,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.35,34.35,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.4,34.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.45,34.2375,800," + vbCrLf
        ' Position 43.5 reads 34.175, the same as 42. The drop from 43.5 to 44.5 (34.175 to
        ' 33.0625) is 1.1125, the same as the rise from 41 to 42.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.5,34.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.55,34.125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.6,34.0625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.65,34.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.7,33.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.75,33.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.8,33.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.85,33.7875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.9,33.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "43.95,33.675,800," + vbCrLf
        ' Position 44 reads 33.6125, the same as 41.5. From 43 to 44 pitch falls 1.125, the
        ' largest drop over a whole unit.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44,33.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.05,33.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.1,33.5,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.15,33.45,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.2,33.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.25,33.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.3,33.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.35,33.225,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.4,33.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.45,33.1125,800," + vbCrLf
        ' Position 44.5 reads 33.0625, the same as 41.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.5,33.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.55,33,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.6,32.95,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.65,32.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.7,32.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.75,32.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.8,32.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.85,32.6625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.9,32.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "44.95,32.55,800," + vbCrLf
        ' Position 45 reads 32.5, the same as 40.5. From 44 to 45 pitch falls 1.1125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45,32.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.05,32.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.1,32.3875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.15,32.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.2,32.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.25,32.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.3,32.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.35,32.1125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.4,32.05,800," + vbCrLf
        ' At 45.45 pitch is exactly 32 again, matching 40.05.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.45,32,800," + vbCrLf
        ' Position 45.5 reads 31.9375, the same as 40.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.5,31.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.55,31.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.6,31.825,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.65,31.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.7,31.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.75,31.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.8,31.6,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.85,31.55,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.9,31.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "45.95,31.4375,800," + vbCrLf
        ' Position 46 reads 31.3875, the same as 39.5. From 45 to 46 pitch falls 1.1125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46,31.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.05,31.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.1,31.275,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.15,31.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.2,31.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.25,31.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.3,31.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.35,30.9875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.4,30.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.45,30.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.5,30.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.55,30.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.6,30.7125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.65,30.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.7,30.6,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.75,30.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.8,30.4875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.85,30.4375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.9,30.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "46.95,30.325,800," + vbCrLf
        ' Position 47 reads 30.275, the same as 38.5. The drops over 45 to 46 and 46 to 47 are
        ' both 1.1125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47,30.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.05,30.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.1,30.1625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.15,30.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.2,30.05,800," + vbCrLf
        ' At 47.25 pitch is exactly 30, matching 38.25.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.25,30,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.3,29.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.35,29.8875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.4,29.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.45,29.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.5,29.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.55,29.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.6,29.6125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.65,29.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.7,29.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.75,29.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.8,29.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.85,29.3375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.9,29.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "47.95,29.225,800," + vbCrLf
        ' Position 48 reads 29.1625, the same as 37.5. From 47 to 48 pitch falls 1.1125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48,29.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.05,29.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.1,29.05,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.15,29,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.2,28.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.25,28.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.3,28.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.35,28.775,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.4,28.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.45,28.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.5,28.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.55,28.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.6,28.5,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.65,28.45,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.7,28.4,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.75,28.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.8,28.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.85,28.225,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.9,28.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "48.95,28.125,800," + vbCrLf
        ' Position 49 reads 28.0625, the same as 36.5. From 48 to 49 pitch falls 1.1.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49,28.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.05,28.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.1,27.95,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.15,27.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.2,27.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.25,27.7875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.3,27.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.35,27.675,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.4,27.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.45,27.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.5,27.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.55,27.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.6,27.4125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.65,27.35,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.7,27.3,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.75,27.2375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.8,27.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.85,27.1375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.9,27.075,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "49.95,27.025,800," + vbCrLf
        ' Position 50 reads 26.9625, the same as 35.5. From 49 to 50 pitch falls 1.1.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50,26.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.05,26.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.1,26.8625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.15,26.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.2,26.75,800," + vbCrLf

        ' Message pump at position 50.2. The rows after it carry the falling half of the pitch
        ' curve.
        Application.DoEvents()

        ' The pump just above ran 192 rows after the previous one. From here, 198 rows (50.25
        ' through 60.1) are appended before the next pump.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.25,26.7,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.3,26.6375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.35,26.5875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.4,26.5375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.45,26.475,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.5,26.425,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.55,26.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.6,26.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.65,26.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.7,26.2,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.75,26.15,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.8,26.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.85,26.0375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.9,25.9875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "50.95,25.9375,800," + vbCrLf

        ' Position 51 reads 25.875, the same as 34.5. From 50 to 51 pitch falls 1.0875.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51,25.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.05,25.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.1,25.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.15,25.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.2,25.6625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.25,25.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.3,25.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.35,25.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.4,25.45,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.45,25.3875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.5,25.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.55,25.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.6,25.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.65,25.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.7,25.125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.75,25.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.8,25.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.85,24.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.9,24.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "51.95,24.85,800," + vbCrLf

        ' Position 52 reads 24.8, the same as 33.5. From 51 to 52 pitch falls 1.075.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52,24.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.05,24.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.1,24.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.15,24.6375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.2,24.5875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.25,24.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.3,24.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.35,24.425,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.4,24.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.45,24.3125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.5,24.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.55,24.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.6,24.15,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.65,24.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.7,24.05,800," + vbCrLf

        ' At 52.75 pitch is exactly 24, matching 32.75.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.75,24,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.8,23.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.85,23.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.9,23.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "52.95,23.7875,800," + vbCrLf

        ' Position 53 reads 23.725, the same as 32.5. From 52 to 53 pitch falls 1.075.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53,23.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.05,23.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.1,23.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.15,23.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.2,23.525,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.25,23.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.3,23.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.35,23.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.4,23.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.45,23.25,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.5,23.2,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.55,23.15,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.6,23.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.65,23.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.7,22.9875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.75,22.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.8,22.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.85,22.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.9,22.7875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "53.95,22.7375,800," + vbCrLf

        ' Position 54 reads 22.675, the same as 31.5. From 53 to 54 pitch falls 1.05.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54,22.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.05,22.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.1,22.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.15,22.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.2,22.475,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.25,22.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.3,22.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.35,22.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.4,22.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.45,22.2125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.5,22.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.55,22.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.6,22.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.65,22,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.7,21.95,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.75,21.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.8,21.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.85,21.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.9,21.75,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "54.95,21.6875,800," + vbCrLf

        ' Position 55 reads 21.6375, the same as 30.5. From 54 to 55 pitch falls 1.0375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55,21.6375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.05,21.5875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.1,21.5375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.15,21.4875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.2,21.4375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.25,21.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.3,21.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.35,21.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.4,21.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.45,21.175,800," + vbCrLf

        ' Position 55.5 reads 21.125, the same as 30.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.5,21.125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.55,21.075,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.6,21.025,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.65,20.975,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.7,20.925,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.75,20.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.8,20.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.85,20.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.9,20.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "55.95,20.675,800," + vbCrLf

        ' Position 56 reads 20.6125, the same as 29.5. From 55 to 56 pitch falls 1.025.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56,20.6125,800," + vbCrLf
        ' From here to 58.45 every row drops exactly 0.05, mirroring the 49-row run of 0.05 rises
        ' from 27.1 to 29.5. 20.6125 − 49 × 0.05 = 18.1625 at 58.45.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.05,20.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.1,20.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.15,20.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.2,20.4125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.25,20.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.3,20.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.35,20.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.4,20.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.45,20.1625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.5,20.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.55,20.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.6,20.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.65,19.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.7,19.9125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.75,19.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.8,19.8125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.85,19.7625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.9,19.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "56.95,19.6625,800," + vbCrLf

        ' Position 57 reads 19.6125, the same as 28.5. From 56 to 57 pitch falls exactly 1.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57,19.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.05,19.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.1,19.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.15,19.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.2,19.4125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.25,19.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.3,19.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.35,19.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.4,19.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.45,19.1625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.5,19.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.55,19.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.6,19.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.65,18.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.7,18.9125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.75,18.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.8,18.8125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.85,18.7625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.9,18.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "57.95,18.6625,800," + vbCrLf

        ' Position 58 reads 18.6125, the same as 27.5. From 57 to 58 pitch again falls exactly 1.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58,18.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.05,18.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.1,18.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.15,18.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.2,18.4125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.25,18.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.3,18.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.35,18.2625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.4,18.2125,800," + vbCrLf
        ' Position 58.45 reads 18.1625, the same as 27.05, and closes the run of 0.05 drops.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.45,18.1625,800," + vbCrLf

        ' 58.45 to 58.5 drops 0.0375 (18.1625 to 18.125), the mirror of the 0.0375 rise from 27 to
        ' 27.05.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.5,18.125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.55,18.075,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.6,18.025,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.65,17.975,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.7,17.925,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.75,17.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.8,17.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.85,17.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.9,17.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "58.95,17.675,800," + vbCrLf

        ' Position 59 reads 17.625, the same as 26.5. From 58 to 59 pitch falls 0.9875.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59,17.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.05,17.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.1,17.5375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.15,17.4875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.2,17.4375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.25,17.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.3,17.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.35,17.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.4,17.2375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.45,17.1875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.5,17.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.55,17.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.6,17.05,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.65,17,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.7,16.95,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.75,16.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.8,16.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.85,16.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.9,16.75,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "59.95,16.7125,800," + vbCrLf

        ' Position 60 reads 16.6625, the same as 25.5. From 59 to 60 pitch falls 0.9625.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60,16.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.05,16.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.1,16.5625,800," + vbCrLf

        ' Message pump at position 60.1.
        Application.DoEvents()

        ' The pump just above ran 198 rows after the previous one. From here, 209 rows (60.15
        ' through 70.55) are appended before the next pump.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.15,16.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.2,16.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.25,16.425,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.3,16.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.35,16.325,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.4,16.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.45,16.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.5,16.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.55,16.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.6,16.0875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.65,16.0375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.7,15.9875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.75,15.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.8,15.8875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.85,15.85,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.9,15.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "60.95,15.75,800," + vbCrLf
        ' Position 61 reads 15.7, the same as 24.5. From 60 to 61 pitch falls 0.9625.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61,15.7,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.05,15.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.1,15.6125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.15,15.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.2,15.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.25,15.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.3,15.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.35,15.375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.4,15.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.45,15.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.5,15.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.55,15.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.6,15.1375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.65,15.0875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.7,15.0375,800," + vbCrLf
        ' At 61.75 pitch is exactly 15, matching 23.75.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.75,15,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.8,14.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.85,14.9,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.9,14.85,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "61.95,14.8125,800," + vbCrLf
        ' Position 62 reads 14.7625, the same as 23.5. From 61 to 62 pitch falls 0.9375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62,14.7625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.05,14.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.1,14.6625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.15,14.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.2,14.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.25,14.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.3,14.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.35,14.4375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.4,14.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.45,14.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.5,14.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.55,14.25,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.6,14.2,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.65,14.15,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.7,14.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.75,14.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.8,14.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.85,13.9625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.9,13.925,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "62.95,13.875,800," + vbCrLf
        ' Position 63 reads 13.825, the same as 22.5. From 62 to 63 pitch falls 0.9375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63,13.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.05,13.7875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.1,13.7375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.15,13.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.2,13.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.25,13.6,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.3,13.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.35,13.5,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.4,13.4625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.45,13.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.5,13.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.55,13.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.6,13.275,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.65,13.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.7,13.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.75,13.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.8,13.0875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.85,13.05,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.9,13,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "63.95,12.95,800," + vbCrLf
        ' Position 64 reads 12.9125, the same as 21.5. From 63 to 64 pitch falls 0.9125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64,12.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.05,12.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.1,12.825,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.15,12.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.2,12.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.25,12.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.3,12.6375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.35,12.5875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.4,12.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.45,12.5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.5,12.45,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.55,12.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.6,12.3625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.65,12.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.7,12.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.75,12.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.8,12.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.85,12.1375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.9,12.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "64.95,12.05,800," + vbCrLf
        ' Position 65 reads exactly 12, the same as 20.5. From 64 to 65 pitch falls 0.9125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65,12,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.05,11.9625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.1,11.9125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.15,11.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.2,11.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.25,11.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.3,11.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.35,11.6875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.4,11.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.45,11.6,800," + vbCrLf
        ' Position 65.5 reads 11.5625, the same as 20.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.5,11.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.55,11.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.6,11.475,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.65,11.425,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.7,11.3875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.75,11.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.8,11.3,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.85,11.25,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.9,11.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "65.95,11.1625,800," + vbCrLf
        ' Position 66 reads 11.125, the same as 19.5. From 65 to 66 pitch falls 0.875.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66,11.125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.05,11.075,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.1,11.0375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.15,10.9875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.2,10.95,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.25,10.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.3,10.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.35,10.825,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.4,10.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.45,10.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.5,10.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.55,10.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.6,10.6125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.65,10.5625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.7,10.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.75,10.4875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.8,10.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.85,10.4,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.9,10.35,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "66.95,10.3125,800," + vbCrLf
        ' Position 67 reads 10.275, the same as 18.5. From 66 to 67 pitch falls 0.85.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67,10.275,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.05,10.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.1,10.1875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.15,10.15,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.2,10.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.25,10.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.3,10.025,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.35,9.9875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.4,9.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.45,9.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.5,9.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.55,9.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.6,9.775,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.65,9.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.7,9.7,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.75,9.6625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.8,9.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.85,9.575,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.9,9.5375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "67.95,9.5,800," + vbCrLf
        ' Position 68 reads 9.45, the same as 17.5. From 67 to 68 pitch falls 0.825.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68,9.45,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.05,9.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.1,9.375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.15,9.3375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.2,9.3,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.25,9.25,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.3,9.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.35,9.175,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.4,9.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.45,9.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.5,9.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.55,9.0125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.6,8.975,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.65,8.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.7,8.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.75,8.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.8,8.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.85,8.7875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.9,8.75,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "68.95,8.7125,800," + vbCrLf
        ' Position 69 reads 8.6625, the same as 16.5. From 68 to 69 pitch falls 0.7875.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69,8.6625,800," + vbCrLf
        ' From here to 70.5, thirty rows in a row each drop exactly 0.0375, mirroring the run from
        ' 15.05 to 16.5: 8.6625 − 30 × 0.0375 = 7.5375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.05,8.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.1,8.5875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.15,8.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.2,8.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.25,8.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.3,8.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.35,8.4,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.4,8.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.45,8.325,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.5,8.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.55,8.25,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.6,8.2125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.65,8.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.7,8.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.75,8.1,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.8,8.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.85,8.025,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.9,7.9875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "69.95,7.95,800," + vbCrLf
        ' Position 70 reads 7.9125, the same as 15.5. From 69 to 70 pitch falls 0.75, which is 20
        ' × 0.0375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70,7.9125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.05,7.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.1,7.8375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.15,7.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.2,7.7625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.25,7.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.3,7.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.35,7.65,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.4,7.6125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.45,7.575,800," + vbCrLf
        ' Position 70.5 reads 7.5375, the same as 15, and closes the 0.0375 run. The next row
        ' drops only 0.025.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.5,7.5375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.55,7.5125,800," + vbCrLf

        ' Message pump at position 70.55. Speed is still 800 until 75.5.
        Application.DoEvents()

        ' The pump just above ran 209 rows after the previous one. From here, 194 rows (70.6
        ' through 80.25) are appended before the next pump.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.6,7.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.65,7.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.7,7.4,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.75,7.3625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.8,7.325,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.85,7.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.9,7.25,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "70.95,7.2125,800," + vbCrLf
        ' Position 71 reads 7.1875, the same as 14.5. From 70 to 71 pitch falls 0.725.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71,7.1875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.05,7.15,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.1,7.1125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.15,7.075,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.2,7.0375,800," + vbCrLf
        ' At 71.25 pitch is exactly 7, matching 14.25.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.25,7,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.3,6.975,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.35,6.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.4,6.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.45,6.8625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.5,6.825,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.55,6.7875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.6,6.7625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.65,6.725,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.7,6.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.75,6.65,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.8,6.625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.85,6.5875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.9,6.55,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "71.95,6.5125,800," + vbCrLf
        ' Position 72 reads 6.475, the same as 13.5. From 71 to 72 pitch falls 0.7125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72,6.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.05,6.45,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.1,6.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.15,6.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.2,6.35,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.25,6.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.3,6.275,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.35,6.2375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.4,6.2125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.45,6.175,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.5,6.1375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.55,6.1125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.6,6.075,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.65,6.0375,800," + vbCrLf
        ' At 72.7 pitch is exactly 6, matching 12.8.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.7,6,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.75,5.975,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.8,5.9375,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.85,5.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.9,5.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "72.95,5.8375,800," + vbCrLf
        ' Position 73 reads 5.8, the same as 12.5. From 72 to 73 pitch falls 0.675.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73,5.8,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.05,5.775,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.1,5.7375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.15,5.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.2,5.675,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.25,5.6375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.3,5.6125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.35,5.575,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.4,5.5375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.45,5.5125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.5,5.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.55,5.45,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.6,5.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.65,5.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.7,5.35,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.75,5.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.8,5.2875,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.85,5.25,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.9,5.225,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "73.95,5.1875,800," + vbCrLf
        ' Position 74 reads 5.1625, the same as 11.5. From 73 to 74 pitch falls 0.6375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74,5.1625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.05,5.125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.1,5.0875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.15,5.0625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.2,5.025,800," + vbCrLf
        ' At 74.25 pitch is exactly 5, matching 11.25.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.25,5,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.3,4.9625,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.35,4.9375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.4,4.9,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.45,4.875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.5,4.8375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.55,4.8125,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.6,4.775,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.65,4.75,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.7,4.7125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.75,4.6875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.8,4.65,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.85,4.625,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.9,4.5875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "74.95,4.5625,800," + vbCrLf
        ' Position 75 reads 4.525, the same as 10.5. From 74 to 75 pitch falls 0.6375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75,4.525,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.05,4.5,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.1,4.475,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.15,4.4375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.2,4.4125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.25,4.375,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.3,4.35,800," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.35,4.3125,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.4,4.2875,800," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.45,4.2625,800," + vbCrLf
        ' Last row at speed 800. It reads 4.225, the same as position 10, the first plateau row,
        ' since 85.5 − 75.5 = 10.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.5,4.225,800," + vbCrLf
        ' Speed starts ramping down here and mirrors the ramp-up. Position 75.55 gets 796, as
        ' position 9.95 did, since 85.5 - 75.55 = 9.95. Speed then reaches 20 again at 85.5.
        ' Changing the plateau end means shifting this whole descending block.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.55,4.2,796," + vbCrLf

        ' The ramp-down speed follows 20 + 78 × (85.5 − position) with the fraction dropped. At
        ' 75.6 this gives 20 + 78 × 9.9 = 792.2, written as 792.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.6,4.1625,792," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.65,4.1375,788," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.7,4.1125,784," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.75,4.075,780," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.8,4.05,776," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.85,4.0125,772," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.9,3.9875,768," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "75.95,3.9625,764," + vbCrLf
        ' From 75.95 to 76 speed drops only 3 (764 to 761). In the ramp-down the −3 steps land on
        ' whole and half positions, because they mirror the +3 steps that end at 0.05, 0.55 and so
        ' on.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76,3.925,761," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.05,3.9,757," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.1,3.875,753," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.15,3.8375,749," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.2,3.8125,745," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.25,3.7875,741," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.3,3.75,737," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.35,3.725,733," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.4,3.7,729," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.45,3.6625,725," + vbCrLf
        ' Position 76.5 takes another −3 step (725 to 722). Its mirror row 9 also reads 722 and
        ' 3.6375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.5,3.6375,722," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.55,3.6125,718," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.6,3.575,714," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.65,3.55,710," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.7,3.525,706," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.75,3.4875,702," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.8,3.4625,698," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.85,3.4375,694," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.9,3.4125,690," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "76.95,3.375,686," + vbCrLf
        ' Position 77 reads 3.35 and 683, the same as 8.5, and 20 + 78 × 8.5 = 683 exactly.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77,3.35,683," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.05,3.325,679," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.1,3.2875,675," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.15,3.2625,671," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.2,3.2375,667," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.25,3.2125,663," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.3,3.175,659," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.35,3.15,655," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.4,3.125,651," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.45,3.1,647," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.5,3.075,644," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.55,3.0375,640," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.6,3.0125,636," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.65,2.9875,632," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.7,2.9625,628," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.75,2.925,624," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.8,2.9,620," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.85,2.875,616," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.9,2.85,612," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "77.95,2.825,608," + vbCrLf
        ' Position 78 reads 2.8 and 605, the same as 7.5. From 77 to 78 pitch falls 0.55.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78,2.8,605," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.05,2.775,601," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.1,2.7375,597," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.15,2.7125,593," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.2,2.6875,589," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.25,2.6625,585," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.3,2.6375,581," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.35,2.6125,577," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.4,2.5875,573," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.45,2.5625,569," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.5,2.5375,566," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.55,2.5125,562," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.6,2.4875,558," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.65,2.4625,554," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.7,2.4375,550," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.75,2.4125,546," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.8,2.3875,542," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.85,2.3625,538," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.9,2.3375,534," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "78.95,2.3125,530," + vbCrLf
        ' Position 79 reads 2.2875 and 527, the same as 6.5. From 78 to 79 pitch falls 0.5125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79,2.2875,527," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.05,2.2625,523," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.1,2.2375,519," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.15,2.2125,515," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.2,2.1875,511," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.25,2.175,507," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.3,2.15,503," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.35,2.125,499," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.4,2.1,495," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.45,2.075,491," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.5,2.05,488," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.55,2.025,484," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.6,2.0125,480," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.65,1.9875,476," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.7,1.9625,472," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.75,1.9375,468," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.8,1.9125,464," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.85,1.9,460," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.9,1.875,456," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "79.95,1.85,452," + vbCrLf
        ' Position 80 reads 1.825 and 449, the same as 5.5. From 79 to 80 pitch falls 0.4625.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80,1.825,449," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.05,1.8125,445," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.1,1.7875,441," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.15,1.7625,437," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.2,1.75,433," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.25,1.725,429," + vbCrLf

        ' Message pump at position 80.25, in the middle of the speed ramp-down.
        Application.DoEvents()

        ' The pump just above ran 194 rows after the previous one. From here, 105 numbered rows
        ' (80.3 through 85.5) plus the second pause row, 106 appends in all, come before the final
        ' pump.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.3,1.7,425," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.35,1.675,421," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.4,1.6625,417," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.45,1.6375,413," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.5,1.6125,410," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.55,1.6,406," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.6,1.575,402," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.65,1.55,398," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.7,1.5375,394," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.75,1.5125,390," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.8,1.5,386," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.85,1.475,382," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.9,1.45,378," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "80.95,1.4375,374," + vbCrLf
        ' Position 81 reads 1.4125 and 371, the same as 4.5. From 80 to 81 pitch falls 0.4125.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81,1.4125,371," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.05,1.4,367," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.1,1.375,363," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.15,1.3625,359," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.2,1.3375,355," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.25,1.3125,351," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.3,1.3,347," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.35,1.275,343," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.4,1.2625,339," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.45,1.2375,335," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.5,1.225,332," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.55,1.2,328," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.6,1.1875,324," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.65,1.1625,320," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.7,1.15,316," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.75,1.1375,312," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.8,1.1125,308," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.85,1.1,304," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.9,1.075,300," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "81.95,1.0625,296," + vbCrLf
        ' Position 82 reads 1.0375 and 293, the same as 3.5. From 81 to 82 pitch falls 0.375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82,1.0375,293," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.05,1.025,289," + vbCrLf
        ' At 82.1 pitch is exactly 1, matching 3.4, with speed 285 on both rows.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.1,1,285," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.15,0.9875,281," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.2,0.975,277," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.25,0.95,273," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.3,0.9375,269," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.35,0.925,265," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.4,0.9,261," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.45,0.8875,257," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.5,0.8625,254," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.55,0.85,250," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.6,0.8375,246," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.65,0.8125,242," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.7,0.8,238," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.75,0.7875,234," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.8,0.7625,230," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.85,0.75,226," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.9,0.7375,222," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "82.95,0.725,218," + vbCrLf
        ' Position 83 reads 0.7 and 215, the same as 2.5. From 82 to 83 pitch falls 0.3375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83,0.7,215," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.05,0.6875,211," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.1,0.675,207," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.15,0.65,203," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.2,0.6375,199," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.25,0.625,195," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.3,0.6125,191," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.35,0.5875,187," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.4,0.575,183," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.45,0.5625,179," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.5,0.55,176," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.55,0.5375,172," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.6,0.5125,168," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.65,0.5,164," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.7,0.4875,160," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.75,0.475,156," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.8,0.4625,152," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.85,0.4375,148," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.9,0.425,144," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "83.95,0.4125,140," + vbCrLf
        ' Position 84 reads 0.4 and 137, the same as 1.5. From 83 to 84 pitch falls 0.3.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84,0.4,137," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.05,0.3875,133," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.1,0.375,129," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.15,0.35,125," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.2,0.3375,121," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.25,0.325,117," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.3,0.3125,113," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.35,0.3,109," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.4,0.2875,105," + vbCrLf
        ' Position 84.45 reads 0.275 and 101, the same as 1.05. The next row drops pitch by 0.025,
        ' mirroring the 0.025 rise at 1.05.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.45,0.275,101," + vbCrLf
        ' Mirror check for the ramp-down: position 84.5 gets speed 98 and pitch 0.25, as position
        ' 1 did at the start.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.5,0.25,98," + vbCrLf

        ' From 84.5 on, pitch is exactly (85.5 − position) / 4, mirroring the position / 4 rule at
        ' the start. At 84.55 that is 0.95 / 4 = 0.2375.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.55,0.2375,94," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.6,0.225,90," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.65,0.2125,86," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.7,0.2,82," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.75,0.1875,78," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.8,0.175,74," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.85,0.1625,70," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.9,0.15,66," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "84.95,0.1375,62," + vbCrLf
        ' Position 85 reads 0.125 and 59, the same as 0.5. 84.95 to 85 is a −3 speed step (62 to
        ' 59).
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85,0.125,59," + vbCrLf

        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.05,0.1125,55," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.1,0.1,51," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.15,0.0875,47," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.2,0.075,43," + vbCrLf
        ' Position 85.25 reads 0.0625 and 39, the same as 0.25. The second pause row follows it,
        ' just as the first pause row comes before 0.25, so both pauses sit where speed is between
        ' 35 and 39.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.25,0.0625,39," + vbCrLf

        ' Second pause point, between positions 85.25 and 85.3, just before the final slowdown
        ' from 35 to 20. It has the same all-zero form as the first pause, with a different label.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "0,0,0,Paused Again!" + vbCrLf
        ' The rows after the second pause finish the ramp: speed 35, 31, 27, 23 and pitch down by
        ' 0.0125 per row.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.3,0.05,35," + vbCrLf
        ' Position 85.35: (85.5 − 85.35) / 4 = 0.0375, and 20 + 78 × 0.15 = 31.7, written as 31.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.35,0.0375,31," + vbCrLf
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.4,0.025,27," + vbCrLf
        ' Position 85.45 reads 0.0125 and 23. The step to the last row is a −3 step (23 to 20),
        ' mirroring the +3 from 20 to 23 at the start.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.45,0.0125,23," + vbCrLf
        ' Last row. Position 85.5, pitch back to 0, speed back to 20, labelled as the end. It also
        ' ends with vbCrLf like every other row, so the text always ends with a line break.
        Sinmrichtextbox4.Text = Sinmrichtextbox4.Text + "85.5,0,20,End of script" + vbCrLf
        ' Final pump so the last rows are drawn before the line count is read and the controls are
        ' unlocked.
        Application.DoEvents()

        ' Reset again after the fill. Any change made to windowclicked during the message pumps
        ' does not survive the load.
        windowclicked = 0
        ' The count is read only after the last row and the last message pump, so it covers the
        ' whole script. The text ends with a line break, and TextBoxBase.Lines counts the empty
        ' line after it, so the figure is one more than the number of appended rows. Format pads
        ' to seven digits, so 1714 shows as "0001714".
        Sinlinesloaded.Text = Format(Sinmrichtextbox4.Lines.Length, "0000000")
        ' Unlock in the same groups as the lock block above. The order within the groups does not
        ' matter, but the list must stay in step with the lock list.
        SinmButton2.Enabled = True
        ' SinmButton2, SinmButton1 and SinmADSTART are enabled after Sinlinesloaded has been
        ' written, so by the time they become clickable the count already covers the whole script.
        SinmButton1.Enabled = True
        SinmADSTART.Enabled = True

        ' SinButton34 and SinButton35 come back as the same pair that was locked above.
        SinButton34.Enabled = True
        SinButton35.Enabled = True

        ' The reset, home and jog controls are enabled before SinGroupBox30. Each keeps the True
        ' set here, but while the group is still disabled they report Enabled as False, until the
        ' group itself is enabled just after.
        SinBETreset.Enabled = True
        SinBEThome.Enabled = True
        SinBETjogdgreebobbin.Enabled = True
        SinBETjogpitchfeeder.Enabled = True
        ' Enabling the group lets each child control inside it show its own Enabled setting again,
        ' including children that are not named in either list.
        SinGroupBox30.Enabled = True

        ' The speed override and reply frequency inputs become usable again only once the full
        ' script, including both pause rows, is in the editor.
        SpeedoverCheck.Enabled = True
        ' Speedover is set to True here without checking SpeedoverCheck, so after a load both are
        ' enabled whatever the check box state.
        Speedover.Enabled = True
        ReplyFreq.Enabled = True

        ' Button41, Button44 and SinGroupBox27 are the last three controls unlocked, matching the
        ' last part of the lock list.
        Button41.Enabled = True
        Button44.Enabled = True
        ' After this line all sixteen controls from the lock list are enabled again, so
        ' enumerateit runs with none of them locked.
        SinGroupBox27.Enabled = True
        ' enumerateit is called last, after the script text, the line count and all control states
        ' are final.
        enumerateit()

    End Sub


End Class
End Namespace
