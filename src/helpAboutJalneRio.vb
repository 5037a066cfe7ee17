Public Class helpAboutJalneRio

    Private Sub helpAboutJalneRio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnAboutOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutOK.Click
        ' Hides rather than closes, so the same instance stays undisposed and can be shown again.
        Me.Hide()
    End Sub

    Private Sub ll_bramenix_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LL_bramenix.LinkClicked
        ' Opens this literal, not the link label's text; change both together.
        System.Diagnostics.Process.Start("www.northwindtimber.example")
    End Sub
End Class
