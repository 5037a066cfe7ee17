<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EULA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnAgree As System.Windows.Forms.Button
    Friend WithEvents btnDisagree As System.Windows.Forms.Button
    Friend WithEvents tbEULA As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EULA))
        Me.btnAgree = New System.Windows.Forms.Button
        Me.btnDisagree = New System.Windows.Forms.Button
        Me.tbEULA = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnAgree
        '
        Me.btnAgree.AccessibleDescription = "Accept Software License Agreement"
        Me.btnAgree.AccessibleName = "EULA_Accept"
        Me.btnAgree.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnAgree.Location = New System.Drawing.Point(116, 345)
        Me.btnAgree.Name = "btnAgree"
        Me.btnAgree.Size = New System.Drawing.Size(129, 27)
        Me.btnAgree.TabIndex = 0
        Me.btnAgree.Text = "ACCEPT"
        '
        'btnDisagree
        '
        Me.btnDisagree.AccessibleDescription = "Do not accept Software License Agreement"
        Me.btnDisagree.AccessibleName = "EULA_DoNotAccept"
        Me.btnDisagree.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnDisagree.Location = New System.Drawing.Point(334, 346)
        Me.btnDisagree.Name = "btnDisagree"
        Me.btnDisagree.Size = New System.Drawing.Size(129, 27)
        Me.btnDisagree.TabIndex = 1
        Me.btnDisagree.Text = "DO NOT ACCEPT"
        '
        'tbEULA
        '
        Me.tbEULA.AccessibleDescription = "Software License"
        Me.tbEULA.AccessibleName = "SoftwareLicense"
        Me.tbEULA.Location = New System.Drawing.Point(16, 19)
        Me.tbEULA.Multiline = True
        Me.tbEULA.Name = "tbEULA"
        Me.tbEULA.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbEULA.Size = New System.Drawing.Size(535, 245)
        Me.tbEULA.TabIndex = 2
        Me.tbEULA.TabStop = False
        Me.tbEULA.Text = "Software License"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = "License Agreement Buttons - Description"
        Me.Label1.AccessibleName = "AcceptanceDescription"
        Me.Label1.Location = New System.Drawing.Point(86, 283)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(409, 39)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "If you do not accept the terms of the Software License agreement, click on ""DO N" & _
            "OT ACCEPT"", and this application will end."
        '
        'EULA
        '
        Me.AccessibleDescription = "Software License Agreement Window"
        Me.AccessibleName = "EULAWindow"
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(573, 411)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbEULA)
        Me.Controls.Add(Me.btnDisagree)
        Me.Controls.Add(Me.btnAgree)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EULA"
        Me.Text = "Software License Agreement"
        Me.ResumeLayout(False)

    End Sub

End Class
