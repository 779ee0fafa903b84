' Works out how many turns of wire fit across one bobbin layer and builds a scattered winding
' order for that layer. The wire-size button and the text-change handlers all recompute turns per
' layer, filled height and layer count from the same text boxes. The generator reads that
' turns-per-layer value. It fills one grid with the turns in order and their feeder positions,
' then fills a second grid with the same turns drawn at random. The panel is opened, then either
' Finished passes the result text on or Cancel closes it.
Option Strict Off
Option Explicit On
Imports System.IO.Ports
Imports System.IO.IsolatedStorage
Imports System.Security
Imports System.Resources
Namespace RENLEVIK
Partial Public Class frmUSB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without a type, so it is an Object under Option Strict Off; it is set to 1 each
    ''' time a scatter table is generated.
    ''' </summary>
    Dim calcscatter

    Private Sub SCATButton51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCATButton51.Click

        'adjust the wire size

        SCATwiresize.Text = Format(Val(SCATwiresize.Text) + 0.0125, "0.0000")
        ' Turns per layer is pickup height divided by wire size, cut down to whole turns by Int on
        ' the next line; e.g. wire 0.05 becomes 0.0625, height 10 gives 160 turns filling 10, and
        ' 8000 windings give 50.00 layers.
        SCATwindsperlayer.Text = Val(SCATpickupheight.Text) / Val(SCATwiresize.Text)
        SCATwindsperlayer.Text = Int(Val(SCATwindsperlayer.Text))
        'calculate the windings

        SCATcalculatedheight.Text = Int(Val(SCATwindsperlayer.Text)) * Val(SCATwiresize.Text)
        'end calculate windings
        SCATcalculatedlayers.Text = Format(Val(SCATwindings.Text) / (Val(SCATwindsperlayer.Text)), "0.00")
    End Sub

    Private Sub SCATpickupheight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCATpickupheight.TextChanged

        SCATwindsperlayer.Text = Val(SCATpickupheight.Text) / Val(SCATwiresize.Text)
        SCATwindsperlayer.Text = Int(Val(SCATwindsperlayer.Text))
        'calculate the windings
        SCATcalculatedheight.Text = Int(Val(SCATwindsperlayer.Text)) * Val(SCATwiresize.Text)
        SCATcalculatedlayers.Text = Format(Val(SCATwindings.Text) / (Val(SCATwindsperlayer.Text)), "0.00")
    End Sub
    Private Sub SCATwindings_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCATwindings.TextChanged

        ' Any change to the winding count disables Button46 before recalculating.
        Button46.Enabled = False
        SCATwindsperlayer.Text = Val(SCATpickupheight.Text) / Val(SCATwiresize.Text)
        SCATwindsperlayer.Text = Int(Val(SCATwindsperlayer.Text))
        'calculate the windings
        SCATcalculatedheight.Text = Int(Val(SCATwindsperlayer.Text)) * Val(SCATwiresize.Text)
        SCATcalculatedlayers.Text = Format(Val(SCATwindings.Text) / (Val(SCATwindsperlayer.Text)), "0.00")
    End Sub
    Private Sub SCATButton50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCATButton50.Click

        calcscatter = 1
        Scatcreate.Enabled = True
        Scatcreate.BackColor = Color.LightBlue
        ScatFinished.BackColor = Color.Gray
        ScatFinished.Enabled = False
        ' The duplicates checkbox is locked while generating, so DrawNumber sees one setting for
        ' the whole table.
        SCATallowduplicates.Enabled = False
        'clear tables
        createrandomlayercalc()
        SCATallowduplicates.Enabled = True
    End Sub
    Private Sub createrandomlayercalc()
        'this algorythm produces a list of numbers representing bobbin pulls and feeder position
        'it can allow for duplicates or not
        'clear tables

        SCATDataGridView1.Rows.Clear()
        SCATDataGridView1.Columns.Clear()
        SCATDataGridView1.ColumnCount = 3
        SCATDataGridView1.Columns(0).Name = "Number"
        SCATDataGridView1.Columns(1).Name = "Bobbin Wind"
        SCATDataGridView1.Columns(2).Name = "Feeder Position"

        SCATDataGridView2.Rows.Clear()
        SCATDataGridView2.Columns.Clear()
        SCATDataGridView2.ColumnCount = 3
        SCATDataGridView2.Columns(0).Name = "Number"
        SCATDataGridView2.Columns(1).Name = "Bobbin Wind"
        SCATDataGridView2.Columns(2).Name = "Feeder Position"
        'create datarrids


        Dim i

        ' Only n-1 rows are added for n turns, and index n-1 below lands on the trailing blank row
        ' that adddatarows restores.
        For i = 0 To Val(SCATwindsperlayer.Text) - 2
            adddatarows()
        Next
        For i = 0 To Val(SCATwindsperlayer.Text) - 1

            SCATDataGridView1.Rows(i).Cells("Number").Value = i + 1
            SCATDataGridView1.Rows(i).Cells("Bobbin Wind").Value = i + 1
            ' Feeder position is wire size times turn number, e.g. turn 3 at 0.0625 sits at
            ' 0.1875.
            SCATDataGridView1.Rows(i).Cells("Feeder Position").Value = Val(SCATwiresize.Text) * (i + 1)
        Next
        For i = 0 To Val(SCATwindsperlayer.Text) - 2
            adddatarows2()
        Next
        Dim myNumberlist As New List(Of Integer)

        ' Pool of turn numbers 1 to n that DrawNumber picks from.
        For x As Integer = 0 To Val(SCATwindsperlayer.Text) - 1
            myNumberlist.Add(x + 1)
        Next

        'enumerate plate position
        For i = 0 To Val(SCATwindsperlayer.Text) - 1
            Dim myNumber As Object = DrawNumber(myNumberlist)
            SCATDataGridView2.Rows(i).Cells("Number").Value = i + 1
            SCATDataGridView2.Rows(i).Cells("Bobbin Wind").Value = myNumber
            ' DrawNumber returns text, which Option Strict Off converts for myNumber - 1, so the
            ' position is read from the ordered grid's row for that turn.
            SCATDataGridView2.Rows(i).Cells("Feeder Position").Value = SCATDataGridView1.Rows(myNumber - 1).Cells("Feeder Position").Value
        Next
    End Sub
    Private Sub adddatarows()

        ' Switching AllowUserToAddRows off and on makes Rows.Add append a real row, then puts the
        ' blank row back at the end.
        SCATDataGridView1.AllowUserToAddRows = False
        SCATDataGridView1.Rows.Add()
        SCATDataGridView1.AllowUserToAddRows = True
    End Sub
    Private Sub adddatarows2()

        SCATDataGridView2.AllowUserToAddRows = False
        SCATDataGridView2.Rows.Add()
        SCATDataGridView2.AllowUserToAddRows = True
    End Sub
    Function DrawNumber(ByVal L As List(Of Integer)) As String

        Dim myNo As Integer = L(Rndm.Next(L.Count))
        ' Without duplicates each drawn number is removed, so n draws from n numbers use every
        ' turn once and never empty the pool; with duplicates a turn may repeat while another is
        ' missing.
        If SCATallowduplicates.Checked = True Then
        Else
            L.Remove(myNo)
        End If

        Return myNo.ToString
    End Function
    Private Sub SCATterButton50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCATterButton50.Click


        SCATANATraversemotorresolution.Text = stepmm.Text
        ' Spindle resolution is the reciprocal of steps per revolution, e.g. 200 steps gives
        ' 0.005.
        SCATANASpindleMotorResolution.Text = 1.0 / Val(stepsrev.Text)
        ScatterPanel2.Visible = True
        ScatterPanel2.BringToFront()
        ' Both buttons start disabled and grey until SCATButton50 enables Scatcreate.
        Scatcreate.Enabled = False
        ScatFinished.Enabled = False
        Scatcreate.BackColor = Color.Gray
        ScatFinished.BackColor = Color.Gray

    End Sub
    Private Sub ScatFinished_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScatFinished.Click

        Sinmrichtextbox4.Text = ""
        ScatterPanel2.Visible = False
        ScatterPanel2.SendToBack()
        disableALLKEYS = 0
        Button46.Enabled = False
        Scatcreate.Enabled = False
        ' The scatter text is copied into Sinmrichtextbox4 before enumerateit is called at the
        ' end.
        Sinmrichtextbox4.Text = SCATRichTextBox2.Text
        Delay(500)
        Button46.BackColor = Color.Gray
        Scatcreate.BackColor = Color.Gray
        ScatFinished.BackColor = Color.Gray
        enumerateit()
    End Sub
    Private Sub ScatCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScatCancel.Click

        ' Cancel only hides the panel and clears disableALLKEYS; no text is copied and enumerateit
        ' is not called.
        ScatterPanel2.Visible = False
        ScatterPanel2.SendToBack()
        disableALLKEYS = 0

        Scatcreate.Enabled = False

    End Sub
End Class
End Namespace
