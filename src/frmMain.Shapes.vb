Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class  frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Changing the load case discards every input, limit and result. It then shows only the inputs
	''' and per-point result boxes that the selected case uses. Both grids are unselected last so
	''' that no earlier shape stays selected.
	''' </summary>
	Private Sub lbConfigs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbConfigs.SelectedIndexChanged
		' The case index doubles as the picture index, so the image list needs one picture per
		' case, in the same order as the list.
		laImages.ImageIndex = lbConfigs.SelectedIndex
		tbU.Text = Nothing
		tbV.Text = Nothing
		tbX.Text = Nothing
		tbW.Text = Nothing
		tbP.Text = Nothing
		tbL.Text = Nothing
		tbA.Text = Nothing
		tbB.Text = Nothing
		tbC.Text = Nothing
		tbD.Text = Nothing
		' This replaces any earlier filter, so the Find grid shows only rows whose WL value is 0
		' until another filter is set.
		dvFind.RowFilter = "WL=0"
		tbIMin.Text = Nothing
		tbZMin.Text = Nothing
		tbIActual.Text = Nothing
		tbZActual.Text = Nothing
		tbAllowStress.Text = Nothing
		tbAllowDeflection.Text = Nothing
		cbAllowStress.Checked = False
		cbAllowDeflection.Checked = False
		tbSMax.Text = Nothing
		tbYMax.Text = Nothing
		tbDim1.Text = Nothing
		tbDim2.Text = Nothing
		tbDim3.Text = Nothing
		tbDim4.Text = Nothing
		tbExactI.Text = Nothing
		tbExactZ.Text = Nothing
		sm = 0
		ym = 0
		' Every optional input box is hidden first, and the Select below shows again only what the
		' case needs. A case with no branch, such as 0 or 1, keeps all of them hidden. tbX is
		' never hidden here.
		tbA.Visible = False
		tbB.Visible = False
		tbC.Visible = False
		tbD.Visible = False
		tbU.Visible = False
		tbV.Visible = False
		tbW.Visible = False
		' The lock is reset before the Select so that a lock set for case 2, 5, 13 or 18 does not
		' carry over to a case whose b box is editable.
		tbB.ReadOnly = False
		tbSX.Text = Nothing
		tbSU.Text = Nothing
		tbSV.Text = Nothing
		tbSW.Text = Nothing
		tbYX.Text = Nothing
		tbYU.Text = Nothing
		tbYV.Text = Nothing
		tbYW.Text = Nothing
		tbSU.Visible = False
		tbSV.Visible = False
		tbSW.Visible = False
		tbYU.Visible = False
		tbYV.Visible = False
		tbYW.Visible = False
		sx = 0
		su = 0
		sv = 0
		sw = 0
		yx = 0
		yu = 0
		yv = 0
		yw = 0
		' Each branch that shows a point box u, v or w also shows its two matching result boxes,
		' tbS and tbY, so these always appear in sets of three.
		Select Case lbConfigs.SelectedIndex
			Case 2, 13, 18
				tbA.Visible = True
				tbB.Visible = True
				' The b box is read-only for these cases and for case 5.
				tbB.ReadOnly = True
				tbV.Visible = True
				tbSV.Visible = True
				tbYV.Visible = True
			Case 3
				tbA.Visible = True
				tbV.Visible = True
				tbSV.Visible = True
				tbYV.Visible = True
			Case 4, 7
				tbC.Visible = True
				tbU.Visible = True
				tbSU.Visible = True
				tbYU.Visible = True
			Case 5
				tbA.Visible = True
				tbB.Visible = True
				tbC.Visible = True
				tbD.Visible = True
				tbU.Visible = True
				tbV.Visible = True
				tbW.Visible = True
				tbSU.Visible = True
				tbSV.Visible = True
				tbSW.Visible = True
				tbYU.Visible = True
				tbYV.Visible = True
				tbYW.Visible = True
				tbB.ReadOnly = True
			Case 6
				tbC.Visible = True
				tbD.Visible = True
				tbU.Visible = True
				tbW.Visible = True
				tbSU.Visible = True
				tbSW.Visible = True
				tbYU.Visible = True
				tbYW.Visible = True
			Case 10
				tbB.Visible = True
				tbV.Visible = True
				tbSV.Visible = True
				tbYV.Visible = True
			Case 12
				tbV.Visible = True
				tbSV.Visible = True
				tbYV.Visible = True
		End Select
		clearSelectedFind()
		clearSelectedChoose()
	End Sub

	''' <summary>
	''' This accepts any numeric text, including zero and negatives.
	''' </summary>
	Private Function TBIN(ByVal strTB As String) As Boolean
		' IsNumeric is False for empty text, so a blank box fails here too.
		If VB.IsNumeric(strTB) = False Then Return False
		Return True
	End Function

	''' <summary>
	''' This accepts only numeric text strictly above zero. Empty, zero and negative entries all
	''' return False, so every dimension and exact value must be positive.
	''' </summary>
	Private Function TBINP(ByVal strTB As String) As Boolean
		If VB.IsNumeric(strTB) = False Then Return False
		' CDbl runs only after IsNumeric has passed. Text such as "0" or "-3" is numeric but still
		' returns False.
		If CDbl(strTB) > 0 Then Return True
		Return False
	End Function

	Private Sub clearSelectedFind()
		Dim FindRow As Integer
		With DataGrid1
			For FindRow = 0 To dvFind.Count - 1
				.UnSelect(FindRow)
			Next
		End With
		If tcDetermineShape.SelectedIndex = 0 Then
			tbIActual.Text = Nothing
			tbZActual.Text = Nothing
			I = 0
			Z = 0
		End If
	End Sub

	''' <summary>
	''' This follows the same pattern as clearSelectedFind, for DataGrid2 and the dvChoose view.
	''' </summary>
	Private Sub clearSelectedChoose()
		Dim ChooseRow As Integer
		With DataGrid2
			For ChooseRow = 0 To dvChoose.Count - 1
				.UnSelect(ChooseRow)
			Next
		End With
		' The same rule applies to tab 1 and the Choose grid.
		If tcDetermineShape.SelectedIndex = 1 Then
			tbIActual.Text = Nothing
			tbZActual.Text = Nothing
			I = 0
			Z = 0
		End If
	End Sub

    ''' <summary>
    ''' All four dimension boxes are cleared first, then the labels are set and each shape's boxes
    ''' are shown. The first box is never hidden. Boxes 2 to 4 are shown or hidden together with
    ''' their label and unit label. Shapes 0 and 3 use two boxes, shape 2 uses one, shapes 4, 5 and
    ''' 11 use three, and shapes 1 and 6 to 10 use four.
    ''' </summary>
    Private Sub lbCustomShapes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCustomShapes.SelectedIndexChanged
        laImagesCustom.ImageIndex = lbCustomShapes.SelectedIndex
        tbDim1.Text = Nothing
        tbDim2.Text = Nothing
        tbDim3.Text = Nothing
        tbDim4.Text = Nothing
        Select Case lbCustomShapes.SelectedIndex
            Case 0, 3
                If lbCustomShapes.SelectedIndex = 0 Then
                    laDim1.Text = "b"
                Else
                    laDim1.Text = "D"
                End If
                laDim2.Text = "d"
                laDim2.Visible = True
                laUOMDim2.Visible = True
                tbDim2.Visible = True
                laDim3.Visible = False
                tbDim3.Visible = False
                laUOMDim3.Visible = False
                laDim4.Visible = False
                tbDim4.Visible = False
                laUOMDim4.Visible = False
            ' Shapes 4 and 5 get the labels a, b and t and hide the fourth box, so laDim4's text
            ' is left as it was for them.
            Case 1, 4 To 10
                Select Case lbCustomShapes.SelectedIndex
                    Case 4, 5
                        laDim1.Text = "a"
                        laDim2.Text = "b"
                    Case Else
                        laDim1.Text = "b"
                        laDim2.Text = "d"
                End Select
                Select Case lbCustomShapes.SelectedIndex
                    Case 1
                        laDim3.Text = "h"
                        laDim4.Text = "k"
                    Case 4, 5
                        laDim3.Text = "t"
                    Case Else
                        laDim3.Text = "s"
                        laDim4.Text = "t"
                End Select
                laDim2.Visible = True
                laUOMDim2.Visible = True
                tbDim2.Visible = True
                laDim3.Visible = True
                tbDim3.Visible = True
                laUOMDim3.Visible = True
                Select Case lbCustomShapes.SelectedIndex
                    Case 4, 5
                        laDim4.Visible = False
                        tbDim4.Visible = False
                        laUOMDim4.Visible = False
                    Case Else
                        laDim4.Visible = True
                        tbDim4.Visible = True
                        laUOMDim4.Visible = True
                End Select
            ' The circle needs only a diameter, which goes in the first box.
            Case 2
                laDim1.Text = "d"
                laDim2.Visible = False
                laUOMDim2.Visible = False
                tbDim2.Visible = False
                laDim3.Visible = False
                tbDim3.Visible = False
                laUOMDim3.Visible = False
                laDim4.Visible = False
                tbDim4.Visible = False
                laUOMDim4.Visible = False
            Case 11
                laDim1.Text = "b"
                laDim2.Text = "d"
                laDim3.Text = "h"
                laDim2.Visible = True
                laUOMDim2.Visible = True
                tbDim2.Visible = True
                laDim3.Visible = True
                tbDim3.Visible = True
                laUOMDim3.Visible = True
                laDim4.Visible = False
                tbDim4.Visible = False
                laUOMDim4.Visible = False
        End Select
    End Sub

	Private Sub exactIandZ()
		If TBINP(tbExactI.Text) And TBINP(tbExactZ.Text) Then
			I = CDbl(tbExactI.Text)
			Z = CDbl(tbExactZ.Text)
		Else
			I = 0
			Z = 0
		End If
		If I * Z > 0 Then
			tbIActual.Text = CNF(I)
			tbZActual.Text = CNF(Z)
		Else
			tbIActual.Text = Nothing
			tbZActual.Text = Nothing
		End If
	End Sub

	Private Sub customShapesIandZ()
		I = 0
		Z = 0
		Dim dim1 As Double
		Dim dim2 As Double
		Dim dim3 As Double
		Dim dim4 As Double
		Dim a1 As Double
		Dim a2 As Double
		Dim a3 As Double
		Dim yBar As Double
		Select Case lbCustomShapes.SelectedIndex
			Case 0 '  rectangle
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) Then
					dim1 = CDbl(tbDim1.Text)
					dim2 = CDbl(tbDim2.Text)
					yBar = dim2 / 2
					' For example, b = 2 and d = 6 give I = 2 * 216 / 12 = 36 and, with yBar = 3,
					' Z = 12.
					I = dim1 * (dim2 ^ 3) / 12
					Z = I / yBar
				End If
			Case 1
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) And TBINP(tbDim3.Text) And TBINP(tbDim4.Text) Then
					dim1 = CDbl(tbDim1.Text)
					dim2 = CDbl(tbDim2.Text)
					dim3 = CDbl(tbDim3.Text)
					dim4 = CDbl(tbDim4.Text)
					' The cut-out h by k must be smaller than b by d in both directions. For
					' example, b = 4, d = 6, h = 2 and k = 4 give I = (864 - 128) / 12 = 61.333
					' and Z = 61.333 / 3 = 20.444.
					If dim1 > dim3 And dim2 > dim4 Then
						yBar = dim2 / 2
						I = (dim1 * dim2 ^ 3 - dim3 * dim4 ^ 3) / 12
						Z = I / yBar
					End If
				End If
			Case 2 ' circle
				If TBINP(tbDim1.Text) Then
					' The single diameter box is read into dim2. For example, d = 2 gives I = PI *
					' 16 / 64 = 0.785 and Z = 0.785 / 1 = 0.785.
					dim2 = CDbl(tbDim1.Text)
					yBar = dim2 / 2
					I = PI * dim2 ^ 4 / 64
					Z = I / yBar
				End If
			Case 3 ' pipe
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) Then
					dim1 = CDbl(tbDim1.Text)
					dim2 = CDbl(tbDim2.Text)
					' The outer diameter D must exceed the inner d. yBar is half of D.
					If dim1 > dim2 Then
						yBar = dim1 / 2
						' For example, D = 4 and d = 2 give I = PI / 64 * 240 = 11.781 and Z =
						' 5.890. Equal diameters fail the check and leave both results blank.
						I = PI / 64 * (dim1 ^ 4 - dim2 ^ 4)
						Z = I / yBar
					End If
				End If
			Case 4
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) And TBINP(tbDim3.Text) Then
					dim1 = CDbl(tbDim1.Text)
					dim2 = CDbl(tbDim2.Text)
					dim3 = CDbl(tbDim3.Text)
					' dim1 - a1 equals dim3, so each term written as (dim1 - a1) is the thickness
					' t, and dim1 - (dim1 - a1) is a1.
					a1 = dim1 - dim3
					a2 = dim2 - dim3
					' Both legs must be longer than the thickness. With a = 4, b = 6 and t = 2: a1
					' = 2, a2 = 4, yBar = 6 - 40 / 16 = 3.5, I = (85.75 + 62.5 - 0.25) / 3 =
					' 49.333 and Z = 14.095.
					If dim2 > dim3 And dim1 > dim3 Then
						yBar = dim2 - ((dim1 - a1) * (2 * a2 + dim1) + a2 ^ 2) / 2 / (a2 + dim1)
						I = 1 / 3 * ((dim1 - a1) * yBar ^ 3 + dim1 * (dim2 - yBar) ^ 3 - (dim1 - (dim1 - a1)) * (dim2 - yBar - (dim1 - a1)) ^ 3)
						Z = I / yBar
					End If
				End If
			Case 5
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) And TBINP(tbDim3.Text) Then
					dim1 = CDbl(tbDim1.Text)
					dim2 = CDbl(tbDim2.Text)
					dim3 = CDbl(tbDim3.Text)
					a1 = dim1 - dim3
					a2 = dim2 - dim3
					If dim2 > dim3 And dim1 > dim3 Then
						yBar = dim1 - ((dim1 - a1) * (2 * a1 + dim2) + a1 ^ 2) / 2 / (a1 + dim2)
						I = 1 / 3 * ((dim1 - a1) * yBar ^ 3 + dim2 * (dim1 - yBar) ^ 3 - (dim2 - (dim1 - a1)) * (dim1 - yBar - (dim1 - a1)) ^ 3)
						Z = I / yBar
					End If
				End If
			Case 6
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) And TBINP(tbDim3.Text) And TBINP(tbDim4.Text) Then
					' The box labelled b is read into dim2 and the one labelled d into dim1, so in
					' cases 6 to 9 the formulas use dim1 for d and dim2 for b.
					dim2 = CDbl(tbDim1.Text)
					dim1 = CDbl(tbDim2.Text)
					dim3 = CDbl(tbDim3.Text)
					dim4 = CDbl(tbDim4.Text)
					' The depth must exceed twice s, and the width must exceed t. a3 is b * d less
					' (d - 2s)(b - t). With b = 4, d = 6, s = 1 and t = 1: yBar = 4 - 36 / 24 =
					' 2.5, a3 = 12, I = 44 - 12 * 2.25 = 17 and Z = 6.8.
					If dim1 > 2 * dim3 And dim2 > dim4 Then
						yBar = dim2 - (2 * dim2 ^ 2 * dim3 + (dim1 - 2 * dim3) * dim4 ^ 2) / (2 * dim2 * dim1 - 2 * (dim1 - 2 * dim3) * (dim2 - dim4))
						a3 = dim2 * dim1 - (dim1 - 2 * dim3) * (dim2 - dim4)
						I = (2 * dim3 * dim2 ^ 3 + (dim1 - 2 * dim3) * dim4 ^ 3) / 3 - a3 * (dim2 - yBar) ^ 2
						Z = I / yBar
					End If
				End If
			Case 7
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) And TBINP(tbDim3.Text) And TBINP(tbDim4.Text) Then
					dim2 = CDbl(tbDim1.Text)
					dim1 = CDbl(tbDim2.Text)
					dim3 = CDbl(tbDim3.Text)
					dim4 = CDbl(tbDim4.Text)
					' yBar is half the depth here. With b = 4, d = 6, s = 1 and t = 1: I = (864 -
					' 64 * 3) / 12 = 56 and Z = 56 / 3 = 18.667.
					If dim1 > 2 * dim3 And dim2 > dim4 Then
						yBar = dim1 / 2
						I = (dim2 * dim1 ^ 3 - (dim1 - 2 * dim3) ^ 3 * (dim2 - dim4)) / 12
						Z = I / yBar
					End If
				End If
			Case 8
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) And TBINP(tbDim3.Text) And TBINP(tbDim4.Text) Then
					dim2 = CDbl(tbDim1.Text)
					dim1 = CDbl(tbDim2.Text)
					dim3 = CDbl(tbDim3.Text)
					dim4 = CDbl(tbDim4.Text)
					' yBar is half the width b here, not half the depth. With b = 4, d = 6, s = 1
					' and t = 1: I = (128 + 4) / 12 = 11 and Z = 11 / 2 = 5.5.
					If dim1 > 2 * dim3 And dim2 > dim4 Then
						yBar = dim2 / 2
						I = (2 * dim3 * dim2 ^ 3 + (dim1 - 2 * dim3) * dim4 ^ 3) / 12
						Z = I / yBar
					End If
				End If
			Case 9
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) And TBINP(tbDim3.Text) And TBINP(tbDim4.Text) Then
					dim2 = CDbl(tbDim1.Text)
					dim1 = CDbl(tbDim2.Text)
					dim3 = CDbl(tbDim3.Text)
					dim4 = CDbl(tbDim4.Text)
					If dim1 > 2 * dim3 And dim2 > dim4 Then
						' With b = 4, d = 6, s = 1 and t = 1, this also gives I = 56 and Z =
						' 18.667.
						yBar = dim1 / 2
						I = (dim2 * dim1 ^ 3 - (dim1 - 2 * dim3) ^ 3 * (dim2 - dim4)) / 12
						Z = I / yBar
					End If
				End If
			Case 10
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) And TBINP(tbDim3.Text) And TBINP(tbDim4.Text) Then
					' Unlike cases 6 to 9, the boxes are read in label order: dim1 is b, dim2 is
					' d, dim3 is s and dim4 is t.
					dim1 = CDbl(tbDim1.Text)
					dim2 = CDbl(tbDim2.Text)
					dim3 = CDbl(tbDim3.Text)
					dim4 = CDbl(tbDim4.Text)
					If dim2 > dim3 And dim1 > dim4 Then
						' The centroid is computed only when d > s and b > t.
						yBar = dim2 - (dim2 ^ 2 * dim4 + dim3 ^ 2 * (dim1 - dim4)) / (2 * (dim1 * dim3 + (dim2 - dim3) * dim4))
						' With b = 4, d = 6, s = 1 and t = 1: yBar = 6 - 39 / 18 = 3.833, I =
						' 92.25 / 3 = 30.75, and Z is about 8.02.
						I = 1 / 3 * (dim4 * yBar ^ 3 + dim1 * (dim2 - yBar) ^ 3 - (dim1 - dim4) * (dim2 - yBar - dim3) ^ 3)
						Z = I / yBar
					End If
				End If
			Case 11
				If TBINP(tbDim1.Text) And TBINP(tbDim2.Text) And TBINP(tbDim3.Text) Then
					dim1 = CDbl(tbDim1.Text)
					dim2 = CDbl(tbDim2.Text)
					dim3 = CDbl(tbDim3.Text)
					' The total height h must exceed twice d. An equal or smaller h leaves both
					' results blank.
					If dim3 > 2 * dim2 Then
						yBar = dim3 / 2
						I = dim1 * (dim3 ^ 3 - (dim3 - 2 * dim2) ^ 3) / 12
						' This is the same value as I / yBar written out, since I / (h / 2) = 2I /
						' h. With b = 1, d = 1, h = 4: I = (64 - 8) / 12 = 4.667 and Z = 56 / 6 /
						' 4 = 2.333.
						Z = dim1 * (dim3 ^ 3 - (dim3 - 2 * dim2) ^ 3) / 6 / dim3
					End If
				End If
		End Select
		If I * Z > 0 Then
			tbIActual.Text = CNF(I)
			tbZActual.Text = CNF(Z)
		Else
			tbIActual.Text = Nothing
			tbZActual.Text = Nothing
		End If
	End Sub

	''' <summary>
	''' This rebuilds the four Find tables (inch and metric, XX and YY) from AISC. It then binds
	''' dvFind to the one matching the checked unit and axis menu items.
	''' </summary>
	Private Sub getSuitableShapes()
		Dim n As Integer
		Dim row As Integer
		Dim dataEntry(5) As Object
		' Only the metric tables use these factors. Entry 4 is multiplied by 1,000,000 and entry 5
		' by 1,000, so a stored 2.5 becomes 2,500,000 and 2,500.
		iFactor = 1000000.0#
		zFactor = 1000.0#
		dtFindInchXX.Clear()
		dtFindMetricXX.Clear()
		With dtFindInchXX
			' BeginLoadData suspends notifications, index upkeep and constraints until
			' EndLoadData. This avoids per-row work while all intTotalRows rows are loaded.
			.BeginLoadData()
			' Row 0 of AISC is never loaded; shapes run from row 1 to intTotalRows.
			For row = 1 To intTotalRows
				' Entries 0 and 1 are copied as they are. Entries 2 to 5 go through CDbl, so a
				' non-numeric cell in those columns throws InvalidCastException and stops the
				' load.
				dataEntry(0) = AISC(0, row)
				dataEntry(1) = AISC(1, row)
				dataEntry(2) = CDbl(AISC(2, row))
				dataEntry(3) = CDbl(AISC(3, row))
				dataEntry(4) = CDbl(AISC(6, row))
				dataEntry(5) = CDbl(AISC(7, row))
				' Passing False leaves the loaded rows in the Added state. getSelectAShapes passes
				' True, so its rows are accepted as Unchanged.
				.LoadDataRow(dataEntry, False)
			Next
			.EndLoadData()
		End With
		With dtFindInchYY
			.BeginLoadData()
			For row = 1 To intTotalRows
				dataEntry(0) = AISC(0, row)
				dataEntry(1) = AISC(1, row)
				dataEntry(2) = CDbl(AISC(2, row))
				' The inch YY table takes column 4 when it is positive and falls back to column 5
				' otherwise. The metric YY table does the same with columns 13 and 14.
				If CDbl(AISC(4, row)) > 0 Then
					n = 4
				Else
					n = 5
				End If
				dataEntry(3) = CDbl(AISC(n, row))
				dataEntry(4) = CDbl(AISC(8, row))
				dataEntry(5) = CDbl(AISC(9, row))
				.LoadDataRow(dataEntry, False)
			Next
			.EndLoadData()
		End With
		With dtFindMetricXX
			.BeginLoadData()
			For row = 1 To intTotalRows
				dataEntry(0) = AISC(0, row)
				' The metric tables share column 0 with the inch tables. They take the name from
				' column 10 and the numbers from columns 11, 12, 15 and 16, or 17 and 18 for YY.
				dataEntry(1) = AISC(10, row)
				dataEntry(2) = CDbl(AISC(11, row))
				dataEntry(3) = CDbl(AISC(12, row))
				dataEntry(4) = CDbl(AISC(15, row)) * iFactor
				dataEntry(5) = CDbl(AISC(16, row)) * zFactor
				.LoadDataRow(dataEntry, False)
			Next
			.EndLoadData()
		End With
		With dtFindMetricYY
			.BeginLoadData()
			For row = 1 To intTotalRows
				dataEntry(0) = AISC(0, row)
				dataEntry(1) = AISC(10, row)
				dataEntry(2) = CDbl(AISC(11, row))
				If CDbl(AISC(13, row)) > 0 Then
					n = 13
				Else
					n = 14
				End If
				dataEntry(3) = CDbl(AISC(n, row))
				dataEntry(4) = CDbl(AISC(17, row)) * iFactor
				dataEntry(5) = CDbl(AISC(18, row)) * zFactor
				.LoadDataRow(dataEntry, False)
			Next
			.EndLoadData()
		End With
		' The unit choice here follows menuItemMetric, while getSelectAShapes follows
		' menuItemInch. The axis follows menuItemXX in both.
		If menuItemMetric.Checked = False Then
			If menuItemXX.Checked Then
				dvFind.Table = dtFindInchXX
			Else
				dvFind.Table = dtFindInchYY
			End If
		Else
			If menuItemXX.Checked Then
				dvFind.Table = dtFindMetricXX
			Else
				dvFind.Table = dtFindMetricYY
			End If
		End If
	End Sub

	''' <summary>
	''' This builds the four Choose tables from AISC with the same columns and scaling as
	''' getSuitableShapes. It then binds dvChoose to the table for the current units and axis.
	''' </summary>
	Private Sub getSelectAShapes()
		Dim n As Integer
		Dim row As Integer
		Dim dataEntry(5) As Object
		' These are set to the same values as in getSuitableShapes, so either method can run
		' first.
		iFactor = 1000000.0#
		zFactor = 1000.0#
		dtChooseInchXX.Clear()
		dtChooseMetricXX.Clear()
		With dtChooseInchXX
			.BeginLoadData()
			For row = 1 To intTotalRows
				dataEntry(0) = AISC(0, row)
				dataEntry(1) = AISC(1, row)
				dataEntry(2) = CDbl(AISC(2, row))
				dataEntry(3) = CDbl(AISC(3, row))
				dataEntry(4) = CDbl(AISC(6, row))
				dataEntry(5) = CDbl(AISC(7, row))
				.LoadDataRow(dataEntry, True)
			Next
			.EndLoadData()
		End With
		With dtChooseInchYY
			.BeginLoadData()
			For row = 1 To intTotalRows
				dataEntry(0) = AISC(0, row)
				dataEntry(1) = AISC(1, row)
				dataEntry(2) = CDbl(AISC(2, row))
				If CDbl(AISC(4, row)) > 0 Then
					n = 4
				Else
					n = 5
				End If
				dataEntry(3) = CDbl(AISC(n, row))
				dataEntry(4) = CDbl(AISC(8, row))
				dataEntry(5) = CDbl(AISC(9, row))
				.LoadDataRow(dataEntry, True)
			Next
			.EndLoadData()
		End With
		With dtChooseMetricXX
			.BeginLoadData()
			For row = 1 To intTotalRows
				dataEntry(0) = AISC(0, row)
				dataEntry(1) = AISC(10, row)
				dataEntry(2) = CDbl(AISC(11, row))
				dataEntry(3) = CDbl(AISC(12, row))
				dataEntry(4) = CDbl(AISC(15, row)) * iFactor
				dataEntry(5) = CDbl(AISC(16, row)) * zFactor
				.LoadDataRow(dataEntry, True)
			Next
			.EndLoadData()
		End With
		With dtChooseMetricYY
			.BeginLoadData()
			For row = 1 To intTotalRows
				dataEntry(0) = AISC(0, row)
				dataEntry(1) = AISC(10, row)
				dataEntry(2) = CDbl(AISC(11, row))
				If CDbl(AISC(13, row)) > 0 Then
					n = 13
				Else
					n = 14
				End If
				dataEntry(3) = CDbl(AISC(n, row))
				dataEntry(4) = CDbl(AISC(17, row)) * iFactor
				dataEntry(5) = CDbl(AISC(18, row)) * zFactor
				.LoadDataRow(dataEntry, True)
			Next
			.EndLoadData()
		End With
		' An unchecked Inch item selects the metric tables here.
		If menuItemInch.Checked Then
			If menuItemXX.Checked Then
				dvChoose.Table = dtChooseInchXX
			Else
				dvChoose.Table = dtChooseInchYY
			End If
		Else
			If menuItemXX.Checked Then
				dvChoose.Table = dtChooseMetricXX
			Else
				dvChoose.Table = dtChooseMetricYY
			End If
		End If
	End Sub

End Class
