Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>
<Assembly: NonParallelizable>
<Assembly: FreshAnswers>

''' <summary>
''' The program as a user starts it: one MainForm, shown under Xvfb and connected to the stand-in radio
''' (stubs/radio, started by tests/run.sh) with the Connect button. Message boxes and file dialogs are
''' answered from a timer, in the order the test queued the answers.
''' </summary>
<SetUpFixture>
Public Class Rig
    Public Shared Form As zenmeFen.MainForm
    Public Shared ReadOnly Said As New List(Of String)
    Friend Shared ReadOnly Replies As New Queue(Of Object)
    Private Shared Unanswered As Form, UnansweredSince As Date
    Private Shared WithEvents Answerer As New System.Windows.Forms.Timer With {.Interval = 50}

    <OneTimeSetUp>
    Public Sub Start()
        ' An exception the form's message loop doesn't handle is printed, so one test's failure doesn't let Mono's
        ' exception dialog close every window.
        AddHandler Application.ThreadException, Sub(s, e) Console.WriteLine("Unhandled in the message loop: " & e.Exception.ToString())
        ' File dialogs open in this folder: one that Mono's settings kept from an earlier run may be gone, and a dialog
        ' opened there answers its Save or Open with a message box that the answerer, still inside its tick, never sees.
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetMethod("SetValue").Invoke(Nothing, {"FileDialog", "LastFolder", Environment.CurrentDirectory})
        Answerer.Start()
        Form = New zenmeFen.MainForm()
        Form.Show()
        Pump(300)
        Form.ComPortListBox.SelectedItem = Environment.GetEnvironmentVariable("RADIO_PORT")
        Form.A_Connect.PerformClick()
        Pump(300)
    End Sub

    <OneTimeTearDown>
    Public Sub Finish()
        Form.TimerDial.Enabled = False
        Form.Dispose()
    End Sub

    ''' <summary>Lets the form run: timers tick and events are handled for ms milliseconds.</summary>
    Public Shared Sub Pump(Optional ms As Integer = 100)
        Dim till = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < till
    End Sub

    ''' <summary>Queues the answers to the next dialogs: a DialogResult for a message box, a path for a file dialog.
    ''' A message box with no answer queued takes its first button.</summary>
    Public Shared Sub Answer(ParamArray replies() As Object)
        For Each r In replies
            Rig.Replies.Enqueue(r)
        Next
    End Sub

    Private Shared Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms
            Dim t = f.GetType()
            If t.Name = "MessageBoxForm" AndAlso f.Visible Then
                Said.Add(CStr(Field(f, "msgbox_text")))
                Dim reply = If(Replies.Count > 0 AndAlso TypeOf Replies.Peek() Is DialogResult, CType(Replies.Dequeue(), DialogResult), DialogResult.None)
                If reply = DialogResult.None Then
                    CType(Field(f, "buttons"), Button())(0).PerformClick()
                Else
                    t.GetMethod(reply.ToString() & "Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {Nothing, EventArgs.Empty})
                End If
                Return
            ElseIf t.Name = "DialogForm" AndAlso f.Visible Then
                Dim owner = Field(f, "owner")
                If TypeOf owner Is FileDialog AndAlso Replies.Count > 0 AndAlso TypeOf Replies.Peek() Is String Then
                    CType(Field(owner, "fileNameComboBox"), ComboBox).Text = CStr(Replies.Dequeue())
                    CType(Field(owner, "openSaveButton"), Button).PerformClick()
                    Return
                End If
                ' A dialog no one answers is closed after 20 s: the test fails instead of waiting forever.
                If f IsNot Unanswered Then
                    Unanswered = f : UnansweredSince = Date.Now
                ElseIf Date.Now > UnansweredSince.AddSeconds(20) Then
                    f.Close()
                    Return
                End If
            End If
        Next
    End Sub

    Public Shared Function Field(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do Until t Is Nothing
            Dim fi = t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If fi IsNot Nothing Then Return fi.GetValue(o)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    ''' <summary>Runs a private member of the form (a handler the user reaches without a control of its own).</summary>
    Public Shared Function Invoke(name As String, ParamArray args() As Object) As Object
        Return GetType(zenmeFen.MainForm).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Form, args)
    End Function

    ''' <summary>Waits, without letting the form run, until the radio has taken every command sent so far: its log
    ''' stays still for 0.2 s (at most 3 s, as a background worker may keep sending).</summary>
    Public Shared Sub Settle()
        Dim n = -1, quiet = 0, till = Date.Now.AddSeconds(3)
        Do Until quiet = 4 OrElse Date.Now > till
            Thread.Sleep(50)
            Dim lines = Mark()
            quiet = If(n = lines, quiet + 1, 0)
            n = lines
        Loop
    End Sub

    ''' <summary>What the stand-in radio holds under a key (a command with its selector, e.g. "FA", "MD0", "EX001").</summary>
    Public Shared Function Radio(key As String) As String
        Settle()
        Dim json = File.ReadAllText(Environment.GetEnvironmentVariable("RADIO_STATE"))
        Return Regex.Match(json, """" & key & """: ""([^""]*)""").Groups(1).Value
    End Function

    ''' <summary>The commands the radio received since the mark (a line count of its log, from Mark()).</summary>
    Public Shared Function Sent(Optional since As Integer = 0) As String()
        Settle()
        Dim lines = File.ReadAllLines(Environment.GetEnvironmentVariable("RADIO_LOG"))
        Return lines.Skip(since).ToArray()
    End Function

    Public Shared Function Mark() As Integer
        Return File.ReadAllLines(Environment.GetEnvironmentVariable("RADIO_LOG")).Length
    End Function

    ''' <summary>Runs the action with a desktop opener (xdg-open) that notes the file it is given; returns that file.</summary>
    Public Shared Function Opened(action As Action) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "zenmefen-opener-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllText(dir & "/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" > """ & dir & "/opened""" & vbLf)
        Process.Start("chmod", "+x " & dir & "/xdg-open").WaitForExit()
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", dir & ":" & searchPath)
        Try
            action()
            Dim till = Date.Now.AddSeconds(5)
            Do Until File.Exists(dir & "/opened") OrElse Date.Now > till
                Pump(50)
            Loop
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
        Return File.ReadAllText(dir & "/opened").Trim()
    End Function

    ''' <summary>Shows a tab page as a user does, by selecting it.</summary>
    Public Shared Sub ShowTab(page As TabPage)
        Form.A_TabControl.SelectedTab = page
        Pump(200)
    End Sub
End Class

''' <summary>Each test starts with no answers queued: answers a failed test left don't meet the next test's dialogs.</summary>
<AttributeUsage(AttributeTargets.Assembly)>
Public Class FreshAnswersAttribute
    Inherits Attribute
    Implements ITestAction

    Public Sub BeforeTest(test As Interfaces.ITest) Implements ITestAction.BeforeTest
        Rig.Replies.Clear()
    End Sub

    Public Sub AfterTest(test As Interfaces.ITest) Implements ITestAction.AfterTest
    End Sub

    Public ReadOnly Property Targets As ActionTargets Implements ITestAction.Targets
        Get
            Return ActionTargets.Test
        End Get
    End Property
End Class
