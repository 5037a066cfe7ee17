' Menu handlers and startup code for the main beam form, covering the units, axis, material,
' shape-type and help menus. Units (inch or metric) and axis (X-X or Y-Y) together pick one of
' four table pairs that back dvChoose and dvFind. Every unit, axis or material change then
' re-derives the modulus of elasticity through setMOE and refilters the views. Form load fills the
' loading-configuration list and sets MOEFactor before any conversion can use it. It then loads
' the shape database, either from a tab-delimited file into the AISC array or from the evaluation
' data, and only then builds the dataviews. Option Strict Off is what lets the shared handlers
' read and write sender.text and sender.checked late-bound.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Reflection
Imports System.Drawing


Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The menu item itself is passed on because menuUnitsClick decides the unit by comparing
    ''' references with menuItemInch, not by reading the sender's text.
    ''' </summary>
    Private Sub menuItemMetric_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemMetric.Click
        menuUnitsClick(menuItemMetric, e)
    End Sub

    Private Sub menuItemInch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemInch.Click
        menuUnitsClick(menuItemInch, e)
    End Sub

    ''' <summary>
    ''' Switches all unit-dependent state at once: check marks, backing tables, modulus and unit
    ''' labels. Every entered dimension, load and requirement is blanked, because those values were
    ''' typed in the old unit and would be wrong in the new one.
    ''' </summary>
    Public Sub menuUnitsClick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs before the DataView tables are swapped below, so the grids are left while still
        ' bound to the old tables.
        leaveShapeGrids()

        ' Only menuItemInch selects inches; any other sender, including menuItemMetric, takes the
        ' metric branch.
        If sender Is menuItemInch Then
            menuItemMetric.Checked = False
            menuItemInch.Checked = True


            ' The axis is read from menuItemXX alone, so if neither axis item is checked the Y-Y
            ' tables are used.
            If menuItemXX.Checked Then
                dvChoose.Table = dtChooseInchXX
                dvFind.Table = dtFindInchXX
            Else

                dvChoose.Table = dtChooseInchYY
                dvFind.Table = dtFindInchYY

            End If

        Else
            menuItemInch.Checked = False
            menuItemMetric.Checked = True


            If menuItemXX.Checked Then
                dvChoose.Table = dtChooseMetricXX
                dvFind.Table = dtFindMetricXX
            Else
                dvChoose.Table = dtChooseMetricYY
                dvFind.Table = dtFindMetricYY
            End If
        End If

        ' Reapplied after the table swap so the choose view keeps showing only the currently
        ' selected shape type from the new table.
        dvChoose.RowFilter = shapeFilterString()

        ' Must follow the check-mark changes above, because setMOE picks the PSI or N/mm^2 value
        ' from menuItemMetric.Checked. For a user-defined material it also converts from the old
        ' unit still shown in laUOMYoung.
        setMOE(laMaterial.Text)
        setLabelUOM()

        dvFind.RowFilter = "WL=0"
        I = 0
        Z = 0
        tbZActual.Text = VB.vbNullString


        tbIActual.Text = VB.vbNullString
        tbAllowStress.Text = VB.vbNullString
        tbAllowDeflection.Text = VB.vbNullString
        cbAllowStress.Checked = False
        cbAllowDeflection.Checked = False
        tbP.Text = VB.vbNullString
        tbL.Text = VB.vbNullString
        tbA.Text = VB.vbNullString
        tbB.Text = VB.vbNullString
        tbC.Text = VB.vbNullString
        tbD.Text = VB.vbNullString
        tbU.Text = VB.vbNullString
        tbV.Text = VB.vbNullString
        tbW.Text = VB.vbNullString
        tbX.Text = VB.vbNullString
        tbDim1.Text = VB.vbNullString
        tbDim2.Text = VB.vbNullString
        tbDim3.Text = VB.vbNullString
        tbDim4.Text = VB.vbNullString
        tbExactI.Text = VB.vbNullString
        tbExactZ.Text = VB.vbNullString


        ' The remaining unit-dependent values are cleared through clearSY_UVWX after the text
        ' boxes.
        clearSY_UVWX()


    End Sub

    Private Sub menuItemXX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemXX.Click
        menuAxisClick(menuItemXX, e)
    End Sub

    Private Sub menuItemYY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemYY.Click
        menuAxisClick(menuItemYY, e)
    End Sub

    ''' <summary>
    ''' Changes the bending axis while keeping the current unit. Unlike a unit change, entered loads
    ''' and dimensions stay, dvChoose's shape filter is not reapplied, and dvFind is rebuilt with
    ''' dvFindFilter instead of being reset to WL=0.
    ''' </summary>
    Public Sub menuAxisClick(ByVal sender As Object, ByVal e As System.EventArgs)
        leaveShapeGrids()

        If sender Is menuItemXX Then
            ' switch to X-X axis menus
            menuItemYY.Checked = False
            menuItemXX.Checked = True

            ' The unit is read as "not metric" here, so inch tables are used whenever
            ' menuItemMetric is unchecked.
            laAxis.Text = "X-X Axis"
            ' use proper dataview and table to hold data
            If menuItemMetric.Checked = False Then
                dvChoose.Table = dtChooseInchXX
                dvFind.Table = dtFindInchXX
            Else
                dvChoose.Table = dtChooseMetricXX
                dvFind.Table = dtFindMetricXX
            End If
        Else

            'switch to Y-Y axis menus
            menuItemXX.Checked = False
            menuItemYY.Checked = True

            laAxis.Text = "Y-Y Axis"
            If menuItemMetric.Checked = False Then

                'inches
                dvChoose.Table = dtChooseInchYY
                dvFind.Table = dtFindInchYY
            Else
                'metric
                dvChoose.Table = dtChooseMetricYY
                dvFind.Table = dtFindMetricYY
            End If
        End If

        ' The unit is unchanged, so for a built-in material this gives the same modulus. For a
        ' user-defined one, laYoung is converted with MOEFactor only when its unit label disagrees
        ' with the current menu state.
        setMOE(laMaterial.Text)

        If tcDetermineShape.SelectedIndex < 2 Then
            tbIActual.Text = VB.vbNullString
            tbZActual.Text = VB.vbNullString
            I = 0
            Z = 0
        End If
        ' apply new filters to dataview
        dvFind.RowFilter = dvFindFilter()
    End Sub

    ''' <summary>
    ''' Shared by every material menu item; sender must expose text and checked. The ampersand is
    ''' stripped because menu captions carry it as the access-key marker, so "&amp;Steel" becomes
    ''' "Steel", matching the Select Case keys in setMOE.
    ''' </summary>
    Public Sub menuMaterialClick(ByVal sender As Object, ByVal e As System.EventArgs)

        'updates material label both on text labels and in strings for calcs

        laMaterial.Text = VB.Replace(sender.text, "&", "")

        'zero all the material checks and reset
        matAluminum.Checked = False
        matAluminumWrought.Checked = False
        matBerylliumCopper.Checked = False
        matBrass.Checked = False
        matBronze.Checked = False
        matCopper.Checked = False
        matGlass.Checked = False
        matIron.Checked = False
        matMagnesium.Checked = False
        matNickel.Checked = False
        matSteel.Checked = False
        matTitanium.Checked = False
        matTungsten.Checked = False
        matDouglasFir.Checked = False
        matHemlock.Checked = False
        matPineNorway.Checked = False
        matPineSouthern.Checked = False
        matRedwood.Checked = False
        matUserDefined.Checked = False

        ' Set only after all nineteen material items are unchecked, so the clicked item ends up
        ' the sole checked material.
        sender.checked = True

        ' The modulus is updated before the find filter is rebuilt, so dvFindFilter runs with the
        ' new MOE already in place.
        setMOE(sender.text)

        clearSelectedFind()

        dvFind.RowFilter = dvFindFilter()

        ' Both selections are cleared so no shape chosen under the previous material stays
        ' selected.
        clearSelectedChoose()

        Exit Sub
    End Sub

    Private Sub matAluminum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matAluminum.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matAluminumWrought_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matAluminumWrought.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matBerylliumCopper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matBerylliumCopper.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matBrass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matBrass.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matBronze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matBronze.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matCopper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matCopper.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matGlass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matGlass.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matIron_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matIron.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matMagnesium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matMagnesium.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matNickel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matNickel.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matSteel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matSteel.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matTitanium_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matTitanium.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matTungsten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matTungsten.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matDouglasFir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matDouglasFir.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matHemlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matHemlock.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matPineNorway_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matPineNorway.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matPineSouthern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matPineSouthern.Click
        menuMaterialClick(sender, e)
    End Sub

    Private Sub matRedwood_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matRedwood.Click
        menuMaterialClick(sender, e)
    End Sub

    ''' <summary>
    ''' Lets the user type a modulus in the current unit, which the dialog's label shows. The text
    ''' box starts with the current MOE, so cancelling without edits brings back the same value. An
    ''' empty or non-numeric materialText makes CDbl raise an error here.
    ''' </summary>
    Private Sub matUserDefined_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matUserDefined.Click
        Dim frmUserMaterial As New usermaterial
        If menuItemMetric.Checked = True Then
            frmUserMaterial.laUserMaterial.Text = "N/mm^2"
        Else
            frmUserMaterial.laUserMaterial.Text = "PSI"
        End If

        frmUserMaterial.tbUserMaterial.Text = CNF(MOE) ' allows bring back values of owner of dialog

        frmUserMaterial.ShowDialog()
        MOE = CDbl(frmUserMaterial.materialText) ' brings back values
        frmUserMaterial.Dispose()

        ' laYoung must hold the new value before menuMaterialClick runs, because setMOE's
        ' "User-defined" case reads the modulus back from this label, not from MOE. The caption
        ' must read "User-defined" once ampersands are removed, or no case matches.
        laYoung.Text = CNF(MOE)

        menuMaterialClick(sender, e)
    End Sub

    ''' <summary>
    ''' Built-in materials use the same table as setMOE. For "User-defined", laYoung is taken as-is
    ''' for both PSI and N/mm^2 with no MOEFactor conversion. Any name that matches no case leaves
    ''' both values at 0, so MOE and laYoung become 0.
    ''' </summary>
    Private Sub setMOEStartUp(ByVal material As String)

        ' same as setmoeiconv but doesn't require existing laYoung value in PSI

        Dim PSI As Double
        Dim Pa As Double
        material = VB.Replace(material, "&", "")
        ' Matching is exact on the ampersand-free caption, so spelling and punctuation such as
        ' "Pine, Norway" must agree with the menu text.
        Select Case material
            Case "Aluminum, Cast"
                'Modulus of Elasticity data                

                PSI = 9000000.0#
                Pa = 62000
            Case "Aluminum, Wrought"

                PSI = 10600000.0#
                Pa = 73000
            Case "Beryllium Copper"
                PSI = 19000000.0#
                Pa = 131000
            Case "Brass"
                PSI = 13000000.0#
                Pa = 90000
            Case "Bronze"
                PSI = 15000000.0#
                Pa = 103000
            Case "Copper"
                PSI = 16000000.0#
                Pa = 110000
            Case "Glass"
                PSI = 7800000.0#
                Pa = 54000
            Case "Iron"
                PSI = 26000000.0#
                Pa = 179000
            Case "Magnesium"
                PSI = 6500000.0#
                Pa = 45000
            Case "Nickel"
                PSI = 30000000.0#
                Pa = 207000
            Case "Steel"
                PSI = 29000000.0#
                Pa = 200000
            Case "Titanium"
                PSI = 15500000.0#
                Pa = 107000
            Case "Tungsten"
                PSI = 51000000.0#
                Pa = 352000
            Case "Douglas Fir"
                PSI = 1800000.0#
                Pa = 12000
            Case "Hemlock"
                PSI = 1200000.0#
                Pa = 8000
            Case "Pine, Norway"
                PSI = 1800000.0#
                Pa = 12000
            Case "Pine, Southern"
                PSI = 1300000.0#
                Pa = 9000
            Case "Redwood"
                PSI = 1300000.0#
                Pa = 9000
            Case "User-defined"
                Pa = CDbl(laYoung.Text)
                PSI = CDbl(laYoung.Text)
        End Select

        ' Only one of the two looked-up values is kept, chosen by the current unit menu, and the
        ' unit labels are set to match.
        If menuItemMetric.Checked = True Then
            MOE = Pa ' modulus of elasticity value implemented (Pa or PSI)
            laUOMYoung.Text = "N/mm^2" ' unit designator displayed in GUI

            laUOM.Text = "METRIC" ' shape selection constraint (metric or inch)
        Else
            laUOMYoung.Text = "PSI"
            MOE = PSI
            laUOM.Text = "INCH"
        End If

        ' A trailing space is appended. This label text is what the user-defined branches later
        ' parse back with CDbl.
        laYoung.Text = CNF(MOE) & " " ' provides end-user with UOM

        Exit Sub
    End Sub

    ''' <summary>
    ''' Looks up the modulus for a material caption in both units, then keeps the one for the
    ''' current unit menu. Callers must update menuItemMetric first. A caption that matches no case
    ''' leaves both values at 0, so MOE becomes 0.
    ''' </summary>
    Private Sub setMOE(ByVal material As String)

        material = VB.Replace(material, "&", "")
        'sets youngs modulus and mpa both
        Dim PSI As Double ' youngs modulus in this uom
        Dim Pa As Double
        Select Case material
            Case "Aluminum, Cast"
                'Modulus of Elasticity data                

                PSI = 9000000.0#
                Pa = 62000
            Case "Aluminum, Wrought"

                PSI = 10600000.0#
                Pa = 73000
            Case "Beryllium Copper"
                PSI = 19000000.0#
                Pa = 131000
            Case "Brass"
                PSI = 13000000.0#
                Pa = 90000
            Case "Bronze"
                PSI = 15000000.0#
                Pa = 103000
            Case "Copper"
                PSI = 16000000.0#
                Pa = 110000
            Case "Glass"
                PSI = 7800000.0#
                Pa = 54000
            Case "Iron"
                PSI = 26000000.0#
                Pa = 179000
            Case "Magnesium"
                PSI = 6500000.0#
                Pa = 45000
            Case "Nickel"
                PSI = 30000000.0#
                Pa = 207000
            Case "Steel"
                ' The metric figures are in N/mm^2, as the unit label shows. Steel works out as
                ' 29,000,000 psi × 0.006894757 ≈ 199,948, which is held rounded as 200000.
                PSI = 29000000.0#
                Pa = 200000
            Case "Titanium"
                PSI = 15500000.0#
                Pa = 107000
            Case "Tungsten"
                PSI = 51000000.0#
                Pa = 352000
            Case "Douglas Fir"
                PSI = 1800000.0#
                Pa = 12000
            Case "Hemlock"
                PSI = 1200000.0#
                Pa = 8000
            Case "Pine, Norway"
                PSI = 1800000.0#
                Pa = 12000
            Case "Pine, Southern"
                PSI = 1300000.0#
                Pa = 9000
            Case "Redwood"
                PSI = 1300000.0#
                Pa = 9000
            ' Example: 10,000,000 entered while in inches and then a switch to metric. laUOMYoung
            ' still reads "PSI", so Pa = 10,000,000 × 0.006894757 = 68,947.57, which becomes MOE.
            ' Switching back, the label reads "N/mm^2" and PSI = 68,947.57 / 0.006894757 =
            ' 10,000,000.
            Case "User-defined"
                'working from the label, not a module variable, so the UOM must agree with current itemMetric.Checked setting

                If laUOMYoung.Text <> "PSI" Then
                    'metric

                    Pa = CDbl(laYoung.Text)
                    ' MOEFactor is assigned in frmMain_Load; if this ran while it was still 0, the
                    ' Double division would give infinity instead of raising an error.
                    PSI = CDbl(laYoung.Text) / (MOEFactor) ' mod var MOEfactor for conversion

                Else
                    'psi
                    Pa = CDbl(laYoung.Text) * MOEFactor
                    PSI = CDbl(laYoung.Text)

                End If

        End Select

        If menuItemMetric.Checked = True Then
            MOE = Pa ' modulus of elasticity value implemented (Pa or PSI)
            laUOMYoung.Text = "N/mm^2" ' unit designator displayed in GUI

            laUOM.Text = "METRIC" ' shape selection constraint (metric or inch)
        Else
            laUOMYoung.Text = "PSI"
            MOE = PSI
            laUOM.Text = "INCH"
        End If

        laYoung.Text = CNF(MOE) & " " ' provides end-user with UOM

        Exit Sub
    End Sub

    Private Sub menuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by all fourteen shape-type items, including "All". After the reset only the clicked
    ''' item stays checked, and both selections are cleared before the two filters are rebuilt from
    ''' the new check marks.
    ''' </summary>
    Private Sub menuShapeFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' filter by shape type menu item changed -- reset all and set checked to true
        menuItemShapeAll.Checked = False
        menuItemShapeW.Checked = False
        menuItemShapeM.Checked = False
        menuItemShapeS.Checked = False
        menuItemShapeHP.Checked = False
        menuItemShapeC.Checked = False
        menuItemShapeMC.Checked = False
        menuItemShapeL.Checked = False
        menuItemShapeWT.Checked = False
        menuItemShapeMT.Checked = False
        menuItemShapeST.Checked = False
        menuItemShape2L.Checked = False
        menuItemShapeHSS.Checked = False
        menuItemShapePIPE.Checked = False
        sender.checked = True

        clearSelectedFind()
        clearSelectedChoose()

        dvFind.RowFilter = dvFindFilter()
        dvChoose.RowFilter = shapeFilterString()
        Exit Sub

    End Sub

    Private Sub menuItemShapeAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeAll.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeW.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeM.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeS.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeHP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeHP.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeC.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeMC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeMC.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeL.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeWT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeWT.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeMT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeMT.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeST.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShape2L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShape2L.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapeHSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapeHSS.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    Private Sub menuItemShapePIPE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemShapePIPE.Click
        menuShapeFilterChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The help file is looked for only in the folder holding the running assembly. If ShowHelp
    ''' raises an error, its message is shown with a pointer to F1 help instead.
    ''' </summary>
    Private Sub menuItemHelpContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemHelpContents.Click

        Dim Assm As [Assembly] = [Assembly].GetExecutingAssembly()
        Dim AssmPath As String = Assm.Location
        Dim strFldr, strFile As String

        strFldr = Path.GetDirectoryName(AssmPath)
        strFldr = strFldr & "\"
        strFile = "JalneRio.chm"

        Try
            Help.ShowHelp(Me, strFldr & strFile)
            Exit Sub ' don't get this far if error

        Catch ex As Exception
            Dim strMsg As String
            Dim strTitle As String

            strTitle = "Help File Problem"
            strMsg = "Please use the F1 key to initiate help." & vbLf & vbLf & ex.Message
            MsgBox(strMsg, MsgBoxStyle.Information, strTitle)

        End Try

        Exit Sub
    End Sub

    ''' <summary>
    ''' The order matters: MOEFactor is set before anything can run setMOE's user-defined
    ''' conversion. loadConfig runs before the database load and the dataview setup, and the WL=0
    ''' find filter is applied last.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Upper bound 18 gives nineteen entries, one per beam configuration added below.
        Dim strArr(18) As String
        Dim intWidth As Integer

        checkAccepted()

        PI = Math.PI
        I = 0
        Z = 0

        ' The first column is padded or cut to 35 characters, so "SIMPLE" gets 29 trailing spaces
        ' and the load description starts at the same position in every entry. The longest support
        ' text, at 32 characters, fits without truncation.
        intWidth = 35
        'factor to go from "first load" specified psi to pascal
        MOEFactor = 0.006894757

        strArr(0) = VB.LSet("SIMPLE", intWidth) & "DISTRIBUTED"
        strArr(1) = VB.LSet("SIMPLE", intWidth) & "CENTERED"
        strArr(2) = VB.LSet("SIMPLE", intWidth) & "AT ANY POINT"
        strArr(3) = VB.LSet("SIMPLE", intWidth) & "TWO SYMMETRICAL"
        strArr(4) = VB.LSet("SIMPLE, OVERHANGING ENDS", intWidth) & "DISTRIBUTED"
        strArr(5) = VB.LSet("SIMPLE, OVERHANGING ENDS, ASYMM.", intWidth) & "BETWEEN SUPPORTS"
        strArr(6) = VB.LSet("SIMPLE, OVERHANGING ENDS, ASYMM.", intWidth) & "OVERHANGING"
        strArr(7) = VB.LSet("SIMPLE, OVERHANGING ENDS", intWidth) & "TWO SYMMETRICAL"
        strArr(8) = VB.LSet("CANTILEVER (FIXED)", intWidth) & "DISTRIBUTED"
        strArr(9) = VB.LSet("CANTILEVER (FIXED)", intWidth) & "AT FREE END"
        strArr(10) = VB.LSet("CANTILEVER (FIXED)", intWidth) & "AT ANY POINT"
        strArr(11) = VB.LSet("FIXED; SIMPLE", intWidth) & "DISTRIBUTED"
        strArr(12) = VB.LSet("FIXED; SIMPLE", intWidth) & "CENTERED"
        strArr(13) = VB.LSet("FIXED; SIMPLE", intWidth) & "AT ANY POINT"
        strArr(14) = VB.LSet("FIXED; GUIDED", intWidth) & "DISTRIBUTED"
        strArr(15) = VB.LSet("FIXED; GUIDED", intWidth) & "AT GUIDED END"
        strArr(16) = VB.LSet("FIXED", intWidth) & "DISTRIBUTED"
        strArr(17) = VB.LSet("FIXED", intWidth) & "CENTERED"
        strArr(18) = VB.LSet("FIXED", intWidth) & "AT ANY POINT"
        lbConfigs.Items.AddRange(strArr)
        ' The first configuration, SIMPLE with a distributed load, is preselected.
        lbConfigs.SetSelected(0, True)

        laImages.ImageIndex = 0
        ' initialize beam drawing type

        lbCustomShapes.SelectedIndex = 0

        ' zero all variables

        tbX.Text = VB.vbNullString
        tbU.Text = VB.vbNullString
        tbV.Text = VB.vbNullString
        tbW.Text = VB.vbNullString

        ' These variables are zeroed together with their text boxes so the displayed and stored
        ' values start equal.
        x = 0
        u = 0
        v = 0
        w = 0

        loadConfig()

        ' check if evaluation copy

        If Not checkConfigEvaluationVersion() Then

            laEvaluationCopy.Visible = False
            ' The full database is read from file only when checkConfigEvaluationVersion returns
            ' False; otherwise evaluationAISC supplies the shapes.
            fileOpenAISC()

        Else

            evaluationAISC()
            laEvaluationCopy.Visible = True
            'temporary shape database for evaluation copy

        End If

        'set uom and formatting into the dataviews
        getSuitableShapes()
        ' Both views are built only after AISC has been filled by one of the two branches above.
        getSelectAShapes()
        setLabelUOM()
        dvFind.RowFilter = "WL=0" ' was handled in FormLoad but loadconfig may change data


    End Sub

    ''' <summary>
    ''' Reads the shape database file next to the executable into the AISC array, one record per
    ''' row. Each record is split on tabs into 89 fields, and only selected fields are kept, in
    ''' AISC(0..18, row). Rows start at 1, so column 0 of the second dimension stays unused.
    ''' </summary>
    Private Sub fileOpenAISC()

        Dim CurrentData As String
        Dim intField As Integer
        Dim tmpStr As String
        Dim Pos As Integer
        Dim ErrMsg, ErrTitle As String
        Dim Assm As [Assembly] = [Assembly].GetExecutingAssembly()
        Dim AssmPath As String = Assm.Location

        Dim strFldr As String
        Dim intRowCounter As Integer

        strFldr = Path.GetDirectoryName(AssmPath)
        Dim CurFileInfo As New FileInfo(strFldr & "\Database_v3.txt")

        intRowCounter = 0
        ' Any runtime error from here on, including a missing file, jumps to errorHandler.
        On Error GoTo errorHandler
        FileOpen(1, CurFileInfo.ToString, OpenMode.Input)
        Do Until EOF(1)
            ' Input reads the next delimited value from file 1, and that text is then split on tab
            ' characters field by field.
            Input(1, CurrentData)
            intRowCounter = intRowCounter + 1
            'capture shape details
            ReDim Preserve AISC(19, intRowCounter)
            For intField = 1 To 89
                ' If no tab is left, Pos is 0 and Mid gets a length of -1, which raises an error
                ' and reaches errorHandler. Each record therefore needs at least 89 tabs, with the
                ' 89th field also followed by one.
                Pos = InStr(CurrentData, vbTab)
                tmpStr = Trim(Mid(CurrentData, 1, Pos - 1))

                Select Case intField
                    Case 1 ' TYPE & VERSION
                        ' Field 1 is stored first and is already set when fields 7/8 and 57/58
                        ' test for "HSS", since fields are handled in ascending order.
                        AISC(0, intRowCounter) = tmpStr
                    Case 3 ' PRODUCT
                        AISC(1, intRowCounter) = tmpStr
                    Case 5 'CALC
                        AISC(2, intRowCounter) = tmpStr
                    Case 7 'd
                        ' Column 3 is taken from field 7 for every type except HSS, which takes it
                        ' from field 8; columns 12 from fields 57/58 follow the same rule.
                        If Not AISC(0, intRowCounter) = "HSS" Then AISC(3, intRowCounter) = tmpStr
                    Case 8 'ht
                        If AISC(0, intRowCounter) = "HSS" Then AISC(3, intRowCounter) = tmpStr
                    Case 10 'wt
                        AISC(4, intRowCounter) = tmpStr
                    Case 11 'a
                        AISC(5, intRowCounter) = tmpStr
                    Case 33
                        AISC(6, intRowCounter) = tmpStr
                    Case 35
                        AISC(7, intRowCounter) = tmpStr
                    Case 37
                        AISC(8, intRowCounter) = tmpStr
                    Case 39
                        AISC(9, intRowCounter) = tmpStr
                    Case 54
                        AISC(10, intRowCounter) = tmpStr
                    Case 55
                        AISC(11, intRowCounter) = tmpStr
                    Case 57
                        If Not AISC(0, intRowCounter) = "HSS" Then AISC(12, intRowCounter) = tmpStr
                    Case 58
                        If AISC(0, intRowCounter) = "HSS" Then AISC(12, intRowCounter) = tmpStr
                    Case 60
                        AISC(13, intRowCounter) = tmpStr
                    Case 61
                        AISC(14, intRowCounter) = tmpStr
                    Case 83
                        AISC(15, intRowCounter) = tmpStr
                    Case 85
                        AISC(16, intRowCounter) = tmpStr
                    Case 87
                        AISC(17, intRowCounter) = tmpStr
                    Case 89
                        AISC(18, intRowCounter) = tmpStr
                End Select
                ' Drops the consumed field and its tab, so the next pass starts at the following
                ' field.
                CurrentData = Mid(CurrentData, Pos + 1, Len(CurrentData) - Pos)
            Next intField
        Loop
        ' A file with no records leaves the count at 0, so control falls through into errorHandler
        ' just as a read error would.
        intTotalRows = intRowCounter
        'initialize info

        If intTotalRows <> 0 Then
            FileClose(1)
            Assm = Nothing
            CurFileInfo = Nothing
            On Error GoTo 0
            Exit Sub
        End If
errorHandler:
        ' Shown both for a read failure and for an empty file, after which the application is
        ' asked to exit.
        ErrMsg = "The AISC Shapes Database file " & CurFileInfo.ToString & " is missing or corrupted."
        ErrMsg = ErrMsg & vbCrLf & "Please repair, replace, or re-install."
        ErrTitle = "ERROR!  No Data in Shapes Database!"

        MsgBox(ErrMsg, vbCritical, ErrTitle)
        On Error GoTo 0
        Application.Exit()
        Exit Sub

    End Sub

End Class
