Option Strict Off
Option Explicit On

Partial Public Class Registration
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Handles Click, not LinkClicked, so a click anywhere on the label opens the site with the
    ''' desktop's opener, xdg-open (Mono's shell execute never runs it for an address).
    ''' </summary>
    Private Sub llBRAMENIX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles llBRAMENIX.Click
        System.Diagnostics.Process.Start("xdg-open", "http://www.vendorsites.example")

    End Sub
End Class
