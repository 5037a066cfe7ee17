Imports System.IO
Imports JalneRio

Public Class CalcTests
    ''' <summary>
    ''' This matches the 2.9e07 modulus shown for inch units. It is the E in every expected
    ''' deflection formula below.
    ''' </summary>
    Const MOE = 29000000.0

    <Fact>
    Public Sub LoadAtAnyPointDerivesBAndShowsResultsOnlyWhenValid()
        WriteConfig()
        Using f = Open()
            EnterExact(f, 2, "1000", "48", "10", "5")
            f.tbA.Text = "36"
            ' b is derived as L - a = 48 - 36 = 12.
            Assert.Equal("12", f.tbB.Text)
            ' The expected stress is -1000 * 36 * 12 / 48 / 5 = -1800.
            AssertNear(-1000.0 * 36 * 12 / 48 / 5, f.tbSMax.Text)
            AssertNear(1000.0 * 12 * (36 * Math.Sqrt(1 / 3.0 + 2 * 12 / 3.0 / 36)) ^ 3 / 3 / MOE / 10 / 48, f.tbYMax.Text)
            f.tbA.Text = "48"
            ' When a equals L there is no b, so b and both results go blank.
            Assert.Equal({"", "", ""}, {f.tbB.Text, f.tbSMax.Text, f.tbYMax.Text})
            f.tbA.Text = "36"
            f.tbL.Text = "30"
            ' Shortening L to 30, below a = 36, clears a as well as b and the stress.
            Assert.Equal({"", "", ""}, {f.tbA.Text, f.tbB.Text, f.tbSMax.Text})
            f.tbL.Text = "48.1"
            f.tbA.Text = "36"
            ' b becomes 48.1 - 36 = 12.1, so the stress is about -1811.2.
            AssertNear(-1000.0 * 36 * 12.1 / 48.1 / 5, f.tbSMax.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachCaseShowsResultsOnlyWithItsOwnInputsValid()
        ' Case, the box that completes its inputs, a value that breaks its rule, one that keeps it.
        Dim rules = {(3, "a", "60", "40", -1000.0 * 40 / 5), (4, "c", "0", "20", 1000.0 / 2 / 140 * (400 - 2500) / 5),
                     (10, "b", "0", "20", 1000.0 * 100 / 5), (6, "c", "0", "20", 1000.0 * 20 / 5)}
        WriteConfig()
        Using f = Open()
            For Each rule In rules
                ' Each case is entered afresh with L = 100, I = 10 and Z = 5, so the earlier
                ' case's boxes do not carry over.
                EnterExact(f, rule.Item1, "1000", "100", "10", "5")
                ' Case 6 needs both c and d. Here d is fixed at 10, and c is the box under test.
                If rule.Item1 = 6 Then f.tbD.Text = "10"
                ' The box is found by its name, so "c" picks tbC.
                Dim box = {f.tbA, f.tbB, f.tbC}.Single(Function(t) t.Name = "tb" & rule.Item2.ToUpper())
                box.Text = rule.Item3
                Assert.Equal("", f.tbSMax.Text)
                box.Text = rule.Item4
                ' For case 3 with a = 40, this is -1000 * 40 / 5 = -8000.
                AssertNear(rule.Item5, f.tbSMax.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PointsOutsideTheirCaseRangeStayBlank()
        ' Case, a length it needs, the point box and its result box, a point inside, one outside.
        Dim ranges = {(1, "", "X", "50", "60"), (3, "a", "V", "50", "80"), (10, "b", "V", "110", "130")}
        WriteConfig()
        Using f = Open()
            For Each range In ranges
                EnterExact(f, range.Item1, "1000", "100", "10", "5")
                ' Before a point can be tested, case 3 needs a and case 10 needs b. Case 1 needs
                ' neither.
                If range.Item2 = "a" Then f.tbA.Text = "30"
                If range.Item2 = "b" Then f.tbB.Text = "20"
                Dim point = If(range.Item3 = "X", f.tbX, f.tbV)
                Dim deflection = If(range.Item3 = "X", f.tbYX, f.tbYV)
                ' A point inside the range gives a deflection. The outside one, for example v =
                ' 130 in case 10, leaves the box blank.
                point.Text = range.Item4
                Assert.NotEqual("", deflection.Text)
                point.Text = range.Item5
                Assert.Equal("", deflection.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub FindAShapeListsShapesAboveBothMinimumsDeepestFirst()
        WriteConfig()
        Using f = Open()
            ' The fifth argument is the allowable stress, so the minimum Z below is 1000 * 100 / 8
            ' / 20000 = 0.625.
            EnterLoad(f, 0, "1000", "100", "20000")
            f.cbAllowDeflection.Checked = True
            ' Checking the deflection limit before giving its value leaves the Find view empty.
            Assert.Equal(0, f.dvFind.Count)
            f.tbAllowDeflection.Text = "0.1"
            AssertNear(1000.0 * 100 / 8 / 20000, f.tbZMin.Text)
            AssertNear(5 / 384.0 * 1000 * 100 ^ 3 / MOE / 0.1, f.tbIMin.Text)
            Dim rows = f.dvFind.Cast(Of DataRowView)().ToList()
            ' Names are compared in ordinal order so that the check does not depend on the grid's
            ' sort.
            Assert.Equal({"HSS20X12X1/2", "HSS20X12X5/8", "L8X8X1", "L8X8X1-1/8", "S24X106", "S24X121", "W44X290", "W44X335", "W4X13", "W5X16", "WT22X145", "WT22X167.5"},
                         rows.Select(Function(r) CStr(r("Description"))).OrderBy(Function(s) s, StringComparer.Ordinal))
            ' The rows themselves must come in order of decreasing depth.
            Assert.Equal(rows.Select(Function(r) CDbl(r("Depth"))).OrderByDescending(Function(d) d), rows.Select(Function(r) CDbl(r("Depth"))))
            f.DataGrid1.CurrentCell = New DataGridCell(2, 0)
            Assert.Equal(rows(2)("I").ToString(), f.tbIActual.Text)
            AssertNear(-1000.0 * 100 / 8 / CDbl(rows(2)("Z")), f.tbSMax.Text)
            f.cbAllowDeflection.Checked = False
            ' Without the deflection limit, the Find rows are exactly the Choose rows whose Z is
            ' at least 0.625.
            Assert.Equal(f.dvChoose.Cast(Of DataRowView)().Count(Function(r) r("Z") >= 0.625), f.dvFind.Count)
            f.cbAllowStress.Checked = False
            Assert.Equal(0, f.dvFind.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ChooseAShapeRowFillsIAndZ()
        WriteConfig()
        Using f = Open()
            EnterLoad(f, 0, "1000", "100")
            f.tcDetermineShape.SelectedIndex = 1
            ' The row index is looked up in the view so that the test does not depend on row
            ' order.
            Dim row = f.dvChoose.Cast(Of DataRowView)().ToList().FindIndex(Function(r) r("Description") = "W5X16")
            f.DataGrid2.CurrentCell = New DataGridCell(row, 0)
            Assert.Equal({"21.4", "8.55"}, {f.tbIActual.Text, f.tbZActual.Text})
            ' -1000 * 100 / 8 / 8.55 is about -1462, and the deflection below is about 0.021.
            AssertNear(-1000.0 * 100 / 8 / 8.55, f.tbSMax.Text)
            AssertNear(5 / 384.0 * 1000 * 100 ^ 3 / MOE / 21.4, f.tbYMax.Text)
            ' A click on the I column's header sorts by I, as a number.
            f.dvChoose.Sort = "I"
            Dim sorted = f.dvChoose.Cast(Of DataRowView)().Select(Function(r) CDbl(r("I"))).ToList()
            Assert.Equal(sorted.OrderBy(Function(v) v), sorted)
        End Using
    End Sub

    <Fact>
    Public Sub CustomShapesShowTheirDimensionsAndGiveIAndZ()
        WriteConfig()
        Using f = Open()
            f.tcDetermineShape.SelectedIndex = 2
            Dim shown As New List(Of String)
            ' Each of the twelve shapes records its visible labels in order, so a hidden box shows
            ' up as a shorter entry.
            For shape = 0 To 11
                f.lbCustomShapes.SelectedIndex = shape
                shown.Add(String.Join(" ", {f.laDim1, f.laDim2, f.laDim3, f.laDim4}.Where(Function(l) l.Visible).Select(Function(l) l.Text)))
            Next
            Assert.Equal({"b d", "b d h k", "d", "D d", "a b t", "a b t", "b d s t", "b d s t", "b d s t", "b d s t", "b d s t", "b d h"}, shown)
            f.lbCustomShapes.SelectedIndex = 0
            f.tbDim1.Text = "2"
            f.tbDim2.Text = "6"
            ' b = 2 and d = 6 give I = 36 and Z = 12.
            Assert.Equal({"36", "12"}, {f.tbIActual.Text, f.tbZActual.Text})
            f.lbCustomShapes.SelectedIndex = 3
            f.tbDim1.Text = "4"
            f.tbDim2.Text = "4"
            ' D = d = 4 fails the D > d rule, so both results stay blank.
            Assert.Equal({"", ""}, {f.tbIActual.Text, f.tbZActual.Text})
        End Using
    End Sub

    <Fact>
    Public Sub PointsInsideTheirRangesGiveStressAndDeflection()
        WriteConfig()
        Using f = Open()
            ' Case 5 takes a, c, d and the four points, and b follows as 48 - 36 = 12.
            EnterExact(f, 5, "1000", "48", "10", "5")
            f.tbA.Text = "36"
            f.tbC.Text = "6"
            f.tbD.Text = "6"
            Dim p = 1000.0, l = 48.0, a = 36.0, b = 12.0, i = 10.0, z = 5.0
            f.tbX.Text = "18"
            f.tbU.Text = "3"
            f.tbV.Text = "6"
            f.tbW.Text = "3"
            ' The expected stress is -1000 * 12 * 18 / 5 / 48 = -900.
            AssertNear(-p * b * 18 / z / l, f.tbSX.Text)
            AssertNear(p * b * 18 / 6 / MOE / i / l * (l ^ 2 - 18 ^ 2 - b ^ 2), f.tbYX.Text)
            AssertNear(-p * a * b * 3 / 6 / MOE / i / l * (l + b), f.tbYU.Text)
            AssertNear(-p * a * 6 / z / l, f.tbSV.Text)
            AssertNear(p * a * 6 / 6 / MOE / i / l * (l ^ 2 - 6 ^ 2 - a ^ 2), f.tbYV.Text)
            AssertNear(-p * a * b * 3 / 6 / MOE / i / l * (l + a), f.tbYW.Text)
            ' The u and w stresses come out as 0 rather than blank.
            Assert.Equal({"0", "0"}, {f.tbSU.Text, f.tbSW.Text})
            f.tbW.Text = "7"
            ' w = 7 lies outside its range, so both w results go blank. x = 40 does the same
            ' below.
            Assert.Equal({"", ""}, {f.tbSW.Text, f.tbYW.Text})
            f.tbW.Text = ""
            f.tbX.Text = "40"
            Assert.Equal({"", ""}, {f.tbSX.Text, f.tbYX.Text})
        End Using
    End Sub

    <Fact>
    Public Sub UnitsSwitchToMetricAndBack()
        WriteConfig()
        Using f = Open()
            Dim labels = Function() {f.laUnitsL.Text, f.laUnitsP.Text, f.laUOMStress.Text, f.laUOMIActual.Text, f.laUOMZActual.Text, f.laYoung.Text.Trim(), CStr(f.dvChoose(0)("Description"))}
            ' The lambda reads the labels fresh on each call, so one call checks metric and the
            ' next checks inch.
            f.menuItemMetric.PerformClick()
            Assert.Equal({"mm", "N", "N/mm^2", "mm^4", "mm^3", "2e05", "W1100X499"}, labels())
            Assert.Equal(12900000000.0, f.dvChoose(0)("I"))
            f.menuItemInch.PerformClick()
            Assert.Equal({"in.", "lbs.", "PSI", "in^4", "in^3", "2.9e07", "W44X335"}, labels())
        End Using
    End Sub

    <Fact>
    Public Sub YYAxisShowsYYValues()
        WriteConfig()
        Using f = Open()
            f.menuItemYY.PerformClick()
            Assert.Equal("Y-Y Axis", f.laAxis.Text)
            Dim row = f.dvChoose.Cast(Of DataRowView)().Single(Function(r) r("Description") = "W44X335")
            ' Under the Y-Y axis, the Choose row for W44X335 holds the YY values 1200 and 151.
            Assert.Equal({1200.0, 151.0}, {row("I"), row("Z")})
        End Using
    End Sub

    <Fact>
    Public Sub ExitSavesSettingsAndStartReadsThemBack()
        WriteConfig()
        Using f = Open()
            f.menuItemMetric.PerformClick()
            f.menuItemYY.PerformClick()
            f.menuItemShapeW.PerformClick()
            f.matCopper.PerformClick()
            ' Exit writes the chosen options to the settings, which are read back below with
            ' Setting.
            f.menuItemExit.PerformClick()
        End Using
        Assert.Equal({"Y-Y Axis", "METRIC", "W", "Copper", "1.1e05"},
                     {"Orientation", "Units", "Shape Filter", "Material", "MOE"}.Select(Function(k) Setting(k).Trim()))
        Using f = Open()
            f.tcDetermineShape.SelectedIndex = 1
            Assert.True(f.menuItemMetric.Checked AndAlso f.menuItemYY.Checked AndAlso f.menuItemShapeW.Checked AndAlso f.matCopper.Checked)
            Assert.Equal({"Y-Y Axis", "METRIC", "W", "Copper", "1.1e05", "mm"},
                         {f.laAxis.Text, f.laUOM.Text, f.laShapeFilter.Text, f.laMaterial.Text, f.laYoung.Text.Trim(), f.laUnitsL.Text})
            ' After the restart, only W shapes remain in the metric, Y-Y view.
            Assert.Equal({"W1100X499", "W1100X433", "W130X23.8", "W100X19.3"}, f.dvChoose.Cast(Of DataRowView)().Select(Function(r) CStr(r("Description"))))
            Assert.Equal(500000000.0, f.dvChoose(0)("I"))
        End Using
    End Sub

    <Fact>
    Public Sub OverhangingEndsDeflectMostAtTheUnloadedTip()
        WriteConfig()
        Using f = Open()
            EnterExact(f, 6, "1000", "100", "10", "10")
            f.tbC.Text = "20"
            f.tbD.Text = "80"
            ' With P = 1000, c = 20, L = 100, d = 80 and I = 10, the tip deflection is about
            ' 0.0920.
            Dim tip = 1000.0 * 20 * 100 * 80 / 6 / MOE / 10
            AssertNear(tip, f.tbYMax.Text)
            f.tcDetermineShape.SelectedIndex = 0
            f.cbAllowDeflection.Checked = True
            f.tbAllowDeflection.Text = "0.05"
            AssertNear(tip * 10 / 0.05, f.tbIMin.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SampleShapesHoldTheirSectionValues()
        WriteConfig()
        Using f = Open()
            Dim shape = Function(name As String) f.dvChoose.Cast(Of DataRowView)().Single(Function(r) r("Description") = name)
            ' 1880 / 10 = 188.
            Assert.Equal(1880.0 / 10, shape("HSS20X12X5/8")("Z"))
            f.menuItemMetric.PerformClick()
            Assert.Equal(622.0, shape("S610X158")("Depth"))
        End Using
    End Sub

    <Fact>
    Public Sub AnglesThickerThanALegGiveNoSection()
        WriteConfig()
        Using f = Open()
            f.tcDetermineShape.SelectedIndex = 2
            For Each angle In {4, 5}
                f.lbCustomShapes.SelectedIndex = angle
                ' a = 1 is not longer than t = 2, so no section is given. a = 4 passes.
                f.tbDim1.Text = "1"
                f.tbDim2.Text = "6"
                f.tbDim3.Text = "2"
                Assert.Equal({"", ""}, {f.tbIActual.Text, f.tbZActual.Text})
                f.tbDim1.Text = "4"
                Assert.NotEqual("", f.tbIActual.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MetricModulusIsInNewtonsPerSquareMillimetre()
        ' The test starts in metric with a 200000 modulus, and the unit label stays N/mm^2 after a
        ' material change too.
        WriteConfig(units:="METRIC", moe:="200000")
        Using f = Open()
            Assert.Equal("N/mm^2", f.laUOMYoung.Text)
            f.matCopper.PerformClick()
            Assert.Equal("N/mm^2", f.laUOMYoung.Text)
        End Using
    End Sub

    Private Shared Function Record(type As String, name As String, ix As String, metric As String) As String
        ' Every one of the 89 fields defaults to "0", and only the listed ones are set.
        Dim fields(88) As String
        For n = 0 To 88
            fields(n) = "0"
        Next
        fields(0) = type
        fields(2) = name
        fields(4) = "10"
        fields(6) = "8"
        fields(9) = "4"
        fields(32) = ix
        fields(34) = "5"
        fields(36) = "2"
        fields(38) = "1"
        fields(53) = metric
        fields(54) = "0.1"
        fields(56) = "200"
        fields(59) = "100"
        fields(82) = "3"
        fields(84) = "80"
        fields(86) = "1"
        fields(88) = "20"
        ' A tab also follows the last field.
        Return String.Join(vbTab, fields) & vbTab
    End Function

    <Fact>
    Public Sub RegisteredCopyReadsTheShapesDatabase()
        WriteConfig(evaluation:="FALSE")
        File.WriteAllLines(Path.Combine(ExeDir, "Database_v3.txt"), {Record("W", "W8X10", "30.8", "W200X15"), Record("C", "C6X8.2", "13.1", "C150X12.2")})
        Try
            Using f = Open()
                Assert.False(f.laEvaluationCopy.Visible)
                Assert.Equal({"W8X10", "C6X8.2"}, f.dvChoose.Cast(Of DataRowView)().Select(Function(r) CStr(r("Description"))))
                Assert.Equal(13.1, f.dvChoose(1)("I"))
                f.menuItemMetric.PerformClick()
                Assert.Equal("C150X12.2", f.dvChoose(1)("Description"))
            End Using
        Finally
            ' The database file is removed even when an assertion fails.
            File.Delete(Path.Combine(ExeDir, "Database_v3.txt"))
        End Try
    End Sub

    <Fact>
    Public Sub MissingOrShortDatabaseIsReported()
        WriteConfig(evaluation:="FALSE")
        Dim said As New List(Of String)
        ' The first pass writes no file, and the second writes a file with only two fields.
        For Each content In {Nothing, "W" & vbTab & "W8X10" & vbTab}
            If content IsNot Nothing Then File.WriteAllText(Path.Combine(ExeDir, "Database_v3.txt"), content)
            ' The program ends itself with Application.Exit after the message, so each start gets
            ' a thread of its own.
            Dim start As New Threading.Thread(
                Sub()
                    Answering(Sub()
                                  Try
                                      Open().Dispose()
                                  Catch ex As NullReferenceException
                                      ' Application.Exit has taken the window down.
                                  End Try
                              End Sub, Ok(said))
                End Sub)
            start.Start()
            ' Join waits for each start to finish before the file is deleted.
            start.Join()
            File.Delete(Path.Combine(ExeDir, "Database_v3.txt"))
        Next
        ' There are two messages in all, one from each start.
        Assert.Equal(2, said.Count)
        Assert.All(said, Sub(s) Assert.Contains("is missing or corrupted", s))
    End Sub
End Class
