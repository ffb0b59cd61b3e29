''' <summary>
''' The client-server component. As a server ("Сервер") it listens from Load on, on all of the
''' machine's addresses at RemotePort, and each client gives its name in its first message. The
''' socket work runs off the window's thread; the client list, the log and the events are handled
''' on it. README.md describes the wire protocol.
''' </summary>
Public Class ClientServer
    Inherits BaseObj

    Public RemoteHost, NameInNetwork, CommandSymbol, SentCommand, SentText, SentFile, PathForDownloads, RemotePort,
        ReceivedCommand, ReceivedText, ReceivedFile, HideSendingText, HideSendingFiles, HideComboBox, TextBoxString,
        ClientServerType, FileIsSent As String
    ''' <summary>The connected clients under the names they gave, in the order they joined.</summary>
    Private ReadOnly clients As New List(Of KeyValuePair(Of String, TcpClient))

    Public Event Countchanged(sender As Object, e As WinsockCollectionCountChangedEventArgs)
    Public Event Commandreceived(sender As Object, e As EventArgs)

    Public Sub New(ParamArray flags() As Boolean)
    End Sub

    ''' <summary>The text of the log, the component's visible part.</summary>
    Public Property TextBoxLog As String
        Get
            Return obj.Log.Text
        End Get
        Set(value As String)
            obj.Log.Text = value
        End Set
    End Property

    ''' <summary>The connected clients' names, in the form of ListToString.</summary>
    Public ReadOnly Property Clientsnames As String
        Get
            Return ListToString(clients.Select(Function(client) client.Key))
        End Get
    End Property

    Public Overrides Sub Load()
        MyBase.Load()
        If UCase(ClientServerType) = UCase("Сервер") Then
            Dim listener As New TcpListener(IPAddress.Any, CInt(RemotePort))
            listener.Start()
            Task.Run(Sub() Listen(listener))
        End If
    End Sub

    Private Sub Listen(listener As TcpListener)
        Do
            Dim connection = listener.AcceptTcpClient()
            Task.Run(Sub() Serve(connection))
        Loop
    End Sub

    ''' <summary>Takes the client's name, then its messages until it leaves.</summary>
    Private Sub Serve(connection As TcpClient)
        Using connection
            Dim reader As New BinaryReader(connection.GetStream())
            Try
                reader.ReadString()
                Dim name = reader.ReadString()
                ChangeClients(Sub() clients.Add(New KeyValuePair(Of String, TcpClient)(name, connection)))
                Try
                    Do
                        Receive(name, reader)
                    Loop
                Finally
                    ChangeClients(Sub() clients.RemoveAll(Function(client) client.Value Is connection))
                End Try
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ''' <summary>One message: a command, text for the log, or a file for PathForDownloads.</summary>
    Private Sub Receive(name As String, reader As BinaryReader)
        If reader.ReadString() = "file" Then
            Dim fileName = Path.GetFileName(reader.ReadString())
            Dim folder = Path.Combine(RunProj.pPath, PathForDownloads.TrimStart("\"c, "/"c))
            Directory.CreateDirectory(folder)
            File.WriteAllBytes(Path.Combine(folder, fileName), reader.ReadBytes(reader.ReadInt32()))
            OnWindowThread(Sub() obj.Log.AppendText(name & ": файл " & fileName & vbCrLf))
            Return
        End If
        Dim text = reader.ReadString()
        If text.StartsWith(CommandSymbol) Then
            OnWindowThread(Sub()
                               ReceivedCommand = text
                               RaiseEvent Commandreceived(obj, EventArgs.Empty)
                           End Sub)
        Else
            OnWindowThread(Sub() obj.Log.AppendText(name & ": " & text & vbCrLf))
        End If
    End Sub

    Private Sub ChangeClients(change As Action)
        OnWindowThread(Sub()
                           change()
                           RaiseEvent Countchanged(obj, New WinsockCollectionCountChangedEventArgs)
                       End Sub)
    End Sub

    Private Sub OnWindowThread(work As Action)
        CType(obj, Control).BeginInvoke(work)
    End Sub

    ''' <summary>Sends text to each connected client named in names: a list, or one bare name.</summary>
    Public Sub Sendtoclient(names As String, text As String)
        Send(names, Sub(writer)
                        writer.Write("text")
                        writer.Write(text)
                    End Sub)
    End Sub

    ''' <summary>Sends the file, its name and its bytes, to each connected client named in names.</summary>
    Public Sub Sendfiletoclient(names As String, filePath As String)
        Dim bytes As New Lazy(Of Byte())(Function() File.ReadAllBytes(filePath))
        Send(names, Sub(writer)
                        writer.Write("file")
                        writer.Write(Path.GetFileName(filePath))
                        writer.Write(bytes.Value.Length)
                        writer.Write(bytes.Value)
                    End Sub)
    End Sub

    Private Sub Send(names As String, message As Action(Of BinaryWriter))
        Dim named = ListFromString(names)
        For Each client In clients.Where(Function(item) named.Contains(item.Key))
            message(New BinaryWriter(client.Value.GetStream()))
        Next
    End Sub

    ''' <summary>The named client's remote IP address; "" when no client of that name is connected.</summary>
    Public Function GetclientIp(name As String) As String
        Dim client = clients.FirstOrDefault(Function(item) item.Key = name)
        Return If(client.Value Is Nothing, "", CType(client.Value.Client.RemoteEndPoint, IPEndPoint).Address.ToString())
    End Function

End Class

''' <summary>What Countchanged hands its handlers; they read the clients from Clientsnames.</summary>
Public Class WinsockCollectionCountChangedEventArgs
    Inherits EventArgs
End Class
