Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' The photo service stand-in of stubs/, started once for the whole run: the program's client is
''' Shared, so every test talks to the same service, whose state grows from test to test.
''' </summary>
Public Class ServiceFixture
    Implements IDisposable

    Public Const LoginName As String = "tester"
    Public Const Password As String = "secret"
    Public Shared Url As String
    Public Shared Photos As String
    Private ReadOnly service As Process

    Public Sub New()
        Dim port As Integer = FreePort()
        Photos = Path.Combine(Path.GetTempPath(), "zfolio-photos-" & Guid.NewGuid().ToString("N"))
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PhotoService.exe")
        service = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} {2} {3} ""{4}""", exe, port, LoginName, Password, Photos)) With {.UseShellExecute = False})
        Url = "http://127.0.0.1:" & port & "/api"
        Dim deadline As Date = Now.AddSeconds(20)
        While True
            Try
                Using c As New TcpClient("127.0.0.1", port)
                End Using
                Exit While
            Catch ex As SocketException
                If Now > deadline Then Throw
                Threading.Thread.Sleep(100)
            End Try
        End While
        SignedInSettings()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        service.Kill()
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ServiceFixture)
End Class

Public Module Helpers
    Public Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>
    ''' Empties the program's settings and sets ServiceURL and the given name/value pairs.
    ''' </summary>
    Public Sub ResetSettings(ByVal ParamArray nameValues() As Object)
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\ZFolio", False)
        WriteToRegistry("ServiceURL", ServiceFixture.Url)
        For i As Integer = 0 To nameValues.Length - 1 Step 2
            WriteToRegistry(nameValues(i), nameValues(i + 1))
        Next
    End Sub

    ''' <summary>
    ''' Settings with the stand-in's account saved, as the Options dialog saves them.
    ''' </summary>
    Public Sub SignedInSettings(ByVal ParamArray nameValues() As Object)
        ResetSettings(New Object() {"Username", ServiceFixture.LoginName, "Password", Text.Encoding.UTF8.GetBytes(ServiceFixture.Password)}.Concat(nameValues).ToArray())
    End Sub

    ''' <summary>
    ''' Starts the program as "ZFolio.exe args" would: the main form built and shown.
    ''' </summary>
    Public Function StartProgram(ByVal ParamArray args() As String) As ZFolio
        Dim app As Object = GetType(ZFolio).Assembly.GetType("ZFolio.My.MyProject").GetProperty("Application", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(app, New ReadOnlyCollection(Of String)(args))
        Dim form As New ZFolio
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Pumps messages until the condition holds, for at most 20 seconds.
    ''' </summary>
    Public Sub Pump(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(20)
        While Not condition()
            If Now > deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' What a user does with the mouse or keyboard, raised through the control's own event method.
    ''' </summary>
    Public Sub UserDoes(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
        Application.DoEvents()
    End Sub

    Public Function NodeClick(ByVal node As TreeNode, ByVal button As MouseButtons, Optional ByVal clicks As Integer = 1) As TreeNodeMouseClickEventArgs
        Return New TreeNodeMouseClickEventArgs(node, button, clicks, node.Bounds.X + 2, node.Bounds.Y + 2)
    End Function

    Public Function FileDrop(ByVal ParamArray files() As String) As DragEventArgs
        Return New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
    End Function

    Public Function FindNode(ByVal nodes As TreeNodeCollection, ByVal text As String) As TreeNode
        For Each n As TreeNode In nodes
            If n.Text = text Then Return n
            Dim found As TreeNode = FindNode(n.Nodes, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Public Function NewJpg(ByVal name As String, ByVal size As Integer) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "zfolio-files")
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, name)
        Dim bytes(size - 1) As Byte
        Call New Random().NextBytes(bytes)
        IO.File.WriteAllBytes(file, bytes)
        Return file
    End Function
End Module

''' <summary>
''' Answers the dialogs the program opens, in order, as a user would: each step waits for a form of
''' the named type (MessageBoxForm for a MsgBox) and acts on it. The message texts seen are kept.
''' A timer does not tick again while its own handler runs, so each answer starts another one
''' for the dialogs that the answer itself opens.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Private ReadOnly steps As New Queue(Of KeyValuePair(Of String, Action(Of Form)))
    Private ReadOnly timers As New List(Of Timer)
    Public ReadOnly Messages As New List(Of String)

    Public Function Answer(ByVal formType As String, ByVal action As Action(Of Form)) As Dialogs
        steps.Enqueue(New KeyValuePair(Of String, Action(Of Form))(formType, action))
        If timers.Count = 0 Then StartTimer()
        Return Me
    End Function

    Private Sub StartTimer()
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf Tick
        timers.Add(timer)
        timer.Start()
    End Sub

    ''' <summary>
    ''' A MsgBox, answered with the button labelled with the result ("Yes", "No", "Cancel", "OK"):
    ''' Mono's message box buttons do not all carry their own DialogResult.
    ''' </summary>
    Public Function Message(ByVal result As DialogResult) As Dialogs
        Return Answer("MessageBoxForm", Sub(f) Click(f, result))
    End Function

    Public Shared Sub Click(ByVal f As Form, ByVal result As DialogResult)
        For Each c As Control In f.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = result.ToString() Then
                DirectCast(c, Button).PerformClick()
                Exit Sub
            End If
        Next
        Throw New InvalidOperationException("No " & result.ToString() & " button")
    End Sub

    Public ReadOnly Property Done As Boolean
        Get
            Return steps.Count = 0
        End Get
    End Property

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        If steps.Count = 0 Then Exit Sub
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.GetType().Name = steps.Peek().Key Then
                If f.GetType().Name = "MessageBoxForm" Then
                    Messages.Add(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                End If
                StartTimer()
                steps.Dequeue().Value.Invoke(f)
                Exit Sub
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each timer As Timer In timers
            timer.Dispose()
        Next
    End Sub
End Class
