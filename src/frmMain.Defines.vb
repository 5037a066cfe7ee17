Partial Public Class frmMain

#Region "Windows Form Designer generated code"

    Inherits System.Windows.Forms.Form

#End Region
#Region "Dimensions and Defines"

    'dimension form variables

#End Region


End Class
