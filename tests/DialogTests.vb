Imports System.IO
Imports System.Reflection
Imports JalneRio

Public Class DialogTests
    <Fact>
    Public Sub AboutAndModulusDialogsGiveTheMainWindowBack()
        WriteConfig()
        Using f = Open()
            ' The About dialog is closed with its OK button, and only then does the act return.
            Answering(Sub() f.menuItemAbout.PerformClick(), Sub(d) CType(d, helpAboutJalneRio).btnAboutOK.PerformClick())
            ' Focus returns True only when the control can take the focus, so this passes only if
            ' closing the dialog left the main form enabled again.
            Assert.True(f.tbP.Focus())
            For Each button In {"OK", "Cancel"}
                ' The lambda below uses this copy to pick the button for the current pass.
                Dim b = button
                ' The same modulus is typed on both passes. The OK pass sets it, and the Cancel
                ' pass must leave it as it was.
                Answering(Sub() f.matUserDefined.PerformClick(),
                          Sub(d)
                              Dim dlg = CType(d, usermaterial)
                              dlg.tbUserMaterial.Text = "30000000"
                              If b = "OK" Then dlg.btnUserMaterialOK.PerformClick() Else dlg.btnUserMaterialCancel.PerformClick()
                          End Sub)
                Assert.True(f.lbConfigs.Focus(), b)
                Assert.True(f.tbP.Focus(), b)
                ' 30000000 is shown as 3e07. On the Cancel pass the label must still hold the
                ' value that the OK pass set.
                Assert.Equal("3e07", f.laYoung.Text.Trim())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SiteLinksGoToTheDesktopOpener()
        Dim opener = StandIn("xdg-open")
        ' The opener's folder goes at the front of PATH, with the Unix ":" separator, so a program
        ' started by the name xdg-open finds this one before any other.
        Environment.SetEnvironmentVariable("PATH", Path.GetDirectoryName(opener) & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' OnLinkClicked and OnClick are not public, so they are called through reflection, which
        ' raises the same events as a real click.
        Dim click = Function(name As String, link As Control, args As EventArgs) _
                        GetType(LinkLabel).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {args})
        WriteConfig()
        Using f = Open()
            Answering(Sub() f.menuItemAbout.PerformClick(),
                      Sub(d)
                          Dim about = CType(d, helpAboutJalneRio)
                          ' The event carries the label's first link.
                          click("OnLinkClicked", about.LL_bramenix, New LinkLabelLinkClickedEventArgs(about.LL_bramenix.Links(0)))
                          about.btnAboutOK.PerformClick()
                      End Sub)
            Answering(Sub() f.menuItemRegistration.PerformClick(),
                      Sub(d)
                          Dim registration = CType(d, Registration)
                          click("OnClick", registration.llBRAMENIX, EventArgs.Empty)
                          registration.btnCancelRegister.PerformClick()
                      End Sub)
            Assert.True(f.Visible)
        End Using
        ' Arguments waits up to ten seconds for two lines. The About link must be recorded first
        ' and the Registration link second.
        Assert.Equal({"http://www.northwindtimber.example", "http://www.vendorsites.example"}, Arguments(opener, 2))
    End Sub

    <Fact>
    Public Sub DeclinedLicenceEndsTheProgramCleanly()
        ' The program ends itself with End, so it runs in a process of its own, driven with xdotool.
        WriteConfig(eula:="NO")
        Dim info As New ProcessStartInfo("mono", "JalneRio.exe") With {
            .WorkingDirectory = ExeDir, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        ' With MONO_IOMAP set to all, Mono matches file paths without regard to case or slash
        ' direction.
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim xdotool = Sub(args As String)
                          ' timeout stops any xdotool call after 20 seconds. A nonzero exit code,
                          ' including a timeout, fails the test.
                          Dim x = Process.Start("timeout", "20 xdotool " & args)
                          x.WaitForExit()
                          Assert.Equal(0, x.ExitCode)
                      End Sub
        Using program = Process.Start(info)
            ' Both streams are read asynchronously before the waits, so the child cannot block on
            ' a full pipe.
            Dim output = program.StandardOutput.ReadToEndAsync()
            Dim errors = program.StandardError.ReadToEndAsync()
            ' Mono names each control's window after its text.
            xdotool("search --sync --onlyvisible --name ""^DO NOT ACCEPT$"" mousemove --window %1 10 10 click 1")
            xdotool("search --sync --onlyvisible --name ""^OK$"" mousemove --window %1 10 10 click 1")
            Assert.True(program.WaitForExit(20000))
            ' The X locale warning is the only output allowed.
            Assert.Equal("", (output.Result & errors.Result).Replace("Could not set X locale modifiers", "").Trim())
            Assert.Equal(0, program.ExitCode)
        End Using
        ' Declining must leave NO in the config.
        Assert.Equal("NO", Setting("EULA Agreement"))
    End Sub
End Class
