Option Explicit On 

Imports System.Math
Imports System.Data.DataTable
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Global Variable Declarations"

#End Region

#Region "Recording Shape Information"

#Region "Free Cells"

#End Region

#End Region

#Region " Managing Visible Tab "

    ''' <summary>
    ''' Tabs 0 and 1 show the four AISC controls only when checkConfigEvaluationVersion returns
    ''' False. Tabs 2 and 3 hide them regardless. Each tab then resets its own selection or runs its
    ''' own routine, and the grid refreshes pass "tcDetermineShape" as their argument. Any other
    ''' index changes nothing.
    ''' </summary>
    Private Sub tcDetermineShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcDetermineShape.SelectedIndexChanged
        With tcDetermineShape
            Select Case .SelectedIndex
                Case 0
                    If checkConfigEvaluationVersion() Then
                        laAISC.Visible = False
                        laAISCDatabase.Visible = False
                        laAISCTM.Visible = False
                        pbAISC.Visible = False
                    Else
                        laAISC.Visible = True
                        laAISCDatabase.Visible = True
                        laAISCTM.Visible = True
                        pbAISC.Visible = True
                    End If
                    clearSelectedFind()
                    updateDataGrid1("tcDetermineShape")

                Case 1
                    If checkConfigEvaluationVersion() Then
                        laAISC.Visible = False
                        laAISCDatabase.Visible = False
                        laAISCTM.Visible = False
                        pbAISC.Visible = False
                    Else
                        laAISC.Visible = True
                        laAISCDatabase.Visible = True
                        laAISCTM.Visible = True
                        pbAISC.Visible = True
                    End If
                    clearSelectedChoose()
                    updateDataGrid2("tcDetermineShape")
                    ' The filter from shapeFilterString is set after updateDataGrid2 has run, so
                    ' it is the last change made to dvChoose on this tab.
                    dvChoose.RowFilter = shapeFilterString()

                Case 2
                    laAISC.Visible = False
                    laAISCDatabase.Visible = False
                    laAISCTM.Visible = False
                    pbAISC.Visible = False
                    customShapesIandZ()

                Case 3
                    laAISC.Visible = False
                    laAISCDatabase.Visible = False
                    laAISCTM.Visible = False
                    pbAISC.Visible = False
                    exactIandZ()

            End Select

        End With
    End Sub

#End Region

#Region "Free Cells"

    ''' <summary>
    ''' Each case divides an expression in P and the lengths by sa, so Zmin falls as sa rises. For
    ''' example, case 0 with P = 1000, l = 120 and sa = 20000 gives 1000·120/8/20000 = 0.75. An
    ''' index outside 0–18 (such as −1 with nothing selected) leaves Zmin at its previous value,
    ''' which is still written to tbZMin.
    ''' </summary>
    Private Sub setZmin()
        ' VB's Or does not short-circuit, so validPLabcd is called even when sa is already
        ' non-positive. Either failure sets Zmin to 0 and blanks the box rather than dividing by
        ' zero or a negative sa.
        If sa <= 0 Or validPLabcd() = False Then
            Zmin = 0.0
            tbZMin.Text = System.String.Empty
            Exit Sub
        End If
        Dim cZ, dZ As Double
        With lbConfigs
            Select Case .SelectedIndex
                Case 0
                    Zmin = P * l / 8 / sa
                Case 1
                    Zmin = P * l / 4 / sa
                Case 2
                    Zmin = P * a * b / l / sa
                Case 3
                    Zmin = P * a / sa
                Case 4
                    ' The larger magnitude wins. With P = 1, l = 10, c = 2 and sa = 1, l + 2c =
                    ' 14, so cZ = 4/2/14 ≈ 0.143 and dZ = |(4 − 25)/28| = 0.75, giving Zmin =
                    ' 0.75.
                    cZ = P * c ^ 2 / 2 / (l + 2 * c) / sa
                    dZ = Abs(P / 2 / (l + 2 * c) * (c ^ 2 - l ^ 2 / 4) / sa)
                    If cZ > dZ Then
                        Zmin = cZ
                    Else
                        Zmin = dZ
                    End If
                Case 5
                    Zmin = P * a * b / l / sa
                Case 6
                    Zmin = P * c / sa
                Case 7
                    Zmin = P * c / sa
                Case 8
                    Zmin = P * l / 2 / sa
                Case 9
                    Zmin = P * l / sa
                Case 10
                    Zmin = P * l / sa
                Case 11
                    Zmin = P * l / 8 / sa
                Case 12
                    Zmin = 0.1875 * P * l / sa
                Case 13
                    cZ = P * a * b / l ^ 2 * (l + b) / 2 / sa
                    dZ = P * a ^ 2 * b / l ^ 3 * (3 * l - a) / 2 / sa
                    Dim eZ As Double = P * l / 5.83 / sa
                    ' The threshold is 0.5858·l. For l = 100, a below 58.58 takes cZ and a above
                    ' takes dZ. Only an exact Double match takes eZ.
                    If a < 0.5858 * l Then
                        Zmin = cZ
                    ElseIf a = 0.5858 * l Then
                        Zmin = eZ
                    Else
                        Zmin = dZ
                    End If
                Case 14
                    Zmin = P * l / 3 / sa
                Case 15
                    Zmin = P * l / 2 / sa
                Case 16
                    Zmin = P * l / 12 / sa
                Case 17
                    Zmin = P * l / 8 / sa
                Case 18
                    ' a < b selects the larger of the two terms. With a = 3, b = 7, l = 10 and P =
                    ' sa = 1, cZ = 3·49/100 = 1.47 and dZ = 9·7/100 = 0.63, so Zmin = 1.47.
                    cZ = P * a * b ^ 2 / l ^ 2 / sa
                    dZ = P * a ^ 2 * b / l ^ 2 / sa
                    If a < b Then
                        Zmin = cZ
                    Else
                        Zmin = dZ
                    End If
            End Select
            tbZMin.Text = CNF(Zmin)
        End With
    End Sub

    Private Sub setImin()
        If ya <= 0 Or validPLabcd() = False Then
            Imin = 0.0
            tbIMin.Text = System.String.Empty
            Exit Sub
        End If
        Dim cI, dI, eI As Double
        With lbConfigs
            Select Case .SelectedIndex
                Case 0
                    Imin = 5 / 384.0 * P * l ^ 3 / MOE / ya
                Case 1
                    Imin = 1 / 48.0 * P * l ^ 3 / MOE / ya
                Case 2
                    cI = 1 / 3.0 * P * a * (b * Sqrt(1 / 3.0 + 2 * a / 3 / b)) ^ 3 / MOE / l / ya
                    dI = 1 / 3.0 * P * b * (a * Sqrt(1 / 3.0 + 2 * b / 3 / a)) ^ 3 / MOE / l / ya
                    If a < b Then
                        Imin = cI
                    Else
                        Imin = dI
                    End If
                Case 3
                    Imin = 1 / 24.0 * P * a / MOE / ya * (3 * l ^ 2 - 4 * a ^ 2)
                Case 4
                    cI = 1 / 24.0 * P * c / MOE / ya / (l + 2 * c) * (3 * c ^ 2 * (c + 2 * l) - l ^ 3)
                    dI = 1 / 384.0 * P * l ^ 2 / MOE / ya / (l + 2 * c) * (5 * l ^ 2 - 24 * c ^ 2)
                    eI = 1 / 96.0 * P / MOE / ya / (l + 2 * c) * (6 * c ^ 2 - l ^ 2) ^ 2
                    If cI > dI Then
                        Imin = cI
                    Else
                        Imin = dI
                    End If
                    ' eI competes only inside the window 2c ≤ l ≤ 2.449c. For c = 2 that is l from
                    ' 4 to 4.898. Outside it, eI is ignored however large it is.
                    If l >= 2 * c And l <= 2.449 * c Then
                        If eI > Imin Then Imin = eI
                    End If
                Case 5
                    cI = 1 / 3.0 * P * a * (b * Sqrt(1 / 3.0 + 2 * a / 3 / b)) ^ 3 / MOE / l / ya
                    dI = 1 / 3.0 * P * b * (a * Sqrt(1 / 3.0 + 2 * b / 3 / a)) ^ 3 / MOE / l / ya
                    If a < b Then
                        Imin = cI
                    Else
                        Imin = dI
                    End If
                    ' Case 5 ends with the largest of three terms: the a/b-selected term, eI
                    ' (built on c) and fI (built on d).
                    eI = 1 / 6.0 * P * a * b * c / MOE / ya / l * (l + b)
                    Dim fI As Double = 1 / 6.0 * P * a * b * d / MOE / ya / l * (l + a)
                    If eI > Imin Then Imin = eI
                    If fI > Imin Then Imin = fI
                Case 6
                    cI = 1 / 3.0 * P * c ^ 2 / MOE / ya * (c + l)
                    dI = 1 / 15.55 * P * c * l ^ 2 / MOE / ya
                    eI = 1 / 6.0 * P * c * l * d / MOE / ya
                    If cI > dI Then
                        Imin = cI
                    Else
                        Imin = dI
                    End If
                    If eI > Imin Then Imin = eI
                Case 7
                    cI = 1 / 6.0 * P * c ^ 2 / MOE / ya * (2 * c + 3 * l)
                    dI = 1 / 8.0 * P * c * l ^ 2 / MOE / ya
                    If cI > dI Then
                        Imin = cI
                    Else
                        Imin = dI
                    End If
                Case 8
                    Imin = 1 / 8.0 * P * l ^ 3 / MOE / ya
                Case 9
                    Imin = 1 / 3.0 * P * l ^ 3 / MOE / ya
                Case 10
                    Imin = 1 / 6.0 * P * l ^ 2 / MOE / ya * (2 * l + 3 * b)
                Case 11
                    Imin = 1 / 185.0 * P * l ^ 3 / MOE / ya
                Case 12
                    Imin = 1 / 107.33 * P * l ^ 3 / MOE / ya
                Case 13
                    cI = 1 / 6.0 * P * a ^ 2 * b / MOE / ya * (b / (2 * l + b)) ^ 0.5
                    dI = 1 / 101.9 * P * l ^ 3 / MOE / ya
                    eI = 1 / 3.0 * P * b * (a * l * (l + b)) ^ 3 / MOE / ya / ((l + a) * (l + b) + a * l) ^ 2 / l ^ 3
                    ' Uses the same 0.5858·l split as case 13 in setZmin, so both routines pick
                    ' the matching branch for a given a.
                    If a < 0.5858 * l Then
                        Imin = cI
                    ElseIf a = 0.5858 * l Then
                        Imin = dI
                    Else
                        Imin = eI
                    End If
                Case 14
                    Imin = 1 / 24.0 * P * l ^ 3 / MOE / ya
                Case 15
                    Imin = 1 / 12.0 * P * l ^ 3 / MOE / ya
                Case 16
                    Imin = 1 / 384.0 * P * l ^ 3 / MOE / ya
                Case 17
                    Imin = 1 / 192.0 * P * l ^ 3 / MOE / ya
                Case 18
                    cI = 2 / 3.0 * P * a ^ 2 * b ^ 3 / MOE / ya / (l + 2 * b) ^ 2
                    dI = 2 / 3.0 * P * b ^ 2 * a ^ 3 / MOE / ya / (l + 2 * a) ^ 2
                    If a < b Then
                        Imin = cI
                    Else
                        Imin = dI
                    End If
            End Select
            tbIMin.Text = CNF(Imin)
        End With
    End Sub

    Private Sub calcYMax()
        tbYMax.Text = System.String.Empty
        Dim cYMax, dYMax, eYMax As Double
        With lbConfigs
            Select Case .SelectedIndex
                Case 0
                    ym = 5 / 384.0 * P * l ^ 3 / MOE / I
                Case 1
                    ym = 1 / 48.0 * P * l ^ 3 / MOE / I
                Case 2
                    cYMax = P * a * (b * Sqrt(1 / 3.0 + 2 * a / 3 / b)) ^ 3 / 3 / MOE / I / l
                    dYMax = P * b * (a * Sqrt(1 / 3.0 + 2 * b / 3 / a)) ^ 3 / 3 / MOE / I / l
                    If a < b Then
                        ym = cYMax
                    Else
                        ym = dYMax
                    End If
                Case 3
                    ym = 1 / 24.0 * P * a / MOE / I * (3 * l ^ 2 - 4 * a ^ 2)
                Case 4
                    cYMax = 1 / 24.0 * P * c / MOE / I / (l + 2 * c) * (3 * c ^ 2 * (c + 2 * l) - l ^ 3)
                    dYMax = 1 / 384.0 * P * l ^ 2 / MOE / I / (l + 2 * c) * (5 * l ^ 2 - 24 * c ^ 2)
                    eYMax = -1 / 96.0 * P / MOE / I / (l + 2 * c) * (6 * c ^ 2 - l ^ 2) ^ 2
                    If cYMax > dYMax Then
                        ym = cYMax
                    Else
                        ym = dYMax
                    End If
                    ' Uses the same window as setImin. eYMax is negative, so it replaces ym only
                    ' when its magnitude is larger, and ym then becomes negative.
                    If 2 * c <= l And l <= 2.449 * c Then
                        If Abs(eYMax) > ym Then ym = eYMax
                    End If
                Case 5
                    cYMax = 1 / 3.0 * P * a * (b * Sqrt(1 / 3.0 + 2 * a / 3 / b)) ^ 3 / MOE / l / I
                    dYMax = 1 / 3.0 * P * b * (a * Sqrt(1 / 3.0 + 2 * b / 3 / a)) ^ 3 / MOE / l / I
                    eYMax = -1 / 6.0 * P * a * b * c / MOE / I / l * (l + b)
                    Dim fYMax As Double = -1 / 6.0 * P * a * b * d / MOE / I / l * (l + a)
                    If a < b Then
                        ym = cYMax
                    Else
                        ym = dYMax
                    End If
                    ' eYMax is compared with ym as chosen so far. fYMax is then compared with
                    ' Abs(ym), because ym may already hold the negative eYMax. For example, ym =
                    ' 2, eYMax = −3 and fYMax = −2.5 end with ym = −3.
                    If Abs(eYMax) > ym Then ym = eYMax
                    If Abs(fYMax) > Abs(ym) Then ym = fYMax
                Case 6
                    ' dYMax is negative. Whichever of cYMax and dYMax wins keeps its sign, and
                    ' eYMax replaces it only if it exceeds the magnitude of ym.
                    cYMax = P * c ^ 2 / 3 / MOE / I * (c + l)
                    dYMax = -1 / 15.55 * P * c * l ^ 2 / MOE / I
                    eYMax = 1 / 6.0 * P * c * l * d / MOE / I
                    If cYMax > Abs(dYMax) Then
                        ym = cYMax
                    Else
                        ym = dYMax
                    End If
                    If eYMax > Abs(ym) Then ym = eYMax
                Case 7
                    cYMax = 1 / 6.0 * P * c ^ 2 / MOE / I * (2 * c + 3 * l)
                    dYMax = -1 / 8.0 * P * c * l ^ 2 / MOE / I
                    If cYMax > Abs(dYMax) Then
                        ym = cYMax
                    Else
                        ym = dYMax
                    End If
                Case 8
                    ym = 1 / 8.0 * P * l ^ 3 / MOE / I
                Case 9
                    ym = 1 / 3.0 * P * l ^ 3 / MOE / I
                Case 10
                    ym = 1 / 6.0 * P * l ^ 2 / MOE / I * (2 * l + 3 * b)
                Case 11
                    ym = 1 / 185.0 * P * l ^ 3 / MOE / I
                Case 12
                    ym = 1 / 107.33 * P * l ^ 3 / MOE / I
                Case 13
                    cYMax = 1 / 6.0 * P * a ^ 2 * b / MOE / I * (b / (2 * l + b)) ^ 0.5
                    dYMax = 1 / 101.9 * P * l ^ 3 / MOE / I
                    eYMax = 1 / 3.0 * P * b * (a * l * (l + b)) ^ 3 / MOE / I / ((l + a) * (l + b) + a * l) ^ 2 / l ^ 3
                    If a < 0.5858 * l Then
                        ym = cYMax
                    ElseIf a = 0.5858 * l Then
                        ym = dYMax
                    Else
                        ym = eYMax
                    End If
                Case 14
                    ym = 1 / 24.0 * P * l ^ 3 / MOE / I
                Case 15
                    ym = 1 / 12.0 * P * l ^ 3 / MOE / I
                Case 16
                    ym = 1 / 384.0 * P * l ^ 3 / MOE / I
                Case 17
                    ym = 1 / 192.0 * P * l ^ 3 / MOE / I
                Case 18
                    cYMax = 2 / 3.0 * P * a ^ 2 * b ^ 3 / MOE / I / (l + 2 * b) ^ 2
                    dYMax = 2 / 3.0 * P * b ^ 2 * a ^ 3 / MOE / I / (l + 2 * a) ^ 2
                    If a < b Then
                        ym = cYMax
                    Else
                        ym = dYMax
                    End If
            End Select
            tbYMax.Text = CNF(ym)
        End With
    End Sub

    ''' <summary>
    ''' Uses the setZmin expressions with Z in place of sa, but keeps signs: cases 0–3 and 5 carry a
    ''' leading minus. tbSMax is not blanked first, and nothing checks Z, so Z must be non-zero.
    ''' </summary>
    Private Sub calcSMax()
        Dim cSMax, dSMax As Double
        With lbConfigs
            Select Case .SelectedIndex
                Case 0
                    sm = -P * l / 8 / Z
                Case 1
                    sm = -P * l / 4 / Z
                Case 2
                    sm = -P * a * b / l / Z
                Case 3
                    sm = -P * a / Z
                Case 4
                    cSMax = P * c ^ 2 / 2 / (l + 2 * c) / Z
                    dSMax = P / 2 / (l + 2 * c) * (c ^ 2 - l ^ 2 / 4) / Z
                    ' As in setZmin, dSMax is negative whenever c < l/2, so it wins on magnitude.
                    If cSMax > Abs(dSMax) Then
                        sm = cSMax
                    Else
                        sm = dSMax
                    End If
                Case 5
                    sm = -P * a * b / l / Z
                Case 6
                    sm = P * c / Z
                Case 7
                    sm = P * c / Z
                Case 8
                    sm = P * l / 2 / Z
                Case 9
                    sm = P * l / Z
                Case 10
                    sm = P * l / Z
                Case 11
                    sm = P * l / 8 / Z
                Case 12
                    sm = 0.1875 * P * l / Z
                Case 13
                    cSMax = P * a * b / l ^ 2 * (l + b) / 2 / Z
                    dSMax = -P * a ^ 2 * b / l ^ 3 * (3 * l - a) / 2 / Z
                    If a < 0.5858 * l Then
                        sm = cSMax
                    ElseIf a = 0.5858 * l Then
                        ' The middle branch computes the same quantity as eZ in setZmin, written
                        ' inline instead of through a variable.
                        sm = 1 / 5.83 * P * l / Z
                    Else
                        sm = dSMax
                    End If
                Case 14
                    sm = P * l / 3 / Z
                Case 15
                    sm = P * l / 2 / Z
                Case 16
                    sm = P * l / 12 / Z
                Case 17
                    sm = P * l / 8 / Z
                Case 18
                    cSMax = P * a * b ^ 2 / l ^ 2 / Z
                    dSMax = P * a ^ 2 * b / l ^ 2 / Z
                    If a < b Then
                        sm = cSMax
                    Else
                        sm = dSMax
                    End If
            End Select
            tbSMax.Text = CNF(sm)
        End With
    End Sub


    ''' <summary>
    ''' The text in tbX only decides whether to run. The value used is the field x, so x must
    ''' already hold the number. Case 1 at x = l/2 gives (1/48)·P·(l/2)·(3l² − l²)/MOE/I =
    ''' P·l³/48/MOE/I, which equals ym for case 1.
    ''' </summary>
    Private Sub calcYX()
        tbYX.Text = System.String.Empty
        If Len(tbX.Text) = 0 Then Exit Sub
        With lbConfigs
            Select Case .SelectedIndex
                Case 0
                    ' At x = l/2 this becomes (1/24)·P·(l/4)·(l² + l²/4)/MOE/I = 5/384·P·l³/MOE/I,
                    ' matching case 0 of calcYMax.
                    yx = 1 / 24.0 * P * x * (l - x) / MOE / I / l * (l ^ 2 + x * (l - x))
                Case 1
                    yx = 1 / 48.0 * P * x / MOE / I * (3 * l ^ 2 - 4 * x ^ 2)
                Case 2
                    yx = 1 / 6.0 * P * b * x / MOE / I / l * (l ^ 2 - x ^ 2 - b ^ 2)
                Case 3
                    yx = 1 / 6.0 * P * x / MOE / I * (3 * a * (l - a) - x ^ 2)
                Case 4
                    yx = 1 / 24.0 * P * x * (l - x) / MOE / I / (l + 2 * c) * (x * (l - x) + l ^ 2 - 6 * c ^ 2)
                Case 5
                    yx = 1 / 6.0 * P * b * x / MOE / I / l * (l ^ 2 - x ^ 2 - b ^ 2)
                Case 6
                    yx = -1 / 6.0 * P * c * x / MOE / I / l * (l - x) * (2 * l - x)
                Case 7
                    yx = -0.5 * P * c * x / MOE / I * (l - x)
                Case 8
                    yx = 1 / 24.0 * P * x ^ 2 / MOE / I / l * (2 * l ^ 2 + (2 * l - x) ^ 2)
                Case 9
                    yx = 1 / 6.0 * P * x ^ 2 / MOE / I * (3 * l - x)
                Case 10
                    yx = 1 / 6.0 * P * x ^ 2 / MOE / I * (3 * l - x)
                Case 11
                    yx = 1 / 48.0 * P * x ^ 2 * (l - x) / MOE / I / l * (3 * l - 2 * x)
                Case 12
                    yx = 1 / 96.0 * P * x ^ 2 / MOE / I * (9 * l - 11 * x)
                Case 13
                    ' Uses the same a·l·(l + b) and (l + a)(l + b) + a·l groupings as case 13 of
                    ' calcYMax.
                    yx = 1 / 12.0 * P * x ^ 2 * b / MOE / I / l ^ 3 * (3 * (a * l * (l + b)) - ((l + a) * (l + b) + a * l) * x)
                Case 14
                    yx = 1 / 24.0 * P * x ^ 2 / MOE / I / l * (2 * l - x) ^ 2
                Case 15
                    yx = 1 / 12.0 * P * x ^ 2 / MOE / I * (3 * l - 2 * x)
                Case 16
                    yx = 1 / 24.0 * P * x ^ 2 / MOE / I / l * (l - x) ^ 2
                Case 17
                    yx = 1 / 48.0 * P * x ^ 2 / MOE / I * (3 * l - 4 * x)
                Case 18
                    yx = 1 / 6.0 * P * x ^ 2 * b ^ 2 / MOE / I / l ^ 3 * (2 * a * (l - x) + l * (a - x))
            End Select
            tbYX.Text = CNF(yx)
        End With
    End Sub

    ''' <summary>
    ''' Uses the same tbX gate as calcYX. Several cases reproduce sm at a particular x. For example,
    ''' case 0 at x = l/2 gives −P/2/Z/l·(l/2)·(l/2) = −P·l/8/Z.
    ''' </summary>
    Private Sub calcSX()
        tbSX.Text = System.String.Empty
        If Len(tbX.Text) = 0 Then Exit Sub
        With lbConfigs
            Select Case .SelectedIndex
                Case 0
                    sx = -P / 2 / Z / l * x * (l - x)
                Case 1
                    sx = -P * x / 2 / Z
                Case 2
                    sx = -P * b * x / Z / l
                Case 3
                    sx = -P * x / Z
                Case 4
                    sx = P / 2 / Z / (l + 2 * c) * (c ^ 2 - x * (l - x))
                Case 5
                    sx = -P * b * x / Z / l
                Case 6
                    sx = P * c / Z / l * (l - x)
                Case 7
                    sx = P * c / Z
                Case 8
                    sx = 1 / 2.0 * P / Z / l * (l - x) ^ 2
                Case 9
                    sx = P / Z * (l - x)
                Case 10
                    sx = P / Z * (l - x)
                Case 11
                    ' At x = 0 this gives P·l/8/Z, equal to sm for case 11. It changes sign at x =
                    ' l/4.
                    sx = 1 / 2.0 * P * (l - x) / Z / l * (l / 4.0 - x)
                Case 12
                    ' VB's / is floating-point division, so 1/16 is 0.0625 rather than 0. At x = 0
                    ' this gives 3/16 = 0.1875·P·l/Z, equal to sm for case 12. It reaches zero at
                    ' x = 3l/11.
                    sx = 1 / 16 * P / Z * (3 * l - 11 * x)
                Case 13
                    sx = 1 / 2.0 * P * b / Z / l ^ 3 * (a * l * (l + b) - ((l + a) * (l + b) + a * l) * x)
                Case 14
                    sx = P * l / Z * (1 / 3.0 - x / l + 1 / 2.0 * (x / l) ^ 2)
                Case 15
                    sx = P / Z * (1 / 2.0 * l - x)
                Case 16
                    sx = 1 / 2.0 * P * l / Z * (1 / 6.0 - x / l + (x / l) ^ 2)
                Case 17
                    ' At x = 0 this gives P·l/8/Z, the case 17 sm, falling to zero at x = l/4.
                    sx = 1 / 2.0 * P / Z * (1 / 4.0 * l - x)
                Case 18
                    sx = P * b ^ 2 / Z / l ^ 3 * (a * l - x * (l + 2 * a))
            End Select
            tbSX.Text = CNF(sx)
        End With
    End Sub

    ''' <summary>
    ''' Only cases 4–7 assign yu. For any other index, yu keeps whatever it last held, and that
    ''' value is still written to tbYU.
    ''' </summary>
    Private Sub calcYU()
        tbYU.Text = System.String.Empty
        If Len(tbU.Text) = 0 Then Exit Sub
        With lbConfigs
            Select Case .SelectedIndex
                Case 4
                    yu = 1 / 24.0 * P * u / MOE / I / (l + 2 * c) * (6 * c ^ 2 * (l + u) - u ^ 2 * (4 * c - u) - l ^ 3)
                Case 5
                    yu = -1 / 6.0 * P * a * b * u / MOE / I / l * (l + b)
                Case 6
                    yu = 1 / 6.0 * P * u / MOE / I * (3 * c * u - u ^ 2 + 2 * c * l)
                Case 7
                    yu = 1 / 6.0 * P * u / MOE / I * (3 * c * (l + u) - u ^ 2)
            End Select
            ' This runs for every index, including those the Select left untouched.
            tbYU.Text = CNF(yu)
        End With
    End Sub

    ''' <summary>
    ''' Uses the same gating and per-index coverage as calcYU. Indexes other than 4–7 rewrite the
    ''' previous su.
    ''' </summary>
    Private Sub calcSU()
        tbSU.Text = System.String.Empty
        If Len(tbU.Text) = 0 Then Exit Sub
        With lbConfigs
            Select Case .SelectedIndex
                Case 4
                    ' At u = 0 this equals cSMax of case 4 in calcSMax (P·c²/2/(l + 2c)/Z). It
                    ' falls to zero at u = c.
                    su = P / 2 / Z / (l + 2 * c) * (c - u) ^ 2
                Case 5
                    ' Case 5 is given an explicit zero rather than an expression.
                    su = 0
                Case 6
                    su = P / Z * (c - u)
                Case 7
                    su = P / Z * (c - u)
            End Select
            tbSU.Text = CNF(su)
        End With
    End Sub

    ''' <summary>
    ''' Assigns yv only for cases 2, 3, 5, 10, 12, 13 and 18. Any other index rewrites the previous
    ''' yv to tbYV.
    ''' </summary>
    Private Sub calcYV()
        tbYV.Text = System.String.Empty
        If Len(tbV.Text) = 0 Then Exit Sub
        With lbConfigs
            Select Case .SelectedIndex
                Case 2
                    ' This is case 2 of calcYX with a and b exchanged and v in place of x.
                    yv = 1 / 6.0 * P * a * v / MOE / I / l * (l ^ 2 - v ^ 2 - a ^ 2)
                Case 3
                    yv = 1 / 6.0 * P * a / MOE / I * (3 * v * (l - v) - a ^ 2)
                Case 5
                    yv = 1 / 6.0 * P * a * v / MOE / I / l * (l ^ 2 - v ^ 2 - a ^ 2)
                Case 10
                    yv = 1 / 6.0 * P * l ^ 2 / MOE / I * (3 * v - l)
                Case 12
                    yv = 1 / 96.0 * P * v / MOE / I * (3 * l ^ 2 - 5 * v ^ 2)
                Case 13
                    yv = 1 / 12.0 * P * a ^ 2 * v / MOE / I / l ^ 3 * (3 * l ^ 2 * b - v ^ 2 * (3 * l - a))
                Case 18
                    yv = 1 / 6.0 * P * v ^ 2 * a ^ 2 / MOE / I / l ^ 3 * (2 * b * (l - v) + l * (b - v))
            End Select
            tbYV.Text = CNF(yv)
        End With
    End Sub

    ''' <summary>
    ''' Assigns sv only for cases 2, 3, 5, 10, 12, 13 and 18, with the same gate on tbV. In case 2,
    ''' v = b gives −P·a·b/l/Z, the same as sm for case 2.
    ''' </summary>
    Private Sub calcSV()
        tbSV.Text = System.String.Empty
        If Len(tbV.Text) = 0 Then Exit Sub
        With lbConfigs
            Select Case .SelectedIndex
                Case 2
                    sv = -P * a * v / Z / l
                Case 3
                    sv = -P * a / Z
                Case 5
                    sv = -P * a * v / Z / l
                Case 10
                    sv = 0
                Case 12
                    ' −5/16 is evaluated in floating point as −0.3125, so the expression grows
                    ' linearly in v.
                    sv = -5 / 16 * P * v / Z
                Case 13
                    sv = -1 / 2.0 * P * a ^ 2 * v / Z / l ^ 3 * (3 * l - a)
                Case 18
                    ' At v = 0 this gives P·a²·b/l²/Z, equal to dSMax of case 18 in calcSMax.
                    sv = P * a ^ 2 / Z / l ^ 3 * (b * l - v * (l + 2 * b))
            End Select
            tbSV.Text = CNF(sv)
        End With
    End Sub

    ''' <summary>
    ''' Only cases 5 and 6 assign yw, so for other indexes the previous yw is rewritten to tbYW.
    ''' </summary>
    Private Sub calcYW()
        tbYW.Text = System.String.Empty
        If Len(tbW.Text) = 0 Then Exit Sub
        With lbConfigs
            Select Case .SelectedIndex
                Case 5
                    yw = -1 / 6.0 * P * a * b * w / MOE / I / l * (l + a)
                Case 6
                    yw = 1 / 6.0 * P * c * l * w / MOE / I
            End Select
            tbYW.Text = CNF(yw)
        End With
    End Sub

    ''' <summary>
    ''' Both handled cases set sw to zero, but the routine still needs text in tbW before it writes
    ''' anything.
    ''' </summary>
    Private Sub calcSW()
        tbSW.Text = System.String.Empty
        If Len(tbW.Text) = 0 Then Exit Sub
        With lbConfigs
            Select Case .SelectedIndex
                Case 5
                    sw = 0
                Case 6
                    sw = 0
            End Select
            tbSW.Text = CNF(sw)
        End With
    End Sub

#End Region

End Class
