Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the real main form as the program does, beside a JalneRio.exe.config of the test's own,
''' and answers its modal dialogs from a timer on the test's thread.
''' </summary>
Public Module Harness
    Public ReadOnly ExeDir As String = Path.GetDirectoryName(GetType(JalneRio.frmMain).Assembly.Location)
    Public ReadOnly ConfigPath As String = Path.Combine(ExeDir, "JalneRio.exe.config")

    Public Sub WriteConfig(Optional eula As String = "YES", Optional evaluation As String = "TRUE",
                           Optional orientation As String = "X-X Axis", Optional units As String = "INCH",
                           Optional filter As String = "ALL", Optional material As String = "Steel",
                           Optional moe As String = "29000000")
        Dim config = <configuration><appSettings>
                         <add key="EULA Agreement" value=<%= eula %>/>
                         <add key="Evaluation" value=<%= evaluation %>/>
                         <add key="Orientation" value=<%= orientation %>/>
                         <add key="Units" value=<%= units %>/>
                         <add key="Shape Filter" value=<%= filter %>/>
                         <add key="Material" value=<%= material %>/>
                         <add key="MOE" value=<%= moe %>/>
                     </appSettings></configuration>
        config.Save(ConfigPath)
    End Sub

    Public Function Setting(key As String) As String
        Return XDocument.Load(ConfigPath).Descendants("add").Single(Function(a) a.@key = key).@value
    End Function

    Public Function Open() As JalneRio.frmMain
        Dim f As New JalneRio.frmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Runs act and gives each modal dialog that comes on top while it runs the next answer. An
    ''' answer runs outside the timer's tick, so that a dialog it opens gets answered too.
    ''' </summary>
    Public Sub Answering(act As Action, ParamArray answers() As Action(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(answers)
        Dim last As Form = Nothing
        Dim deadline = Date.Now.AddSeconds(30)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(d) d.Modal AndAlso d.Visible)
                               If top IsNot Nothing AndAlso Date.Now > deadline Then top.DialogResult = DialogResult.Cancel
                               If top Is Nothing OrElse top Is last OrElse queue.Count = 0 Then Return
                               last = top
                               Dim answer = queue.Dequeue()
                               top.BeginInvoke(Sub() answer(top))
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Dispose()
        End Try
        Assert.Empty(queue)
    End Sub

    Public Sub AssertNear(expected As Double, actual As String)
        ' The form shows four decimals, or three figures in scientific form.
        Assert.True(Math.Abs(CDbl(actual) - expected) <= Math.Max(Math.Abs(expected) * 0.005, 0.00005), $"expected {expected}, shown {actual}")
    End Sub

    ''' <summary>Case, P and L picked and typed in, and optionally an allowable stress.</summary>
    Public Sub EnterLoad(f As JalneRio.frmMain, config As Integer, p As String, l As String, Optional allowStress As String = Nothing)
        f.lbConfigs.SelectedIndex = config
        f.tbP.Text = p
        f.tbL.Text = l
        If allowStress Is Nothing Then Return
        f.cbAllowStress.Checked = True
        f.tbAllowStress.Text = allowStress
    End Sub

    ''' <summary>Case, P and L typed in, then I and Z on the Exact I, Z page.</summary>
    Public Sub EnterExact(f As JalneRio.frmMain, config As Integer, p As String, l As String, i As String, z As String)
        EnterLoad(f, config, p, l)
        f.tcDetermineShape.SelectedIndex = 3
        f.tbExactI.Text = i
        f.tbExactZ.Text = z
    End Sub

    ''' <summary>
    ''' A key pressed on the control with the focus, posted to the program's message loop as Mono's
    ''' X11 driver posts a key from the keyboard.
    ''' </summary>
    Public Sub Press(f As Form, key As Keys)
        Dim winForms = GetType(Control).Assembly
        Dim msgType = winForms.GetType("System.Windows.Forms.Msg")
        Dim post = winForms.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", BindingFlags.NonPublic Or BindingFlags.Static,
                                                                            Nothing, {GetType(IntPtr), msgType, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        post.Invoke(Nothing, {f.ActiveControl.Handle, [Enum].ToObject(msgType, &H100), New IntPtr(key), IntPtr.Zero})
        Application.DoEvents()
    End Sub

    ''' <summary>A shortcut key as the form receives it.</summary>
    Public Sub PressShortcut(f As Form, keys As Keys)
        Dim msg = Message.Create(f.Handle, &H100, New IntPtr(keys And Keys.KeyCode), IntPtr.Zero)
        GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {msg, keys})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A stand-in for an outside program, in a folder of its own, that writes each first argument
    ''' it gets to a line of a file. Returns the program's path.
    ''' </summary>
    Public Function StandIn(name As String) As String
        Dim program = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName, name)
        File.WriteAllText(program, $"#!/bin/sh{vbLf}echo ""$1"" >> ""{program}.args""{vbLf}")
        Process.Start("chmod", "+x " & program).WaitForExit()
        Return program
    End Function

    ''' <summary>The arguments a stand-in got, once it has got count of them or ten seconds passed.</summary>
    Public Function Arguments(program As String, count As Integer) As String()
        Dim deadline = Date.Now.AddSeconds(10)
        While (Not File.Exists(program & ".args") OrElse File.ReadAllLines(program & ".args").Length < count) AndAlso Date.Now < deadline
            Threading.Thread.Sleep(100)
        End While
        Return If(File.Exists(program & ".args"), File.ReadAllLines(program & ".args"), {})
    End Function

    ''' <summary>The caption and text of a message box, which Mono keeps in a private field.</summary>
    Public Function Said(box As Form) As String
        Return box.Text & ": " & CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    ''' <summary>An answer that reads a message box into said and closes it with OK.</summary>
    Public Function Ok(said As List(Of String)) As Action(Of Form)
        Return Sub(box)
                   said.Add(Harness.Said(box))
                   box.DialogResult = DialogResult.OK
               End Sub
    End Function
End Module
