' A stand-in chat client, for trying the server by hand; the real chat clients are other programs.
' mono ChatClient.exe NAME [HOST] [PORT], with host and port 127.0.0.1 and 8080 when left out.
' It gives its name, sends each line typed as one message, prints every message it receives,
' saves every file it receives into the current folder, and ends on "~~Отключиться!".
Module Program

    Sub Main(args As String())
        Dim connection As New TcpClient(If(args.Length > 1, args(1), "127.0.0.1"), If(args.Length > 2, CInt(args(2)), 8080))
        Dim writer As New BinaryWriter(connection.GetStream())
        Dim receiving As New Threading.Thread(Sub() Receive(New BinaryReader(connection.GetStream())))
        receiving.Start()
        For Each line In {args(0)}.Concat(ReadLines())
            writer.Write("text")
            writer.Write(line)
        Next
        receiving.Join()
    End Sub

    Iterator Function ReadLines() As IEnumerable(Of String)
        Dim line = Console.ReadLine()
        Do While line IsNot Nothing
            Yield line
            line = Console.ReadLine()
        Loop
    End Function

    Sub Receive(reader As BinaryReader)
        Try
            Do
                If reader.ReadString() = "file" Then
                    Dim name = Path.GetFileName(reader.ReadString())
                    File.WriteAllBytes(name, reader.ReadBytes(reader.ReadInt32()))
                    Console.WriteLine("Файл: " & name)
                Else
                    Dim text = reader.ReadString()
                    Console.WriteLine(text)
                    If text = "~~Отключиться!" Then Exit Do
                End If
            Loop
        Catch ex As IOException
            Console.WriteLine("Сервер закрыл соединение")
        End Try
        Environment.Exit(0)
    End Sub

End Module
