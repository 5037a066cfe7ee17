<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class helpAboutJalneRio
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnAboutOK As System.Windows.Forms.Button
    Friend WithEvents LL_bramenix As System.Windows.Forms.LinkLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents laTitleVersion As System.Windows.Forms.Label
    Friend WithEvents laTitleBuild As System.Windows.Forms.Label
    Friend WithEvents laTitleInviteOnline As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(helpAboutJalneRio))
        Me.laTitleVersion = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.laTitleBuild = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.LL_bramenix = New System.Windows.Forms.LinkLabel
        Me.laTitleInviteOnline = New System.Windows.Forms.Label
        Me.btnAboutOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'laTitleVersion
        '
        Me.laTitleVersion.AccessibleDescription = "Title for Version Information"
        Me.laTitleVersion.AccessibleName = "TitleVersion"
        Me.laTitleVersion.Location = New System.Drawing.Point(36, 13)
        Me.laTitleVersion.Name = "laTitleVersion"
        Me.laTitleVersion.Size = New System.Drawing.Size(53, 18)
        Me.laTitleVersion.TabIndex = 0
        Me.laTitleVersion.Text = "Version:"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = "Handi-Beams Version"
        Me.Label2.AccessibleName = "JalneRioVersion"
        Me.Label2.Location = New System.Drawing.Point(95, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "4.0"
        '
        'laTitleBuild
        '
        Me.laTitleBuild.AccessibleDescription = "Title for Build number"
        Me.laTitleBuild.AccessibleName = "TitleBuild"
        Me.laTitleBuild.Location = New System.Drawing.Point(163, 13)
        Me.laTitleBuild.Name = "laTitleBuild"
        Me.laTitleBuild.Size = New System.Drawing.Size(50, 21)
        Me.laTitleBuild.TabIndex = 2
        Me.laTitleBuild.Text = "Build:"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = "Handi-Beams Build number"
        Me.Label4.AccessibleName = "JalneRioBuild"
        Me.Label4.Location = New System.Drawing.Point(226, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "01.04"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = "Copyright notice"
        Me.Label5.AccessibleName = "Copyright"
        Me.Label5.Location = New System.Drawing.Point(23, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(262, 19)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Copyright 2004  Northwind Timber, Inc. "
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = "All rights reserved notice"
        Me.Label6.AccessibleName = "AllRightsReserved"
        Me.Label6.Location = New System.Drawing.Point(87, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(127, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "All rights reserved."
        '
        'LL_bramenix
        '
        Me.LL_bramenix.AccessibleDescription = "Northwind Timber Inc. Website Link"
        Me.LL_bramenix.AccessibleName = "BRAMENIX_Link"
        Me.LL_bramenix.Location = New System.Drawing.Point(42, 123)
        Me.LL_bramenix.Name = "LL_bramenix"
        Me.LL_bramenix.Size = New System.Drawing.Size(210, 27)
        Me.LL_bramenix.TabIndex = 6
        Me.LL_bramenix.TabStop = True
        Me.LL_bramenix.Text = "http://www.northwindtimber.example"
        Me.LL_bramenix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'laTitleInviteOnline
        '
        Me.laTitleInviteOnline.AccessibleDescription = "Title inviting user to visit Northwind Timber online"
        Me.laTitleInviteOnline.AccessibleName = "TitleInvite"
        Me.laTitleInviteOnline.Location = New System.Drawing.Point(94, 104)
        Me.laTitleInviteOnline.Name = "laTitleInviteOnline"
        Me.laTitleInviteOnline.Size = New System.Drawing.Size(113, 17)
        Me.laTitleInviteOnline.TabIndex = 7
        Me.laTitleInviteOnline.Text = "Visit us online at:"
        '
        'btnAboutOK
        '
        Me.btnAboutOK.AccessibleDescription = "Close About Handi-Beams window"
        Me.btnAboutOK.AccessibleName = "aboutClose"
        Me.btnAboutOK.Location = New System.Drawing.Point(114, 162)
        Me.btnAboutOK.Name = "btnAboutOK"
        Me.btnAboutOK.Size = New System.Drawing.Size(73, 25)
        Me.btnAboutOK.TabIndex = 8
        Me.btnAboutOK.Text = "OK"
        '
        'helpAboutJalneRio
        '
        Me.AccessibleDescription = """Help About"" Form"
        Me.AccessibleName = "helpAbout"
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(299, 197)
        Me.Controls.Add(Me.btnAboutOK)
        Me.Controls.Add(Me.laTitleInviteOnline)
        Me.Controls.Add(Me.LL_bramenix)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.laTitleBuild)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.laTitleVersion)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "helpAboutJalneRio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Handi-Beams 4.0"
        Me.ResumeLayout(False)

    End Sub

End Class
