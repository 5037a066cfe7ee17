Imports System.IO
Imports JalneRio

Public Class StartTests
    <Fact>
    Public Sub StartsAsEvaluationCopyWithTwentyShapesInInchXX()
        WriteConfig()
        Using f = Open()
            Dim grid = f.DataGrid2
            ' Only 20 shapes are bound in the evaluation copy.
            Assert.Equal(20, grid.BindingContext(grid.DataSource).Count)
            Assert.Equal("W44X335", grid(0, 1))
            ' Row 0, column 4 holds a number, not text.
            Assert.Equal(31100.0, grid(0, 4))
            Assert.True(f.laEvaluationCopy.Visible)
            Assert.Equal({"in.", "lbs.", "PSI", "in^4", "in^3"},
                         {f.laUnitsL.Text, f.laUnitsP.Text, f.laUOMStress.Text, f.laUOMIActual.Text, f.laUOMZActual.Text})
        End Using
    End Sub

    <Fact>
    Public Sub FirstStartShowsLicenceAndAcceptWritesYes()
        WriteConfig(eula:="NO")
        Dim f As frmMain = Nothing
        Dim shown As String = Nothing
        ' Open runs inside Answering because the licence dialog shows as a modal while the form is
        ' starting. f is set from inside the lambda.
        Answering(Sub() f = Open(),
                  Sub(d)
                      Dim dlg = CType(d, EULA)
                      shown = dlg.tbEULA.Text
                      dlg.btnAgree.PerformClick()
                  End Sub)
        Using f
            ' Every non-blank line of License.txt must appear in the dialog's text.
            For Each line In File.ReadAllLines(Path.Combine(ExeDir, "License.txt")).Where(Function(s) s <> "")
                Assert.Contains(line, shown)
            Next
            Assert.Equal("YES", Setting("EULA Agreement"))
            ' After acceptance, the form loads its 20 shapes.
            Assert.Equal(20, f.dvChoose.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PickingCasesShowsTheirInputsWithoutEndingTheProgram()
        WriteConfig()
        Using f = Open()
            ' Case 2 shows A, a read-only B and V, and hides C, D, U and W.
            f.lbConfigs.SelectedIndex = 2
            Assert.Equal({True, True, True, False, False, False, True, False},
                         {f.tbA.Visible, f.tbB.Visible, f.tbB.ReadOnly, f.tbC.Visible, f.tbD.Visible, f.tbU.Visible, f.tbV.Visible, f.tbW.Visible})
            f.lbConfigs.SelectedIndex = 5
            Assert.Equal({True, True, True, True, True, True, True, True},
                         {f.tbA.Visible, f.tbB.Visible, f.tbB.ReadOnly, f.tbC.Visible, f.tbD.Visible, f.tbU.Visible, f.tbV.Visible, f.tbW.Visible})
            ' Typing into C and then changing tabs must neither end the program nor undo the tab
            ' change.
            f.tbC.Text = "6"
            f.tcDetermineShape.SelectedIndex = 1
            Assert.Equal(1, f.tcDetermineShape.SelectedIndex)
        End Using
    End Sub
End Class
