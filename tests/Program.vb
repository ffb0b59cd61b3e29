''' <summary>The program, started once for all the tests by its own entry point, on a window thread of its own.</summary>
Public Class StartedProgram

    Public ReadOnly WindowThread As New Thread(Sub() GetType(CodeAlg).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))

    Public Sub New()
        WindowThread.IsBackground = True
        WindowThread.SetApartmentState(ApartmentState.STA)
        WindowThread.Start()
        WaitFor(Function() RunProj.f IsNot Nothing AndAlso Not RunProj.isINITIALIZATED)
        ' Runs once the window's message loop does, after the rest of Initial.
        OnWindow(Sub() Return)
    End Sub

End Class

''' <summary>What the tests use to reach the program: its window's thread and its list of clients.</summary>
Public Module TheProgram

    Public Function OnWindow(Of T)(work As Func(Of T)) As T
        Return CType(Окно10Окно10.Invoke(work), T)
    End Function

    Public Sub OnWindow(work As Action)
        Окно10Окно10.Invoke(work)
    End Sub

    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(10)
        Do Until condition()
            Assert.True(Date.Now < until, "waited 10 s in vain")
            Thread.Sleep(20)
        Loop
    End Sub

    Public Function ListedClients() As String()
        Return OnWindow(Function() Окно10Большой_список10.Items.Cast(Of String)().ToArray())
    End Function

    ''' <summary>Calls a protected method of the control, as the control itself does on an event or a window message.</summary>
    Public Sub Raise(control As Control, method As String, argument As Object)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {argument})
    End Sub

End Module

''' <summary>A chat client on 127.0.0.1, at the server's RemotePort, speaking the server's protocol.</summary>
Public Class TestClient
    Implements IDisposable

    Private ReadOnly connection As New TcpClient("127.0.0.1", CInt(Окно10КлиентСервер10.Props.RemotePort)) With {.ReceiveTimeout = 10000}
    Private ReadOnly writer As New BinaryWriter(connection.GetStream())
    Private ReadOnly reader As New BinaryReader(connection.GetStream())

    ''' <summary>Connects, gives the name, and waits until the window lists it.</summary>
    Public Sub New(name As String)
        Send(name)
        WaitFor(Function() ListedClients().Contains(name))
    End Sub

    Public Sub Send(text As String)
        writer.Write("text")
        writer.Write(text)
    End Sub

    Public Sub SendFile(name As String, bytes As Byte())
        writer.Write("file")
        writer.Write(name)
        writer.Write(bytes.Length)
        writer.Write(bytes)
    End Sub

    ''' <summary>The next message: a text, or a file's name and bytes.</summary>
    Public Function Receive() As (Kind As String, Text As String, Bytes As Byte())
        If reader.ReadString() = "file" Then Return ("file", reader.ReadString(), reader.ReadBytes(reader.ReadInt32()))
        Return ("text", reader.ReadString(), Nothing)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        connection.Close()
    End Sub

End Class

''' <summary>The program runs once for all the tests, so the test that closes it runs last.</summary>
Public Class CloseLast
    Implements ITestCaseOrderer

    Public Function OrderTestCases(Of TTestCase As ITestCase)(testCases As IEnumerable(Of TTestCase)) As IEnumerable(Of TTestCase) Implements ITestCaseOrderer.OrderTestCases
        Return testCases.OrderBy(Function(test) test.TestMethod.Method.Name = NameOf(ChatServerTests.ClosingTheMainWindowEndsTheProgram))
    End Function

End Class
