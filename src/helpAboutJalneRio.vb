Public Class helpAboutJalneRio

    Private Sub helpAboutJalneRio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnAboutOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutOK.Click
        ' Ends the modal dialog; the caller disposes it.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub ll_bramenix_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_bramenix.LinkClicked
        ' Opens this literal, not the link label's text; change both together. Mono's shell
        ' execute never runs the desktop's opener for an address, so xdg-open gets it.
        System.Diagnostics.Process.Start("xdg-open", "http://www.northwindtimber.example")
    End Sub
End Class
