Imports JalneRio

Public Class GridTests
    <Fact>
    Public Sub KeysGoWhereTheUserPutTheFocus()
        WriteConfig()
        Using f = Open()
            ' Each key is posted to whatever control has the focus at start. The form must still
            ' be showing afterwards.
            For Each key In {Keys.Tab, Keys.D5, Keys.Escape}
                Press(f, key)
            Next
            Assert.True(f.Visible)
            ' The Find grid is empty at start: it takes no focus, as a key there ends the program.
            f.DataGrid1.Focus()
            ' Tab on the empty grid must move the focus out of it.
            Press(f, Keys.Tab)
            Assert.True(f.Visible)
            Assert.False(f.DataGrid1.ContainsFocus)
            EnterLoad(f, 0, "1000", "120")
            f.cbAllowStress.Checked = True
            f.tbAllowStress.Focus()
            f.tbAllowStress.Text = "20000"
            ' Case 0 with P 1000 and L 120 plus a stress of 20000 must fill the Find grid.
            Assert.NotEqual(0, f.dvFind.Count)
            Assert.Same(f.tbAllowStress, f.ActiveControl)
            ' With rows in the grid, the digit must still go to the text box and leave the focus
            ' there.
            Press(f, Keys.D0)
            Assert.True(f.Visible)
            Assert.Same(f.tbAllowStress, f.ActiveControl)
            ' Z min is P·L/8/stress: 1000·120/8/20000 = 0.75.
            AssertNear(0.75, f.tbZMin.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UnitShortcutWhileAChosenRowHasTheFocus()
        WriteConfig()
        Using f = Open()
            f.tcDetermineShape.SelectedIndex = 1
            ' Row 2, column 1 of the Choose grid.
            f.DataGrid2.CurrentCell = New DataGridCell(2, 1)
            Assert.True(f.DataGrid2.ContainsFocus)
            ' Ctrl+M is sent through ProcessCmdKey, the way the form gets a menu shortcut.
            PressShortcut(f, Keys.Control Or Keys.M)
            Assert.True(f.Visible)
            Assert.Equal("METRIC", f.laUOM.Text)
            ' The cell keeps its text once the units change.
            Assert.Equal("W130X23.8", f.DataGrid2(2, 1))
        End Using
    End Sub

    <Fact>
    Public Sub ChooseGridShowsDescriptionsWhole()
        WriteConfig()
        Using f = Open()
            f.tcDetermineShape.SelectedIndex = 1
            Dim text = CStr(f.DataGrid2(0, 1))
            Assert.Equal("W44X335", text)
            ' The cell must be at least as wide as the drawn text, with an upper bound of 1000
            ' pixels.
            Assert.InRange(f.DataGrid2.GetCellBounds(0, 1).Width, TextRenderer.MeasureText(text, f.DataGrid2.Font).Width, 1000)
        End Using
    End Sub
End Class
