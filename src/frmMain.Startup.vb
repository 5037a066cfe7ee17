Option Strict On
Option Explicit On 

Imports System
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Windows.Forms
Imports System.math
Imports System.text.RegularExpressions

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        ' Bounds are inclusive, so this is a 20-by-1 string array. It is allocated before
        ' InitializeComponent, so it is already non-null while the designer code runs.
        AISC = New String(19, 0) {}

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler CType(BindingContext(dvFind), CurrencyManager).ListChanged, AddressOf shapesManager_ListChanged
        AddHandler CType(BindingContext(dvChoose), CurrencyManager).ListChanged, AddressOf shapesManager_ListChanged
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose. During finalization other managed
        ' objects may already be collected, so they are left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form must always be disposed, whichever path was taken above.
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ' entry point application start
    <STAThread()> _
    Public Shared Sub Main()
        ' Run blocks on the message loop until this form closes, and returning from Main then ends
        ' the program.
        System.Windows.Forms.Application.Run(New frmMain)
    End Sub

End Class
