Imports System.IO
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

<CollectionDefinition("Desktop")>
Public Class DesktopCollection
    Implements ICollectionFixture(Of Desktop)
End Class

''' <summary>
''' Runs WD400's windows on one UI thread, as the program does, with the datalogger stand-in linked
''' to COM3 in the run folder and an FTP server on 127.0.0.1. What the program writes goes to a
''' temporary home. Dialogs that a job opens are answered by a person: the answers given to Press,
''' tried in order on each tick of a timer that runs inside the dialogs' own message loops.
''' </summary>
Public Class Desktop
    Implements IDisposable

    Public Shared Home As String
    Public Shared FtpPort As Integer
    Public Shared FtpFolder As String
    Public Shared ReadOnly Messages As New List(Of String)

    ''' <summary>The datalogger stand-in, as a command for socat to run.</summary>
    Public Shared ReadOnly DataloggerStandIn As String = "mono " & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Datalogger.exe")

    Private Shared ui As Control
    Private Shared ReadOnly answers As New List(Of Func(Of Form, Boolean))
    Private Shared ReadOnly servers As New List(Of Process)

    Public Sub New()
        Home = Path.Combine(Path.GetTempPath(), "wd400-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Home, "config"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Home, "data"))
        Environment.CurrentDirectory = Home

        Plug("COM3", DataloggerStandIn)
        FtpFolder = Path.Combine(Home, "ftp")
        Directory.CreateDirectory(FtpFolder)
        Dim probe As New TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FtpPort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        StartServer("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & FtpPort & " -w -u wd400 -P secret -d " & FtpFolder)
        Dim ready As Date = Now.AddSeconds(20)
        Do Until Listening(FtpPort)
            If Now > ready Then Throw New TimeoutException("The FTP server did not start.")
            Thread.Sleep(100)
        Loop

        Dim started As New ManualResetEvent(False)
        Dim worker As New Thread(
            Sub()
                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                ui = New Control()
                Dim handle As IntPtr = ui.Handle
                Dim person As New Windows.Forms.Timer With {.Interval = 100}
                AddHandler person.Tick, AddressOf Answer
                person.Start()
                started.Set()
                Application.Run()
            End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.IsBackground = True
        worker.Start()
        started.WaitOne()
    End Sub

    Private Shared Function StartServer(ByVal program As String, ByVal arguments As String) As Process
        servers.Add(Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False}))
        Return servers.Last()
    End Function

    ''' <summary>Links a device, a command that socat runs, to a port in the run folder.</summary>
    Public Shared Function Plug(ByVal port As String, ByVal device As String) As Process
        Dim socat As Process = StartServer("socat", "pty,link=" & port & ",raw,echo=0 ""EXEC:" & device & """")
        Dim ready As Date = Now.AddSeconds(20)
        Do Until File.Exists(port)
            If Now > ready Then Throw New TimeoutException("No device came up on " & port & ".")
            Thread.Sleep(100)
        Loop
        Return socat
    End Function

    Private Shared Function Listening(ByVal port As Integer) As Boolean
        Try
            Using client As New TcpClient("127.0.0.1", port)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        OnUi(Sub() Global.WD400.My.MyProject.Forms.Form1 = Nothing)
        For Each server As Process In servers
            If Not server.HasExited Then server.Kill()
        Next
        Directory.Delete(Home, True)
    End Sub

    ''' <summary>Runs a test's steps on the UI thread and waits for them.</summary>
    Public Shared Sub OnUi(ByVal steps As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim result As IAsyncResult = ui.BeginInvoke(
            Sub()
                Try
                    steps()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                End Try
            End Sub)
        If Not result.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The window did not answer.")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>The program's main window, opened as the program opens it.</summary>
    Public Shared Function Program() As Global.WD400.Form1
        Dim form As Global.WD400.Form1 = Global.WD400.My.MyProject.Forms.Form1
        If Not form.Visible Then form.Show()
        Return form
    End Function

    ''' <summary>Closes the program and opens it again.</summary>
    Public Shared Function Restart() As Global.WD400.Form1
        Global.WD400.My.MyProject.Forms.Form1 = Nothing
        Return Program()
    End Function

    ''' <summary>Whether a panel is the one in front.</summary>
    Public Shared Function InFront(ByVal panel As Control) As Boolean
        Return panel.Parent.Controls.GetChildIndex(panel) = 0
    End Function

    ''' <summary>A new file name in the temporary home.</summary>
    Public Shared Function Saved(ByVal name As String) As String
        Return Path.Combine(Home, Guid.NewGuid().ToString("N") & "-" & name)
    End Function

    ''' <summary>Presses a button that asks for a new file, and checks that it refuses with a message and writes nothing.</summary>
    Public Shared Sub Refuses(ByVal button As Button, ByVal message As String)
        Dim refused As String = Saved("refused")
        Press(button, Choose(refused), Reply(DialogResult.OK))
        Assert.Equal({message}, Messages)
        Assert.False(File.Exists(refused))
    End Sub

    ''' <summary>Clicks a button; the person answers, in order, the dialogs that it opens.</summary>
    Public Shared Sub Press(ByVal button As Button, ParamArray person As Func(Of Form, Boolean)())
        Answering(AddressOf button.PerformClick, person)
    End Sub

    ''' <summary>Does something on the UI thread; the person answers the dialogs that it opens.</summary>
    Public Shared Sub Answering(ByVal act As Action, ParamArray person As Func(Of Form, Boolean)())
        Messages.Clear()
        answers.Clear()
        answers.AddRange(person)
        act()
        Assert.True(answers.Count = 0, answers.Count & " answer(s) found no dialog; messages: " & String.Join(" | ", Messages))
    End Sub

    Private Shared Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        Dim dialog As Form = Nothing
        For Each open As Form In Application.OpenForms
            If open.Modal AndAlso open.Visible Then dialog = open
        Next
        If answers.Count = 0 Then
            If dialog Is Nothing Then Return
            Messages.Add("unexpected: " & Said(dialog))
            dialog.Close()
            Return
        End If
        ' Taken off first, so that a dialog which this answer opens meets the next one.
        Dim first As Func(Of Form, Boolean) = answers(0)
        answers.RemoveAt(0)
        Try
            If Not first(dialog) Then answers.Insert(0, first)
        Catch ex As Exception
            Messages.Add("failed: " & ex.Message)
            dialog?.Close()
        End Try
    End Sub

    Private Shared Function Said(ByVal dialog As Form) As String
        Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog)))
    End Function

    Private Shared Iterator Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild As Control In Controls(child)
                Yield grandchild
            Next
        Next
    End Function

    ''' <summary>Reads a message box and presses its button with the given result.</summary>
    Public Shared Function Reply(ByVal result As DialogResult) As Func(Of Form, Boolean)
        Return Function(dialog)
                   If dialog Is Nothing OrElse dialog.GetType().Name <> "MessageBoxForm" Then Return False
                   Messages.Add(Said(dialog))
                   Controls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = result.ToString()).PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Types file names into a file dialog (several are quoted) and presses Open or Save.</summary>
    Public Shared Function Choose(ParamArray files As String()) As Func(Of Form, Boolean)
        Return Function(dialog)
                   Dim name As ComboBox = FileNameBox(dialog)
                   If name Is Nothing Then Return False
                   name.Text = If(files.Length = 1, files(0), String.Join(" ", files.Select(Function(f) """" & f & """")))
                   Controls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Presses a file dialog's Cancel button.</summary>
    Public Shared Function Cancel() As Func(Of Form, Boolean)
        Return Function(dialog)
                   If FileNameBox(dialog) Is Nothing Then Return False
                   Controls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Cancel").PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Reads the file name that a file dialog proposes, then presses its button.</summary>
    Public Shared Function Accept(ByVal proposed As Action(Of String)) As Func(Of Form, Boolean)
        Return Function(dialog)
                   Dim name As ComboBox = FileNameBox(dialog)
                   If name Is Nothing Then Return False
                   proposed(name.Text)
                   Return Choose(name.Text)(dialog)
               End Function
    End Function

    Private Shared Function FileNameBox(ByVal dialog As Form) As ComboBox
        If dialog Is Nothing Then Return Nothing
        Dim label As Label = Controls(dialog).OfType(Of Label)().FirstOrDefault(Function(l) l.Text = "File name:")
        If label Is Nothing Then Return Nothing
        Return Controls(dialog).OfType(Of ComboBox)().First(Function(c) c.Top = label.Top)
    End Function

    ''' <summary>Acts on a dialog of the given kind.</summary>
    Public Shared Function Within(Of T As Form)(ByVal act As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(dialog)
                   If TypeOf dialog IsNot T Then Return False
                   act(CType(dialog, T))
                   Return True
               End Function
    End Function

    ''' <summary>Acts once the window shows what is awaited, with no dialog open.</summary>
    Public Shared Function Once(ByVal awaited As Func(Of Boolean), ByVal act As Action) As Func(Of Form, Boolean)
        Return Function(dialog)
                   If dialog IsNot Nothing OrElse Not awaited() Then Return False
                   act()
                   Return True
               End Function
    End Function

End Class
