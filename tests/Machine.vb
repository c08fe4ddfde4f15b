Imports System.IO
Imports System.Net
Imports System.Reflection

' What the tests share: the stand-in server on a copy of its data, the user's folders moved into a temporary
' folder that is removed at the end, and the means to raise a control's events as the user's mouse does.
' Mono here hands an address given to Process.Start to the program of that name on PATH (it no longer tries
' xdg-open), so the addresses that the tests expect are small scripts that write down that they were opened.
<CollectionDefinition("BelvaNo")>
Public Class Machine
    Implements ICollectionFixture(Of Machine), IDisposable

    Public Shared ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), "belvano-tests-" & Guid.NewGuid().ToString("N"))
    Public Shared ReadOnly Data As String = Path.Combine(Temp, "www")
    Public Shared ReadOnly Site As String = Path.Combine(Data, "www.stationplayer.example")
    Public Shared ReadOnly Cache As String = Path.Combine(Temp, "config", "belvano")
    Public Shared ReadOnly Opened As New List(Of Form)
    Private Shared ReadOnly Browser As String = Path.Combine(Temp, "bin")
    Public Shared Server As StandInServer.StandInServer
    Private Shared answering As Timer

    Public Sub New()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Temp, "config"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Temp, "data"))
        Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "server", "www")
        For Each file As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim target As String = Path.Combine(Data, file.Substring(source.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.Copy(file, target)
        Next
        For Each address As String In {"http://www.stationplayer.example", "https://www.facebook.com/pages/StationPlayer/100000000000000", "http://www.news.example/1", "file:///etc/hosts"}
            Dim script As String = Browser & "/" & address
            Directory.CreateDirectory(Path.GetDirectoryName(script))
            IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$0"" >> " & Path.Combine(Temp, "opened.txt") & vbLf)
            Process.Start("chmod", "+x " & script).WaitForExit()
        Next
        Environment.SetEnvironmentVariable("PATH", Browser & ":" & Environment.GetEnvironmentVariable("PATH"))
        Server = New StandInServer.StandInServer(Data, 0)
        Server.Start()
        Online()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Stop()
        Directory.Delete(Temp, True)
    End Sub

    ' Points the program's web requests at the stand-in server, as http_proxy does when it is started.
    Public Shared Sub Online()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", Server.Port)
    End Sub

    ' Points them at a port where nothing listens: no host answers.
    Public Shared Sub Offline()
        Dim closed As New Sockets.TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", CType(closed.LocalEndpoint, IPEndPoint).Port)
        closed.Stop()
    End Sub

    ' Settings back at their defaults, then the main window opened as My.Application opens it.
    Public Shared Function Open() As BelvaNoMain
        BelvaNo.My.MySettings.Default.Reset()
        Return Reopen()
    End Function

    ' The main window opened again, with the settings that the last one saved.
    Public Shared Function Reopen() As BelvaNoMain
        BelvaNo.My.MySettings.Default.Reload()
        Dim form As New BelvaNoMain()
        Opened.Add(form)
        form.Show()
        Pump(50)
        Return form
    End Function

    Public Shared Sub CloseAll()
        For Each form As Form In Opened.Concat(Application.OpenForms.Cast(Of Form)()).ToList()
            form.Dispose()
        Next
        Opened.Clear()
        answering?.Dispose()
        Online()
    End Sub

    Public Shared Sub Pump(milliseconds As Integer)
        PumpUntil(Function() False, milliseconds)
    End Sub

    Public Shared Function PumpUntil(done As Func(Of Boolean), Optional milliseconds As Integer = 5000) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        While Not done()
            If clock.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return True
    End Function

    ' Calls a control's protected On... method, which raises the event as the user's action does.
    Public Shared Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Public Shared Sub Click(target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    Public Shared Sub Mouse(target As Object, method As String, button As MouseButtons, Optional x As Integer = 0, Optional y As Integer = 0)
        Raise(target, method, New MouseEventArgs(button, 1, x, y, 0))
    End Sub

    ' The addresses handed to the user's browser since the last call.
    Public Shared Function Browsed() As String
        Dim record As String = Path.Combine(Temp, "opened.txt")
        PumpUntil(Function() IO.File.Exists(record), 2000)
        If Not IO.File.Exists(record) Then Return ""
        Pump(100)
        Dim text As String = IO.File.ReadAllText(record).Trim().Replace(Browser & "/", "")
        IO.File.Delete(record)
        Return text
    End Function

    ' Answers each message box that opens with OK, and gives back what they said.
    Public Shared Function AnswerMessages() As List(Of String)
        Dim said As New List(Of String)
        answering = New Timer With {.Interval = 100, .Enabled = True}
        AddHandler answering.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    said.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                    box.Close()
                Next
            End Sub
        Return said
    End Function
End Class

' Each test class closes the windows its tests opened.
Public MustInherit Class WindowTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Machine.CloseAll()
    End Sub
End Class
