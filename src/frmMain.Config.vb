' Reads the application's XML .config file from the executable's folder and applies its
' appSettings "add" entries to the main form's menus, labels and data views. loadConfig walks
' every entry to set axis orientation, units, shape filter, material and modulus label. It then
' hands the material to setMOEStartUp and binds the choose and find views to one of four inch or
' metric, X-X or Y-Y tables. checkConfigEvaluationVersion reads the same file for a single flag.
' Both routines treat any runtime error as a bad file: they show a message box and call
' Application.Exit.
Option Strict Off
Option Explicit On

Imports System.Xml
Imports System.IO
Imports System.Reflection

Imports Microsoft
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.Environment
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region " Handi-Beams Code "

    ''' <summary>
    ''' Restores the saved settings onto the form. Each recognised key only sets check marks and
    ''' label text, so keys may come in any order. Table selection and setMOEStartUp run once after
    ''' the loop, from the final state. If a key appears twice, the later entry overwrites the
    ''' earlier one.
    ''' </summary>
    Private Sub loadConfig()

        ' The config file is looked up in the folder of the running assembly, not the current
        ' working directory, so it must sit beside the executable.
        Dim exe As Assembly = Assembly.GetExecutingAssembly()
        Dim dirWork As String = exe.Location
        Dim dir As String = dirWork
        dir = Path.GetDirectoryName(dirWork)
        Dim msg As String
        Dim title As String

        Dim XFILE As FileInfo
        Dim XDOC As XmlDocument
        Dim childNode As XmlNode
        Dim matName As String
        Dim shpName As String
        Dim key As String

        ' From here on, every runtime error goes to errorhandler. That includes a missing
        ' appSettings element, an "add" entry without a key or value attribute (GetNamedItem then
        ' yields Nothing), or an exception from the called routines.
        On Error GoTo errorhandler

        XFILE = New FileInfo(dir & "\JalneRio.exe.config")
        XDOC = New XmlDocument()
        XDOC.Load(XFILE.FullName)

        ' The element-name indexers return the first child with that name. Enumerating appSettings
        ' yields all its child nodes, so comments and other non-"add" nodes fall through the Name
        ' check below.
        For Each childNode In XDOC("configuration")("appSettings")
            If childNode.Name = "add" Then
                key = childNode.Attributes.GetNamedItem("key").Value
                If key = "Orientation" Then
                    ' Only the exact string "Y-Y Axis" selects Y-Y. Any other value, such as "X-X
                    ' Axis" or an unexpected word, falls back to X-X.
                    If childNode.Attributes.GetNamedItem("value").Value = "Y-Y Axis" Then
                        Me.menuItemXX.Checked = False
                        Me.menuItemYY.Checked = True
                        Me.laAxis.Text = "Y-Y Axis"
                    Else
                        Me.menuItemYY.Checked = False
                        Me.menuItemXX.Checked = True
                        Me.laAxis.Text = "X-X Axis"
                    End If
                ElseIf key = "Units" Then
                    ' Anything other than "METRIC" selects inches. The label below still shows the
                    ' raw stored value, not a normalised one.
                    If childNode.Attributes.GetNamedItem("value").Value = "METRIC" Then
                        Me.menuItemInch.Checked = False
                        Me.menuItemMetric.Checked = True
                    Else
                        Me.menuItemMetric.Checked = False
                        Me.menuItemInch.Checked = True
                    End If
                    Me.laUOM.Text = childNode.Attributes.GetNamedItem("value").Value
                ElseIf key = "Shape Filter" Then
                    ' Every shape item is unchecked first so that at most one ends checked. An
                    ' unrecognised value leaves none checked but still appears in laShapeFilter.
                    With childNode
                        Me.menuItemShapeW.Checked = False
                        Me.menuItemShapeM.Checked = False
                        Me.menuItemShapeS.Checked = False
                        Me.menuItemShapeHP.Checked = False
                        Me.menuItemShapeC.Checked = False
                        Me.menuItemShapeMC.Checked = False
                        Me.menuItemShapeL.Checked = False
                        Me.menuItemShapeWT.Checked = False
                        Me.menuItemShapeMT.Checked = False
                        Me.menuItemShapeST.Checked = False
                        Me.menuItemShape2L.Checked = False
                        Me.menuItemShapeHSS.Checked = False
                        Me.menuItemShapePIPE.Checked = False
                        Me.menuItemShapeAll.Checked = False
                        shpName = .Attributes.GetNamedItem("value").Value
                        If shpName = "W" Then
                            Me.menuItemShapeW.Checked = True
                        ElseIf shpName = "M" Then
                            Me.menuItemShapeM.Checked = True
                        ElseIf shpName = "S" Then
                            Me.menuItemShapeS.Checked = True
                        ElseIf shpName = "HP" Then
                            Me.menuItemShapeHP.Checked = True
                        ElseIf shpName = "C" Then
                            Me.menuItemShapeC.Checked = True
                        ElseIf shpName = "MC" Then
                            Me.menuItemShapeMC.Checked = True
                        ElseIf shpName = "L" Then
                            Me.menuItemShapeL.Checked = True
                        ElseIf shpName = "WT" Then
                            Me.menuItemShapeWT.Checked = True
                        ElseIf shpName = "MT" Then
                            Me.menuItemShapeMT.Checked = True
                        ElseIf shpName = "ST" Then
                            Me.menuItemShapeST.Checked = True
                        ElseIf shpName = "2L" Then
                            Me.menuItemShape2L.Checked = True
                        ElseIf shpName = "HSS" Then
                            Me.menuItemShapeHSS.Checked = True
                        ElseIf shpName = "PIPE" Then
                            Me.menuItemShapePIPE.Checked = True
                        ElseIf shpName = "ALL" Then
                            Me.menuItemShapeAll.Checked = True
                        End If
                        Me.laShapeFilter.Text = childNode.Attributes.GetNamedItem("value").Value

                        ' Selections are cleared before the row filters change, so no stale
                        ' selection survives once the rows are refiltered. dvFind and dvChoose get
                        ' their filter strings from separate routines.
                        clearSelectedFind()
                        clearSelectedChoose()
                        dvFind.RowFilter = dvFindFilter()
                        dvChoose.RowFilter = shapeFilterString()

                    End With
                ElseIf key = "Material" Then
                    ' Only seven of the material items are unchecked here before the matching one
                    ' is checked.
                    With childNode
                        Me.matAluminum.Checked = False
                        Me.matBrass.Checked = False
                        Me.matCopper.Checked = False
                        Me.matIron.Checked = False
                        Me.matNickel.Checked = False
                        Me.matSteel.Checked = False
                        Me.matUserDefined.Checked = False
                        ' Names are compared as exact strings: the menu texts without "&", as
                        ' saveConfig writes them.
                        matName = .Attributes.GetNamedItem("value").Value
                        If matName = "Aluminum, Cast" Then
                            Me.matAluminum.Checked = True
                        ElseIf matName = "Aluminum, Wrought" Then
                            Me.matAluminumWrought.Checked = True
                        ElseIf matName = "Beryllium Copper" Then
                            Me.matBerylliumCopper.Checked = True
                        ElseIf matName = "Brass" Then
                            Me.matBrass.Checked = True
                        ElseIf matName = "Bronze" Then
                            Me.matBronze.Checked = True
                        ElseIf matName = "Copper" Then
                            Me.matCopper.Checked = True
                        ElseIf matName = "Glass" Then
                            Me.matGlass.Checked = True
                        ElseIf matName = "Iron" Then
                            Me.matIron.Checked = True
                        ElseIf matName = "Magnesium" Then
                            Me.matMagnesium.Checked = True
                        ElseIf matName = "Nickel" Then
                            Me.matNickel.Checked = True
                        ElseIf matName = "Steel" Then
                            Me.matSteel.Checked = True
                        ElseIf matName = "Titanium" Then
                            Me.matTitanium.Checked = True
                        ElseIf matName = "Tungsten" Then
                            Me.matTungsten.Checked = True
                        ElseIf matName = "Douglas Fir" Then
                            Me.matDouglasFir.Checked = True
                        ElseIf matName = "Hemlock" Then
                            Me.matHemlock.Checked = True
                        ElseIf matName = "Pine, Norway" Then
                            Me.matPineNorway.Checked = True
                        ElseIf matName = "Pine, Southern" Then
                            Me.matPineSouthern.Checked = True
                        ElseIf matName = "Redwood" Then
                            Me.matRedwood.Checked = True
                        ElseIf matName = "User-defined" Then
                            Me.matUserDefined.Checked = True
                        End If
                        ' The label text, not the checked menu item, is what setMOEStartUp
                        ' receives after the loop. An unlisted material name therefore still
                        ' reaches it unchanged.
                        Me.laMaterial.Text = .Attributes.GetNamedItem("value").Value
                    End With
                ElseIf key = "MOE" Then
                    ' The stored modulus text is shown as is. It is set before setMOEStartUp runs,
                    ' whatever order the keys appear in.
                    Me.laYoung.Text = childNode.Attributes.GetNamedItem("value").Value
                End If
            End If
        Next

        Call setMOEStartUp(Me.laMaterial.Text)

        ' The data tables follow the menu check states left by the loop. For example, Units
        ' "METRIC" with Orientation "Y-Y Axis" gives menuItemMetric checked and menuItemXX
        ' unchecked, which selects the MetricYY tables. If a key is absent, the designer's initial
        ' check state decides instead.
        If Me.menuItemMetric.Checked = False Then
            If Me.menuItemXX.Checked = False Then
                Me.dvChoose.Table = Me.dtChooseInchYY
                Me.dvFind.Table = Me.dtFindInchYY
            Else
                Me.dvChoose.Table = Me.dtChooseInchXX
                Me.dvFind.Table = Me.dtFindInchXX
            End If
        Else
            If Me.menuItemXX.Checked = False Then
                Me.dvChoose.Table = Me.dtChooseMetricYY
                Me.dvFind.Table = Me.dtFindMetricYY
            Else
                Me.dvChoose.Table = Me.dtChooseMetricXX
                Me.dvFind.Table = Me.dtFindMetricXX
            End If
        End If

        ' Error trapping is switched off before the normal exit so it does not outlive the
        ' routine.
        On Error GoTo 0
        Exit Sub

' The same message is shown for every error here, whether the file is missing, malformed or merely
' lacks an attribute. After Application.Exit, control still returns to the caller through End Sub.
errorhandler:

        title = "ERROR!  Configuration File"
        msg = "The configuration file " & XFILE.FullName & " is missing or corrupted." & vbNewLine
        msg = msg & "Please re-copy the file from a back-up copy, or re-install Handi-Beams."

        MsgBox(msg, vbOKOnly, title)
        On Error GoTo 0
        Application.Exit()

    End Sub

    ''' <summary>
    ''' Returns True unless the first "Evaluation" entry says false. A missing key, or any other
    ''' value, leaves the result True.
    ''' </summary>
    Private Function checkConfigEvaluationVersion() As Boolean
        ' The default is set first, so the True result stands when the loop finds no Evaluation
        ' key. It also stands when the error handler runs.
        checkConfigEvaluationVersion = True

        Dim exe As Assembly = Assembly.GetExecutingAssembly()
        Dim dirWork As String = exe.Location
        Dim dir As String = dirWork
        dir = Path.GetDirectoryName(dirWork)
        Dim msg As String
        Dim title As String

        Dim XFILE As FileInfo
        Dim XDOC As XmlDocument
        Dim childNode As XmlNode
        Dim key As String

        On Error GoTo errorhandler

        XFILE = New FileInfo(dir & "\JalneRio.exe.config")
        XDOC = New XmlDocument()
        XDOC.Load(XFILE.FullName)

        For Each childNode In XDOC("configuration")("appSettings")
            If childNode.Name = "add" Then
                key = childNode.Attributes.GetNamedItem("key").Value
                If key = "Evaluation" Then
                    ' The comparison is made after UCase, so "false", "False" and "FALSE" all give
                    ' False. A value such as "no" or "0" keeps True.
                    If UCase(childNode.Attributes.GetNamedItem("value").Value) = "FALSE" Then
                        checkConfigEvaluationVersion = False
                        On Error GoTo 0
                        Exit Function
                    End If
                    ' Only the first Evaluation entry is consulted. The function returns right
                    ' after it, so later duplicates are ignored.
                    On Error GoTo 0
                    Exit Function
                End If
            End If
        Next

        On Error GoTo 0
        Exit Function

' This handler mirrors loadConfig's: it shows the message, then Application.Exit. The function
' still returns its current value of True to the caller.
errorhandler:

        title = "ERROR!  Configuration File"
        msg = "The configuration file " & XFILE.FullName & " is missing or corrupted." & vbNewLine
        msg = msg & "Please re-copy the file from a back-up copy, or re-install Handi-Beams."

        MsgBox(msg, vbOKOnly, title)
        On Error GoTo 0
        Application.Exit()

    End Function

#End Region

End Class 'frmMain
