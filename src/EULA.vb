' Fills the tbEULA text box with the lines of License.txt, read from the running assembly's folder
' when the form is built.
Option Strict On
Option Explicit On

Imports System
Imports System.Reflection
Imports System.IO
Public Class EULA
    Private Sub insertEULAText()
        Dim assem As [Assembly] = [Assembly].GetExecutingAssembly()
        Dim session As StreamReader
        Dim line As String
        Dim pathToEXE As String = assem.Location
        Dim pathToLicense As String = pathToEXE
        Dim text As String
        ' The file is found next to the assembly, not in the current working directory.
        pathToLicense = System.IO.Path.GetDirectoryName(pathToEXE)
        session = File.OpenText(pathToLicense + "\License.txt")
        line = session.ReadLine()
        tbEULA.Text = Nothing
        Do While Not (line Is Nothing)
            text = tbEULA.Text
            ' Each line gets a CrLf in front of it, so the box text starts with an empty line.
            text = text + ControlChars.CrLf + line
            tbEULA.Text = text
            line = session.ReadLine()
        Loop
        session.Close()
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before insertEULAText, because it creates tbEULA.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        insertEULAText()

    End Sub
End Class
