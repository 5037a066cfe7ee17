Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports System.Reflection
Imports System.Xml
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Picks every unit label from laUOM.Text alone: exactly "INCH" selects in., PSI, in^4, in^3
    ''' and lbs.; any other text, including empty, selects the metric set. Length units go to the
    ''' dimension, position and deflection labels, and the stress unit also labels laUOMYoung.
    ''' </summary>
    Private Sub setLabelUOM()
        'sets lable units of measurement based on UOM set in the Form std
        Dim PUnit, LenUnit, PSIunit, Iunit, SectModUnit As String
        If laUOM.Text = "INCH" Then
            LenUnit = "in."
            PSIunit = "PSI"
            Iunit = "in^4"
            SectModUnit = "in^3"
            PUnit = "lbs."
        Else
            LenUnit = "mm"
            PSIunit = "N/mm^2"
            Iunit = "mm^4"
            SectModUnit = "mm^3"
            PUnit = "N"
        End If
        laUnitsP.Text = PUnit
        laUnitsL.Text = LenUnit
        laUnitsA.Text = LenUnit
        laUnitsB.Text = LenUnit
        laUnitsC.Text = LenUnit
        laUnitsD.Text = LenUnit
        laUnitsU.Text = LenUnit
        laUnitsV.Text = LenUnit
        laUnitsW.Text = LenUnit
        laUnitsX.Text = LenUnit
        laUOMDim1.Text = LenUnit
        laUOMDim2.Text = LenUnit
        laUOMDim3.Text = LenUnit
        laUOMDim4.Text = LenUnit
        laExactI.Text = Iunit
        laExactZ.Text = SectModUnit
        laUOMIMin.Text = Iunit
        laUOMZMin.Text = SectModUnit
        laAllowStress.Text = PSIunit
        laAllowDeflection.Text = LenUnit
        laUOMStress.Text = PSIunit
        laUOMDeflection.Text = LenUnit
        laUOMIActual.Text = Iunit
        laUOMZActual.Text = SectModUnit
        laUOMYoung.Text = PSIunit
    End Sub


    ''' <summary>
    ''' All four dimension boxes route to customShapesIandZ, so an edit to any one of them
    ''' recomputes from all four.
    ''' </summary>
    Private Sub tbDim1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDim1.TextChanged
        customShapesIandZ()
    End Sub

    Private Sub tbDim2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDim2.TextChanged
        customShapesIandZ()
    End Sub

    Private Sub tbDim3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDim3.TextChanged
        customShapesIandZ()
    End Sub

    Private Sub tbDim4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDim4.TextChanged
        customShapesIandZ()
    End Sub

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged
        updateDataGrid1("currentcellchanged")
    End Sub

    ''' <summary>
    ''' The early exits leave I, Z and the actual boxes untouched while dvFind holds the "WL=0"
    ''' placeholder that dvFindFilter returns when no limit applies, while it has no filter at all,
    ''' or while the grid shows no rows.
    ''' </summary>
    Private Sub updateDataGrid1(ByVal sender As String)
        ' I=column 4 (0 based),  Z=column 5 (0 based)
        If dvFind.RowFilter = "WL=0" Then Exit Sub
        If dvFind.RowFilter = vbNullString Then Exit Sub
        With DataGrid1
            If .VisibleRowCount = 0 Then Exit Sub
            Dim cell As DataGridCell = .CurrentCell
            ' Highlights the current row, or the first row when no row is current.
            If cell.RowNumber >= 0 Then
                .Select(.CurrentCell.RowNumber)
            Else
                .Select(0)
            End If
            I = .Item(.CurrentCell.RowNumber, 4)
            Z = .Item(.CurrentCell.RowNumber, 5)
            ' Writing the rounded CNF text fires tbIActual_TextChanged and tbZActual_TextChanged,
            ' which recompute the Y and S results.
            tbIActual.Text = CNF(I)
            tbZActual.Text = CNF(Z)
        End With
    End Sub

    Private Sub DataGrid2_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid2.CurrentCellChanged
        updateDataGrid2("currentcellchanged")
    End Sub

    ''' <summary>
    ''' Does the same copy for DataGrid2, the grid bound to any list other than dvFind, with none of
    ''' the guards used for DataGrid1.
    ''' </summary>
    Private Sub updateDataGrid2(ByVal sender As String)
        ' I=column 4 (0 based),  Z=column 5 (0 based)
        With DataGrid2
            .Select(.CurrentCell.RowNumber)
            I = .Item(.CurrentCell.RowNumber, 4)
            Z = .Item(.CurrentCell.RowNumber, 5)
            tbIActual.Text = CNF(I)
            tbZActual.Text = CNF(Z)
        End With
    End Sub

    Private Sub dvShapes_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs) Handles dvFind.ListChanged, dvChoose.ListChanged
        ' Mono's CurrencyManager moves a grid's current cell before the grid builds the rows of a
        ' changed list: the move fails on rows the grid doesn't have, and one that succeeds edits
        ' the cell, which takes the keyboard focus. So the grid lets go of the list until the
        ' manager is done with it (shapesManager_ListChanged).
        If sender Is dvFind Then DataGrid1.DataSource = Nothing Else DataGrid2.DataSource = Nothing
    End Sub

    Private Sub shapesManager_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
        ' The sender is cast directly, so this handler only works when attached to a
        ' CurrencyManager's ListChanged event.
        Dim manager As CurrencyManager = CType(sender, CurrencyManager)
        Dim grid As DataGrid = If(manager.List Is dvFind, DataGrid1, DataGrid2)
        grid.DataSource = manager.List
        ' Mono's grid fails on a key when it has no rows, so an empty one takes no focus.
        grid.Enabled = manager.Count > 0
    End Sub

    Private Sub leaveShapeGrids()
        ' Mono's grid repaints the cell it edits as it lets go of the focus, which fails once its
        ' list holds another table, so a grid lets go before its table changes.
        If DataGrid1.ContainsFocus OrElse DataGrid2.ContainsFocus Then tcDetermineShape.Focus()
    End Sub

    ''' <summary>
    ''' Fills the load and span boxes with a fixed sample. Each assignment fires that box's handler,
    ''' which sets the field from the text. For configurations 2, 5, 13 and 18 the A handler also
    ''' derives B = 48 - 36 = 12, which matches the B written next.
    ''' </summary>
    Private Sub tempData()
        tbP.Text = "5000"
        tbL.Text = "48"
        tbA.Text = "36"
        tbB.Text = "12"
        tbC.Text = "6"
        tbD.Text = "6"
        P = 5000
        l = 48
        a = 36
        b = 12
        c = 6
        d = 6
    End Sub

    ''' <summary>
    ''' Blanks only the eight positional result boxes. The x, u, v and w fields and the max results
    ''' are left as they are.
    ''' </summary>
    Private Sub clearSY_UVWX()
        tbSX.Text = vbNullString
        tbYX.Text = vbNullString
        tbSU.Text = vbNullString
        tbYU.Text = vbNullString
        tbSV.Text = vbNullString
        tbYV.Text = vbNullString
        tbSW.Text = vbNullString
        tbYW.Text = vbNullString
    End Sub

    ''' <summary>
    ''' Every edit drops the Find selection first. A rejected value zeroes P and blanks all stress
    ''' and deflection results but leaves the minima boxes. An accepted value refreshes the minima
    ''' and then, step by step, the max results and the positional results, each step gated by the
    ''' one before.
    ''' </summary>
    Private Sub tbP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbP.TextChanged
        clearSelectedFind()
        If TBINP(tbP.Text) Then
            P = tbP.Text
            setImin()
            setZmin()
            If I > 0 And Z > 0 Then
                If validPLabcd() = True Then
                    calcSMax()
                    calcYMax()
                    If validuvwx() = True Then
                        calcSX()
                        calcYX()
                        calcSU()
                        calcYU()
                        calcSV()
                        calcYV()
                        calcSW()
                        calcYW()
                    End If
                End If
            End If
        Else
            P = 0
            clearSY_UVWX()
            tbSMax.Text = vbNullString
            tbYMax.Text = vbNullString
        End If
    End Sub

    ''' <summary>
    ''' Besides storing l, this keeps B tied to the span for configurations 2, 5, 13 and 18, then
    ''' refreshes the minima and the max results. Positional results are not recomputed here. On
    ''' rejected text the IMin and ZMin boxes are blanked too, and their handlers refilter dvFind.
    ''' </summary>
    Private Sub tbL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbL.TextChanged
        clearSelectedFind()
        If TBINP(tbL.Text) Then
            l = tbL.Text
            Select Case lbConfigs.SelectedIndex
                Case 2, 5, 13, 18
                    If a > 0 Then 'for 2,5, 13, 18, must set A first so it can check L vs A, and prevent L <= A
                        ' The check reads the box texts. L = 48 with A = 36 writes B = 12, while L
                        ' = 30 with A = 36 (L not greater than A) clears both boxes.
                        If CDbl(tbL.Text) > CDbl(tbA.Text) Then
                            ' b is set after the box, whose handler reads back the rounded text.
                            tbB.Text = CNF(l - a)
                            b = l - a
                        Else 'clear out some unacceptable tests
                            ' Clearing these boxes re-enters tbA_TextChanged and tbB_TextChanged,
                            ' which take their else branch if TBINP rejects the empty text.
                            tbA.Text = vbNullString
                            tbB.Text = vbNullString
                        End If
                    Else
                        tbA.Text = vbNullString
                        tbB.Text = vbNullString
                    End If
            End Select
            setImin()
            setZmin()
            If I > 0 And Z > 0 Then
                If validPLabcd() = True Then
                    calcSMax()
                    calcYMax()
                End If
            End If
        Else
            l = 0
            clearSY_UVWX()
            tbSMax.Text = vbNullString
            tbYMax.Text = vbNullString
            tbIMin.Text = vbNullString
            tbZMin.Text = vbNullString
        End If
    End Sub

    ''' <summary>
    ''' Clears both grid selections. For configurations 2, 5, 13 and 18, a drives b = l - a: l = 48
    ''' and a = 36 give b = 12, while a &gt;= l gives b = 0 and an empty B box. Max results are
    ''' computed before setImin and setZmin run at the end.
    ''' </summary>
    Private Sub tbA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbA.TextChanged
        clearSelectedFind()
        clearSelectedChoose()
        If TBINP(tbA.Text) Then
            a = tbA.Text
            Select Case lbConfigs.SelectedIndex
                Case 2, 5, 13, 18 'if these, set B=l-a
                    If l > a Then
                        tbB.Text = CNF(l - a)
                        b = l - a
                    Else 'clear out some unacceptable tests
                        b = 0
                        tbB.Text = vbNullString
                    End If
            End Select
            If I > 0 And Z > 0 Then
                If validPLabcd() = True Then
                    calcSMax()
                    calcYMax()
                Else
                    tbSMax.Text = vbNullString
                    tbYMax.Text = vbNullString
                End If
            End If
        Else
            a = 0
            tbSMax.Text = vbNullString
            tbYMax.Text = vbNullString
            Select Case lbConfigs.SelectedIndex
                Case 2, 5, 13, 18
                    b = 0
                    tbB.Text = vbNullString
            End Select
        End If
        ' Positional inputs are cleared on every A edit, valid or not. Each cleared box's handler
        ' blanks its own S and Y results.
        tbX.Text = vbNullString
        tbU.Text = vbNullString
        tbV.Text = vbNullString
        tbW.Text = vbNullString
        setImin()
        setZmin()
    End Sub

    ''' <summary>
    ''' Same steps as tbA_TextChanged for b, without deriving any other dimension. A B typed by hand
    ''' for configurations 2, 5, 13 and 18 must still equal l - a exactly for validPLabcd to pass.
    ''' </summary>
    Private Sub tbB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbB.TextChanged
        clearSelectedFind()
        clearSelectedChoose()
        If TBINP(tbB.Text) Then
            b = tbB.Text
            If I > 0 And Z > 0 Then
                If validPLabcd() = True Then
                    calcSMax()
                    calcYMax()
                Else
                    tbSMax.Text = vbNullString
                    tbYMax.Text = vbNullString
                End If
            End If
        Else
            b = 0
            tbSMax.Text = vbNullString
            tbYMax.Text = vbNullString
        End If
        tbX.Text = vbNullString
        tbU.Text = vbNullString
        tbV.Text = vbNullString
        tbW.Text = vbNullString
        setImin()
        setZmin()
    End Sub

    ''' <summary>
    ''' Same steps for c. validPLabcd reads c only for configurations 4, 5, 6 and 7.
    ''' </summary>
    Private Sub tbC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbC.TextChanged
        clearSelectedFind()
        clearSelectedChoose()
        If TBINP(tbC.Text) Then
            c = tbC.Text
            If I > 0 And Z > 0 Then
                If validPLabcd() = True Then
                    calcSMax()
                    calcYMax()
                Else
                    tbSMax.Text = vbNullString
                    tbYMax.Text = vbNullString
                End If
            End If
        Else
            c = 0
            tbSMax.Text = vbNullString
            tbYMax.Text = vbNullString
        End If
        tbX.Text = vbNullString
        tbU.Text = vbNullString
        tbV.Text = vbNullString
        tbW.Text = vbNullString
        setImin()
        setZmin()
    End Sub

    ''' <summary>
    ''' Same steps for d. validPLabcd reads d only for configurations 5 and 6.
    ''' </summary>
    Private Sub tbD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbD.TextChanged
        clearSelectedFind()
        clearSelectedChoose()
        If TBINP(tbD.Text) Then
            d = tbD.Text
            If I > 0 And Z > 0 Then
                If validPLabcd() = True Then
                    calcSMax()
                    calcYMax()
                Else
                    tbSMax.Text = vbNullString
                    tbYMax.Text = vbNullString
                End If
            End If
        Else
            d = 0
            tbSMax.Text = vbNullString
            tbYMax.Text = vbNullString
        End If
        tbX.Text = vbNullString
        tbU.Text = vbNullString
        tbV.Text = vbNullString
        tbW.Text = vbNullString
        setImin()
        setZmin()
    End Sub

    ''' <summary>
    ''' Returns True when the product of the values the selected configuration uses is positive. A
    ''' rejected box zeroes its field, so one missing input makes the product 0. An index outside
    ''' every listed case, such as -1, leaves the result unassigned.
    ''' </summary>
    Private Function validPLabcd()
        Select Case lbConfigs.SelectedIndex
            Case 0, 1, 8, 9, 11, 12, 14, 15, 16, 17
                If P * l > 0 Then
                    validPLabcd = True
                Else
                    validPLabcd = False
                End If
            Case 2, 13, 18 'uniformly distributed across entire span - no concentrated load
                ' The equality is exact. The L and A handlers keep it by computing b from the same
                ' fields, so l = 48, a = 36, b = 12 passes and b = 10 fails.
                If P * l * a * b > 0 And b = l - a Then
                    validPLabcd = True
                Else
                    validPLabcd = False
                End If
            Case 3 'uniformly distributed across entire span - concentrated load
                ' a may be at most half the span: with l = 48, a = 24 passes and a = 25 fails.
                If P * l * a > 0 And a <= l / 2 Then
                    validPLabcd = True
                Else
                    validPLabcd = False
                End If
            Case 4, 7
                If P * l * c > 0 Then
                    validPLabcd = True
                Else
                    validPLabcd = False
                End If
            Case 5
                If P * l * a * b * c * d > 0 And b = l - a Then
                    validPLabcd = True
                Else
                    validPLabcd = False
                End If
            Case 6
                If P * l * c * d > 0 Then
                    validPLabcd = True
                Else
                    validPLabcd = False
                End If
            Case 10
                If P * l * b > 0 Then
                    validPLabcd = True
                Else
                    validPLabcd = False
                End If
        End Select
    End Function

    ''' <summary>
    ''' Checks only the positions the selected configuration uses against that configuration's
    ''' range; positions it does not use are not checked. Examples with l = 48 and b = 12:
    ''' configurations 1 and 17 allow x from 0 to 24, and configuration 10 requires v from 48 to 60.
    ''' </summary>
    Private Function validuvwx()
        Select Case lbConfigs.SelectedIndex
            Case 0, 8, 9, 11, 14, 15, 16
                If x >= 0 And x <= l Then
                    validuvwx = True
                Else
                    validuvwx = False
                End If
            Case 1, 17
                If x >= 0 And x <= l / 2 Then
                    validuvwx = True
                Else
                    validuvwx = False
                End If
            Case 2, 13, 18
                If x >= 0 And x <= a And v >= 0 And v <= b Then
                    validuvwx = True
                Else
                    validuvwx = False
                End If
            Case 3
                If x >= 0 And x <= a And v >= 0 And v >= a And v <= l - a Then
                    validuvwx = True
                Else
                    validuvwx = False
                End If
            Case 4, 7
                If x >= 0 And x <= l And u >= 0 And u <= c Then
                    validuvwx = True
                Else
                    validuvwx = False
                End If
            Case 5
                If u >= 0 And u <= c And w >= 0 And w <= d And x >= 0 And x <= a And v >= 0 And v <= b Then
                    validuvwx = True
                Else
                    validuvwx = False
                End If
            Case 6
                If x >= 0 And x <= l And u >= 0 And u <= c And w >= 0 And w <= d Then
                    validuvwx = True
                Else
                    validuvwx = False
                End If
            Case 10
                If x >= 0 And x <= l And v >= l And v <= l + b Then
                    validuvwx = True
                Else
                    validuvwx = False
                End If
            Case 12
                If x >= 0 And x <= l / 2 And v >= 0 And v <= l / 2 Then
                    validuvwx = True
                Else
                    validuvwx = False
                End If
        End Select
    End Function

    ''' <summary>
    ''' Returns a String, held in the function's untyped result. Sample outputs: 123456.7 gives
    ''' "1.23e05", 0.00012 gives "1.2e-04", and 0 skips the range test and formats as "0".
    ''' </summary>
    Private Function CNF(ByVal dblSource As Double) 'as variant IENS = cell number format
        'this function shows up to 4 sig figs (0.123456 = 0.1235, 3000.00123 = 3000.0012)
        'however, if sig figs > 4, values less than 0.001 or greater than/equal 100,000 are shown in scientific format
        'also, for reporting, use same function except with ("0.##e00")
        If dblSource <> 0 Then  'remove extraneous zeros
            If Math.Abs(dblSource) < 0.001 Or Math.Abs(dblSource) >= 100000 Then
                CNF = Format(dblSource, "0.##e00")
            Else
                CNF = Format(dblSource, "0.####")
            End If
        Else
            CNF = Format(dblSource, "0.####")
        End If
    End Function

    ''' <summary>
    ''' Both exact boxes route to exactIandZ, so either edit recomputes from both.
    ''' </summary>
    Private Sub tbExactI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbExactI.TextChanged
        exactIandZ()
    End Sub

    Private Sub tbExactZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbExactZ.TextChanged
        exactIandZ()
    End Sub


    ''' <summary>
    ''' Blanks every Y result before anything else, so no deflection is left showing when
    ''' recomputation is skipped. The box text is only tested with TBINP here; the recompute itself
    ''' runs on the shared fields.
    ''' </summary>
    Private Sub tbIActual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIActual.TextChanged
        tbYMax.Text = vbNullString
        tbYX.Text = vbNullString
        tbYU.Text = vbNullString
        tbYV.Text = vbNullString
        tbYW.Text = vbNullString
        ' With nothing selected in lbConfigs, validPLabcd would match none of its cases, so the
        ' handler stops here.
        If lbConfigs.SelectedIndex < 0 Then Exit Sub
        If TBINP(tbIActual.Text) And validPLabcd() = True Then
            'UPDATE Ymax
            calcYMax()
            'update y's
            If validuvwx() = True Then
                calcYX()
                calcYU()
                calcYV()
                calcYW()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors tbIActual_TextChanged for the S results: it blanks them all, then recomputes SMax
    ''' and the four positional S values when the inputs allow.
    ''' </summary>
    Private Sub tbZActual_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbZActual.TextChanged
        tbSMax.Text = vbNullString
        tbSX.Text = vbNullString
        tbSU.Text = vbNullString
        tbSV.Text = vbNullString
        tbSW.Text = vbNullString
        If lbConfigs.SelectedIndex < 0 Then Exit Sub
        If TBINP(tbZActual.Text) And validPLabcd() = True Then
            'UPDATE Smax
            calcSMax()
            'update S's
            If validuvwx() = True Then
                calcSX()
                calcSU()
                calcSV()
                calcSW()
            End If
        End If
    End Sub

    Private Sub tbX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbX.TextChanged
        tbSX.Text = vbNullString
        tbYX.Text = vbNullString
        If TBIN(tbX.Text) Then
            x = tbX.Text
            If I > 0 And Z > 0 Then
                'if there is an I/Z value and valid uvwx - calc S/Y
                If validuvwx() = True Then
                    calcSX()
                    calcYX()
                End If
            End If
        Else
            x = 0
        End If
    End Sub

    ''' <summary>
    ''' Same steps for u, touching only the U results.
    ''' </summary>
    Private Sub tbU_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbU.TextChanged
        tbSU.Text = vbNullString
        tbYU.Text = vbNullString
        If TBIN(tbU.Text) Then
            u = tbU.Text
            If I > 0 And Z > 0 Then
                'if there is an I/Z value and valid uvwx - calc S/Y
                If validuvwx() = True Then
                    calcSU()
                    calcYU()
                End If
            End If
        Else
            u = 0
        End If
    End Sub

    ''' <summary>
    ''' Same steps for v, touching only the V results.
    ''' </summary>
    Private Sub tbV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbV.TextChanged
        tbSV.Text = vbNullString
        tbYV.Text = vbNullString
        If TBIN(tbV.Text) Then
            v = tbV.Text
            If I > 0 And Z > 0 Then
                'if there is an I/Z value and valid uvwx - calc S/Y
                If validuvwx() = True Then
                    calcSV()
                    calcYV()
                End If
            End If
        Else
            v = 0
        End If
    End Sub

    ''' <summary>
    ''' Same steps for w, touching only the W results.
    ''' </summary>
    Private Sub tbW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbW.TextChanged
        tbSW.Text = vbNullString
        tbYW.Text = vbNullString
        If TBIN(tbW.Text) Then
            w = tbW.Text
            If I > 0 And Z > 0 Then
                'if there is an I/Z value and valid uvwx - calc S/Y
                If validuvwx() = True Then
                    calcSW()
                    calcYW()
                End If
            End If
        Else
            w = 0
        End If
    End Sub

    ''' <summary>
    ''' The filter is parked at the "WL=0" placeholder, which updateDataGrid1 ignores, while ya and
    ''' Imin change. The last step rebuilds it from the new minimum and re-applies the descending
    ''' Depth sort. Rejected text zeroes ya and Imin and blanks tbIMin.
    ''' </summary>
    Private Sub tbAllowDeflection_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAllowDeflection.TextChanged
        dvFind.RowFilter = "WL=0"
        If TBINP(tbAllowDeflection.Text) Then
            ya = tbAllowDeflection.Text
            setImin()
        Else
            ya = 0
            Imin = 0
            tbIMin.Text = vbNullString
        End If
        dvFind.RowFilter = dvFindFilter()
        dvFind.Sort = "Depth DESC"
    End Sub

    ''' <summary>
    ''' Stress counterpart of tbAllowDeflection_TextChanged: it parks the filter at "Z=0" while sa
    ''' and Zmin change, then rebuilds it and re-sorts.
    ''' </summary>
    Private Sub tbAllowStress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAllowStress.TextChanged
        dvFind.RowFilter = "Z=0"
        If TBINP(tbAllowStress.Text) Then
            sa = tbAllowStress.Text
            setZmin()
        Else
            sa = 0
            Zmin = 0
            tbZMin.Text = vbNullString
        End If
        dvFind.RowFilter = dvFindFilter()
        dvFind.Sort = "Depth DESC"
    End Sub

    ''' <summary>
    ''' Unchecking empties the limit box, so its handler runs before the filter is rebuilt;
    ''' dvFindFilter reads the Checked state directly.
    ''' </summary>
    Private Sub cbAllowDeflection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAllowDeflection.CheckedChanged
        If cbAllowDeflection.Checked = False Then tbAllowDeflection.Text = vbNullString
        dvFind.RowFilter = dvFindFilter()
        dvFind.Sort = "Depth DESC"
    End Sub

    Private Sub cbAllowStress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAllowStress.CheckedChanged
        If cbAllowStress.Checked = False Then tbAllowStress.Text = vbNullString
        dvFind.RowFilter = dvFindFilter()
        dvFind.Sort = "Depth DESC"
    End Sub

    ''' <summary>
    ''' Combines the checked limits with AND and then appends the shape clause. Zmin = 12.5 and Imin
    ''' = 80, both checked, with all shapes selected gives "Z&gt;=12.5 AND I&gt;=80 AND
    ''' Type&lt;&gt;''". A checked limit whose minimum is not positive returns bare "WL=0" with no
    ''' shape clause and leaves laShapeFilter unchanged. No checked limit gives "WL=0 AND " plus the
    ''' shape clause.
    ''' </summary>
    Private Function dvFindFilter() As String
        Dim strZ, strI As String
        strZ = vbNullString
        strI = vbNullString
        Dim strShape As String = vbNullString
        If cbAllowStress.Checked Then
            If Zmin > 0 Then
                strZ = "Z>=" & Zmin
            Else
                dvFindFilter = "WL=0" 'no Z > Zmin, check no results, then exit because shapes out of range of inputs
                Exit Function
            End If
        End If
        If cbAllowDeflection.Checked Then
            If Imin > 0 Then
                strI = "I>=" & Imin
            Else
                dvFindFilter = "WL=0"  'no I > Imin, check no results, then exit because shapes out of range of inputs
                Exit Function
            End If
        End If
        If Len(strZ) > 0 Then
            If Len(strI) > 0 Then
                dvFindFilter = strZ & " AND " & strI
            Else
                dvFindFilter = strZ
            End If
        Else
            If Len(strI) > 0 Then
                dvFindFilter = strI
            Else
                dvFindFilter = "WL=0"
            End If
        End If
        dvFindFilter = dvFindFilter & " AND " & shapeFilterString()
    End Function

    ''' <summary>
    ''' A change to laYoung's text recomputes the max results and all positional S and Y results,
    ''' under the same gates as the P handler. The minima are not refreshed here.
    ''' </summary>
    Private Sub laYoung_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles laYoung.TextChanged
        If I > 0 And Z > 0 Then
            If validPLabcd() = True Then
                calcSMax()
                calcYMax()
                If validuvwx() = True Then
                    calcSU()
                    calcYU()
                    calcSV()
                    calcYV()
                    calcSW()
                    calcYW()
                    calcSX()
                    calcYX()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The dialog is shown modally and disposed once it closes.
    ''' </summary>
    Private Sub menuItemAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemAbout.Click
        Dim dlg As New helpAboutJalneRio()
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub


    ''' <summary>
    ''' Any change to this text, including setImin's own writes and the blanking done by other
    ''' handlers, refilters and re-sorts dvFind.
    ''' </summary>
    Private Sub tbIMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbIMin.TextChanged
        'Imin set only by setImin
        dvFind.RowFilter = dvFindFilter()
        dvFind.Sort = "Depth DESC"
    End Sub

    Private Sub tbZMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbZMin.TextChanged
        'Zmin set only by setZmin
        dvFind.RowFilter = dvFindFilter()
        dvFind.Sort = "Depth DESC"
    End Sub

    ''' <summary>
    ''' With ALL unchecked, items are tested in a fixed order and a later checked item overwrites an
    ''' earlier one: W and PIPE both checked give "Type='PIPE'". No item checked falls back to every
    ''' type. The label text set here is what saveConfig stores under "Shape Filter".
    ''' </summary>
    Private Function shapeFilterString() As String
        Dim ShapeString As String
        If menuItemShapeAll.Checked Then
            shapeFilterString = "Type<>''"
            laShapeFilter.Text = "ALL"
        Else
            If menuItemShapeW.Checked Then ShapeString = "W"
            If menuItemShapeM.Checked Then ShapeString = "M"
            If menuItemShapeS.Checked Then ShapeString = "S"
            If menuItemShapeHP.Checked Then ShapeString = "HP"
            If menuItemShapeC.Checked Then ShapeString = "C"
            If menuItemShapeMC.Checked Then ShapeString = "MC"
            If menuItemShapeL.Checked Then ShapeString = "L"
            If menuItemShapeWT.Checked Then ShapeString = "WT"
            If menuItemShapeMT.Checked Then ShapeString = "MT"
            If menuItemShapeST.Checked Then ShapeString = "ST"
            If menuItemShape2L.Checked Then ShapeString = "2L"
            If menuItemShapeHSS.Checked Then ShapeString = "HSS"
            If menuItemShapePIPE.Checked Then ShapeString = "PIPE"
            If ShapeString = vbNullString Then
                shapeFilterString = "Type<>''"
                laShapeFilter.Text = "ALL"
            Else
                shapeFilterString = "Type='" & ShapeString & "'"
                laShapeFilter.Text = ShapeString
            End If
        End If
    End Function

    ''' <summary>
    ''' Reads the config file beside the executing assembly and looks for the first add entry whose
    ''' key is "EULA Agreement". "YES" lets startup continue. Any other value shows the EULA dialog:
    ''' Yes writes "YES" and saves, so later runs skip the dialog, and any other answer ends the
    ''' process. If no such entry exists, the loop ends and startup continues.
    ''' </summary>
    Private Sub checkAccepted()
        'checks for the EULA flag in the JalneRio.exe.config file set to "YES"
        'if not set show eula.  if select to accept update the config file to "YES" and allow program to start
        'if select do not accept close program.

        Dim Assem As Assembly = Assembly.GetExecutingAssembly()
        Dim FName As String = Assem.Location
        Dim FPath As String = Path.GetDirectoryName(FName)
        Dim ErrString, ErrTitle As String

        On Error GoTo errorhandler
        Dim fi As FileInfo = New FileInfo(FPath & "\JalneRio.exe.config")
        Dim doc As XmlDocument = New XmlDocument
        doc.Load(fi.FullName)
        Dim nodEULA As XmlNode 'node is child node, child node1 is child for attributes for key="Filename"
        Dim EULAState As String = Nothing
        ' Only add elements directly under appSettings are examined. A missing appSettings
        ' element, or an add without a key or value attribute, raises an error that jumps to
        ' errorhandler.
        For Each nodEULA In doc.DocumentElement("appSettings")
            If nodEULA.Name = "add" Then   'child node below appsettings named add
                If nodEULA.Attributes.GetNamedItem("key").Value = "EULA Agreement" Then
                    EULAState = nodEULA.Attributes.GetNamedItem("value").Value
                    If EULAState = "YES" Then Exit For
                    Dim dlg As New EULA()
                    dlg.ShowDialog()
                    dlg.Dispose()
                    ' Yes is the only answer that records acceptance.
                    If dlg.DialogResult = DialogResult.Yes Then
                        nodEULA.Attributes.GetNamedItem("value").Value = "YES"
                        doc.Save(fi.FullName)
                    Else
                        Dim strLicense As String = "License Agreement:  NOT Accept"
                        Dim strMessage As String = "The License Agreement was not accepted." & vbLf & _
                            "This program will close now."
                        MsgBox(strMessage, 0, strLicense)
                        ' Mono makes this window the owner of the message box, which it never
                        ' disposes; the window lets go of it here, before the finalizer can fail.
                        Me.Dispose()
                        End
                    End If
                    Exit For
                End If
            End If
        Next

        ' Resets error handling and leaves, so the normal path never falls into the handler below.
        On Error GoTo 0
        Exit Sub
errorhandler:
        ErrTitle = "Error!  License Agreement problem"
        ErrString = "There was an error with the license agreement and/or the configuration file." & vbCr & vbLf
        ErrString = ErrString & "Please re-install Handi-Beams."
        MsgBox(ErrString, 0, ErrTitle)
        On Error GoTo 0
        ' Every runtime error in the method ends here, whatever the dialog state, and exits the
        ' application after the message.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Runs saveConfig on every close. A failure there shows a message and calls Application.Exit.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'save these For next run (useroptions or configuration options), filters depth, users choose sort, axis, UOM
        saveConfig()
    End Sub

    ''' <summary>
    ''' Writes the texts of laAxis, laUOM, laShapeFilter, laMaterial and laYoung into the add
    ''' entries keyed Orientation, Units, Shape Filter, Material and MOE. Keys absent from the file
    ''' are not created, and other entries keep their values.
    ''' </summary>
    Private Sub saveConfig()
        'Save unit of measurement and orientation for next run
        Dim Assem As Assembly = Assembly.GetExecutingAssembly()
        Dim FName As String = Assem.Location
        Dim FPath As String = Path.GetDirectoryName(FName)
        Dim ErrString, ErrTitle As String


        On Error GoTo errorhandler
        Dim fi As FileInfo = New FileInfo(FPath & "\JalneRio.exe.config")
        Dim doc As XmlDocument = New XmlDocument
        doc.Load(fi.FullName)
        Dim nod As XmlNode 'node is child node, child node1 is child for attributes for key="Filename"
        Dim strKey, strValue As String
        For Each nod In doc.DocumentElement("appSettings")
            If nod.Name = "add" Then   'child node below appsettings named add
                strKey = nod.Attributes.GetNamedItem("key").Value
                If strKey = "Orientation" Then
                    strValue = laAxis.Text
                    nod.Attributes.GetNamedItem("value").Value = strValue
                ElseIf strKey = "Units" Then
                    strValue = laUOM.Text
                    nod.Attributes.GetNamedItem("value").Value = strValue
                ElseIf strKey = "Shape Filter" Then
                    strValue = laShapeFilter.Text
                    nod.Attributes.GetNamedItem("value").Value = strValue
                ElseIf strKey = "Material" Then
                    strValue = laMaterial.Text
                    nod.Attributes.GetNamedItem("value").Value = strValue
                ElseIf strKey = "MOE" Then
                    strValue = laYoung.Text
                    nod.Attributes.GetNamedItem("value").Value = strValue
                End If
            End If
        Next
        ' The document is saved once after the loop, even when no key matched.
        doc.Save(fi.FullName)
        On Error GoTo 0
        Exit Sub
errorhandler:
        ErrTitle = "ERROR!  Configuration File"
        ErrString = "The configuration file " & fi.FullName & " is missing or corrupted." & vbCr & vbLf
        ErrString = ErrString & "Please re-copy the file from a back-up copy, or re-install Handi-Beams."
        MsgBox(ErrString, vbOKOnly, ErrTitle)
        On Error GoTo 0
        Application.Exit()
    End Sub

End Class
