Imports System.IO
Imports JalneRio

Public Class MenuTests
    <Fact>
    Public Sub MaterialSetsModulusAndRecomputesDeflection()
        WriteConfig()
        Using f = Open()
            ' Case 0 with P 1000, L 100, I 10 and Z 5.
            EnterExact(f, 0, "1000", "100", "10", "5")
            Dim steel = f.tbYMax.Text
            f.matAluminumWrought.PerformClick()
            Assert.Equal("1.06e07", f.laYoung.Text.Trim())
            Assert.True(f.matAluminumWrought.Checked)
            ' The deflection is 5/384·P·L³/E/I. With wrought aluminium,
            ' 5/384·1000·100³/10600000/10 ≈ 0.1228.
            AssertNear(5 / 384.0 * 1000 * 100 ^ 3 / 10600000.0 / 10, f.tbYMax.Text)
            Assert.NotEqual(steel, f.tbYMax.Text)
            ' After the switch to metric, choosing the same material again shows its modulus as
            ' 73000.
            f.menuItemMetric.PerformClick()
            f.matAluminumWrought.PerformClick()
            Assert.Equal("73000", f.laYoung.Text.Trim())
        End Using
    End Sub

    <Fact>
    Public Sub SavedMaterialKeepsItsCheckMarkAfterRestart()
        ' Each material runs the same save-and-restart check in turn.
        Dim items As Func(Of frmMain, MenuItem)() = {Function(g) g.matAluminum, Function(g) g.matAluminumWrought,
                                                     Function(g) g.matBerylliumCopper, Function(g) g.matRedwood}
        For Each item In items
            ' A fresh config for each material, so that only the choice made in this pass is
            ' carried over.
            WriteConfig()
            Dim modulus As String
            Using f = Open()
                item(f).PerformClick()
                modulus = f.laYoung.Text
                ' Exit is clicked before disposal. The second form then starts from whatever the
                ' first one left in the config.
                f.menuItemExit.PerformClick()
            End Using
            Using f = Open()
                ' The item's text labels the failure.
                Assert.True(item(f).Checked, item(f).Text)
                Assert.Equal(modulus, f.laYoung.Text)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub UserDefinedModulusRefusesNonNumericAndZero()
        WriteConfig()
        Using f = Open()
            EnterExact(f, 0, "1000", "100", "10", "5")
            Dim said As New List(Of String)
            Dim type = Function(text As String) As Action(Of Form)
                           Return Sub(d)
                                      Dim dlg = CType(d, usermaterial)
                                      dlg.tbUserMaterial.Text = text
                                      dlg.btnUserMaterialOK.PerformClick()
                                  End Sub
                       End Function
            ' Answers are used in order, one per new modal window: "abc" is typed, its message box
            ' is closed, then "0" and its box, then 20000000 is accepted. A dialog shown again
            ' counts as new.
            Answering(Sub() f.matUserDefined.PerformClick(), type("abc"), Ok(said), type("0"), Ok(said), type("20000000"))
            ' Said returns "caption: text", so everything up to and including ": " is cut off.
            Assert.Equal({"The Modulus must be numeric.", "The Modulus must be a positive number."}, said.Select(Function(s) s.Substring(s.IndexOf(": ") + 2)))
            Assert.Equal("2e07", f.laYoung.Text.Trim())
            Assert.Equal("User-defined", f.laMaterial.Text)
            ' 5/384·1000·100³/20000000/10 ≈ 0.0651.
            AssertNear(5 / 384.0 * 1000 * 100 ^ 3 / 20000000.0 / 10, f.tbYMax.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ShapeFilterNarrowsBothGrids()
        WriteConfig()
        Using f = Open()
            EnterLoad(f, 0, "1000", "100", "20000")
            Assert.NotEqual(0, f.dvFind.Count)
            f.menuItemShapeW.PerformClick()
            Assert.Equal("W", f.laShapeFilter.Text)
            ' Both the Find view and the Choose view must keep rows, and every row must be of type
            ' W.
            For Each view In {f.dvFind, f.dvChoose}
                Assert.NotEqual(0, view.Count)
                Assert.All(view.Cast(Of DataRowView)(), Sub(r) Assert.Equal("W", r("Type")))
            Next
            f.menuItemShapeAll.PerformClick()
            Assert.Equal("ALL", f.laShapeFilter.Text)
            ' Going back to All restores the 20 rows seen at start.
            Assert.Equal(20, f.dvChoose.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FindAShapeFollowsP()
        WriteConfig()
        Using f = Open()
            EnterLoad(f, 0, "1000", "100", "20000")
            Dim rows = f.dvFind.Count
            f.tbP.Text = "100000"
            ' 100000·100/8/20000 = 62.5.
            AssertNear(100000.0 * 100 / 8 / 20000, f.tbZMin.Text)
            ' A larger Z min must drop some rows but keep at least one.
            Assert.InRange(f.dvFind.Count, 1, rows - 1)
        End Using
    End Sub

    <Fact>
    Public Sub ExactIAndZGiveMaximumStressAndDeflection()
        WriteConfig()
        Using f = Open()
            EnterExact(f, 0, "1000", "100", "10", "5")
            ' The maximum stress is −P·L/8/Z = −1000·100/8/5 = −2500. The sign is negative.
            AssertNear(-1000.0 * 100 / 8 / 5, f.tbSMax.Text)
            ' 5/384·1000·100³/29000000/10 ≈ 0.0449, with the 29000000 from the default config.
            AssertNear(5 / 384.0 * 1000 * 100 ^ 3 / 29000000.0 / 10, f.tbYMax.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WrongRegistrationPasswordIsRefusedAndCancelKeepsEvaluation()
        WriteConfig()
        Using f = Open()
            Dim said As New List(Of String)
            Dim shown = 0
            ' After the refusal's message box, the Registration dialog must come back, so it is
            ' answered twice.
            Answering(Sub() f.menuItemRegistration.PerformClick(),
                      Sub(d)
                          shown += 1
                          CType(d, Registration).tbPassword.Text = "guess"
                          CType(d, Registration).btnRegister.PerformClick()
                      End Sub,
                      Ok(said),
                      Sub(d)
                          shown += 1
                          CType(d, Registration).btnCancelRegister.PerformClick()
                      End Sub)
            Assert.Equal(2, shown)
            Assert.Contains("not the correct password", Assert.Single(said))
            ' Cancel must leave the config in evaluation.
            Assert.Equal("TRUE", Setting("Evaluation"))
            Assert.True(f.laEvaluationCopy.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub HelpContentsAndAbout()
        Dim viewer = StandIn("viewer")
        ' The help viewer is pointed at a program that records its first argument.
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        WriteConfig()
        Using f = Open()
            ' No answers are given. A dialog that opens here would only be cancelled at the
            ' 30-second deadline.
            Answering(Sub() f.menuItemHelpContents.PerformClick())
            Dim helpFile = Assert.Single(Arguments(viewer, 1))
            Assert.Equal(Path.Combine(ExeDir, "JalneRio.chm"), helpFile)
            ' The file must begin with ITSF, the signature of a compiled help file.
            Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(helpFile), 0, 4))
            Dim about As Form = Nothing
            Answering(Sub() f.menuItemAbout.PerformClick(),
                      Sub(d)
                          about = d
                          CType(d, helpAboutJalneRio).btnAboutOK.PerformClick()
                      End Sub)
            Assert.IsType(Of helpAboutJalneRio)(about)
            ' OK must hide the About dialog.
            Assert.False(about.Visible)
            Assert.True(f.Visible)
        End Using
    End Sub
End Class
