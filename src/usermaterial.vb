Partial Public Class usermaterial
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Property materialText() As String
        Get
            Return tbUserMaterial.Text
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Private Sub btnUserMaterialOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserMaterialOK.Click
        If IsNumeric(tbUserMaterial.Text) Then
            ' IsNumeric above lets the text convert to a number here; zero is rejected as not
            ' positive.
            If tbUserMaterial.Text > 0 Then
                materialText = tbUserMaterial.Text
                ' Ending the modal dialog leaves it undisposed, so the text box stays readable
                ' through materialText after the dialog returns.
                Me.DialogResult = DialogResult.OK
            Else
                MsgBox("The Modulus must be a positive number.")
            End If
        Else
            MsgBox("The Modulus must be numeric.")

        End If

    End Sub

    Private Sub btnUserMaterialCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserMaterialCancel.Click
        Me.DialogResult = DialogResult.Cancel

    End Sub
End Class
