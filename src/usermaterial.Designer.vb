Partial Public Class usermaterial
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents tbUserMaterial As System.Windows.Forms.TextBox
    Friend WithEvents laUserMaterial As System.Windows.Forms.Label
    Friend WithEvents btnUserMaterialOK As System.Windows.Forms.Button
    Friend WithEvents btnUserMaterialCancel As System.Windows.Forms.Button
    Friend WithEvents laTitleUserMOE As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(usermaterial))
        Me.laTitleUserMOE = New System.Windows.Forms.Label
        Me.tbUserMaterial = New System.Windows.Forms.TextBox
        Me.laUserMaterial = New System.Windows.Forms.Label
        Me.btnUserMaterialOK = New System.Windows.Forms.Button
        Me.btnUserMaterialCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'laTitleUserMOE
        '
        Me.laTitleUserMOE.AccessibleDescription = "Title for User-defined Modulus of Elasticity"
        Me.laTitleUserMOE.AccessibleName = "TitleUserMOE"
        Me.laTitleUserMOE.Location = New System.Drawing.Point(7, 12)
        Me.laTitleUserMOE.Name = "laTitleUserMOE"
        Me.laTitleUserMOE.Size = New System.Drawing.Size(263, 25)
        Me.laTitleUserMOE.TabIndex = 0
        Me.laTitleUserMOE.Text = "Enter a value for Modulus of Elasticity"
        '
        'tbUserMaterial
        '
        Me.tbUserMaterial.AccessibleDescription = "Enter a value for Modulus of Elasticity"
        Me.tbUserMaterial.AccessibleName = "MOE_UserDefined"
        Me.tbUserMaterial.Location = New System.Drawing.Point(11, 38)
        Me.tbUserMaterial.Name = "tbUserMaterial"
        Me.tbUserMaterial.Size = New System.Drawing.Size(173, 22)
        Me.tbUserMaterial.TabIndex = 1
        Me.tbUserMaterial.Text = ""
        '
        'laUserMaterial
        '
        Me.laUserMaterial.AccessibleDescription = "Modulus of Elasticity Units"
        Me.laUserMaterial.AccessibleName = "UOM_MOE_UserDefined"
        Me.laUserMaterial.Location = New System.Drawing.Point(189, 41)
        Me.laUserMaterial.Name = "laUserMaterial"
        Me.laUserMaterial.Size = New System.Drawing.Size(51, 20)
        Me.laUserMaterial.TabIndex = 2
        '
        'btnUserMaterialOK
        '
        Me.btnUserMaterialOK.AccessibleDescription = "Accept Modulus of Elasticity changes"
        Me.btnUserMaterialOK.AccessibleName = "MOE_UserDefined_OK"
        Me.btnUserMaterialOK.Location = New System.Drawing.Point(35, 76)
        Me.btnUserMaterialOK.Name = "btnUserMaterialOK"
        Me.btnUserMaterialOK.Size = New System.Drawing.Size(82, 27)
        Me.btnUserMaterialOK.TabIndex = 3
        Me.btnUserMaterialOK.Text = "OK"
        '
        'btnUserMaterialCancel
        '
        Me.btnUserMaterialCancel.AccessibleDescription = "Cancel changes to Modulus of Elasticity"
        Me.btnUserMaterialCancel.AccessibleName = "MOE_UserDefined_Cancel"
        Me.btnUserMaterialCancel.Location = New System.Drawing.Point(172, 74)
        Me.btnUserMaterialCancel.Name = "btnUserMaterialCancel"
        Me.btnUserMaterialCancel.Size = New System.Drawing.Size(81, 28)
        Me.btnUserMaterialCancel.TabIndex = 4
        Me.btnUserMaterialCancel.Text = "CANCEL"
        '
        'usermaterial
        '
        Me.AccessibleDescription = "User-Defined Material Form"
        Me.AccessibleName = "usermaterial"
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(261, 125)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnUserMaterialCancel)
        Me.Controls.Add(Me.btnUserMaterialOK)
        Me.Controls.Add(Me.laUserMaterial)
        Me.Controls.Add(Me.tbUserMaterial)
        Me.Controls.Add(Me.laTitleUserMOE)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "usermaterial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "User-defined MOE"
        Me.ResumeLayout(False)

    End Sub
End Class
