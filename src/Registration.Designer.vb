Option Strict Off
Option Explicit On

Partial Public Class Registration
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
    Friend WithEvents tbPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents btnCancelRegister As System.Windows.Forms.Button
    Friend WithEvents laPasswordHere As System.Windows.Forms.Label
    Friend WithEvents laRegDes As System.Windows.Forms.Label
    Friend WithEvents llBRAMENIX As System.Windows.Forms.LinkLabel
    Friend WithEvents laPurchaseInst As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Registration))
        Me.tbPassword = New System.Windows.Forms.TextBox
        Me.btnRegister = New System.Windows.Forms.Button
        Me.btnCancelRegister = New System.Windows.Forms.Button
        Me.laPasswordHere = New System.Windows.Forms.Label
        Me.laRegDes = New System.Windows.Forms.Label
        Me.llBRAMENIX = New System.Windows.Forms.LinkLabel
        Me.laPurchaseInst = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'tbPassword
        '
        Me.tbPassword.AccessibleDescription = "Password for Registration"
        Me.tbPassword.AccessibleName = "tbPasswordRegistration"
        Me.tbPassword.Location = New System.Drawing.Point(74, 259)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.Size = New System.Drawing.Size(210, 22)
        Me.tbPassword.TabIndex = 1
        Me.tbPassword.Text = ""
        '
        'btnRegister
        '
        Me.btnRegister.AccessibleDescription = "Button to register"
        Me.btnRegister.AccessibleName = "btnReg"
        Me.btnRegister.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRegister.Location = New System.Drawing.Point(31, 301)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(99, 40)
        Me.btnRegister.TabIndex = 2
        Me.btnRegister.Text = "Register"
        '
        'btnCancelRegister
        '
        Me.btnCancelRegister.AccessibleDescription = "Button to cancel registration"
        Me.btnCancelRegister.AccessibleName = "btnCancelReg"
        Me.btnCancelRegister.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelRegister.Location = New System.Drawing.Point(247, 300)
        Me.btnCancelRegister.Name = "btnCancelRegister"
        Me.btnCancelRegister.Size = New System.Drawing.Size(99, 40)
        Me.btnCancelRegister.TabIndex = 3
        Me.btnCancelRegister.Text = "Cancel"
        '
        'laPasswordHere
        '
        Me.laPasswordHere.AccessibleDescription = "Label:  Enter password here"
        Me.laPasswordHere.AccessibleName = "laEnterPasswordHere"
        Me.laPasswordHere.Location = New System.Drawing.Point(101, 236)
        Me.laPasswordHere.Name = "laPasswordHere"
        Me.laPasswordHere.Size = New System.Drawing.Size(164, 19)
        Me.laPasswordHere.TabIndex = 4
        Me.laPasswordHere.Text = "Enter the password here:"
        '
        'laRegDes
        '
        Me.laRegDes.AccessibleDescription = "Registration Instructions"
        Me.laRegDes.AccessibleName = "laRegInst"
        Me.laRegDes.Location = New System.Drawing.Point(12, 114)
        Me.laRegDes.Name = "laRegDes"
        Me.laRegDes.Size = New System.Drawing.Size(378, 65)
        Me.laRegDes.TabIndex = 5
        Me.laRegDes.Text = "When you purchased this product, you should have received an e-mail message with " & _
            "a password in the subject line.  Entering the password here will change this fro" & _
            "m an evaluation copy to the full version, and decrypt any encoded files."
        '
        'llBRAMENIX
        '
        Me.llBRAMENIX.AccessibleDescription = "Link to our website for missing passwords"
        Me.llBRAMENIX.AccessibleName = "LinkLabelBRAMENIX"
        Me.llBRAMENIX.LinkArea = New System.Windows.Forms.LinkArea(52, 30)
        Me.llBRAMENIX.Location = New System.Drawing.Point(55, 183)
        Me.llBRAMENIX.Name = "llBRAMENIX"
        Me.llBRAMENIX.Size = New System.Drawing.Size(315, 41)
        Me.llBRAMENIX.TabIndex = 7
        Me.llBRAMENIX.TabStop = True
        Me.llBRAMENIX.Text = "If you do not have a password, please contact us at http://www.vendorsites.example"
        '
        'laPurchaseInst
        '
        Me.laPurchaseInst.AccessibleDescription = "Purchase Instructions"
        Me.laPurchaseInst.AccessibleName = "laPurInst"
        Me.laPurchaseInst.Location = New System.Drawing.Point(12, 22)
        Me.laPurchaseInst.Name = "laPurchaseInst"
        Me.laPurchaseInst.Size = New System.Drawing.Size(377, 43)
        Me.laPurchaseInst.TabIndex = 8
        Me.laPurchaseInst.Text = "If you have not yet purchased this product, you can by visiting the link below."
        '
        'Registration
        '
        Me.AccessibleDescription = "Registration Form"
        Me.AccessibleName = "frmRegistration"
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(394, 360)
        Me.Controls.Add(Me.laPurchaseInst)
        Me.Controls.Add(Me.llBRAMENIX)
        Me.Controls.Add(Me.laRegDes)
        Me.Controls.Add(Me.laPasswordHere)
        Me.Controls.Add(Me.btnCancelRegister)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.tbPassword)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Registration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registration"
        Me.ResumeLayout(False)

    End Sub
End Class
