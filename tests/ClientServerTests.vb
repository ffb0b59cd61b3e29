Partial Public Class ChatServerTests

    <Fact>
    Public Sub AClientIsListedWhileConnectedAndDroppedWhenItLeaves()
        ' The TestClient constructor sends the name and waits until the window lists it, so this
        ' check needs no wait of its own.
        Using client As New TestClient("Алиса")
            Assert.Contains("Алиса", ListedClients())
        End Using
        ' Leaving the Using closes the connection, but the server drops the name only later, so
        ' the check is polled and fails after 10 s.
        WaitFor(Function() Not ListedClients().Contains("Алиса"))
    End Sub

    <Fact>
    Public Sub ACommandReachesReceivedcommandAndItsHandlerNotTheLog()
        Using client As New TestClient("Гоша")
            ' The server handles the command asynchronously, so the test polls the memory's Value
            ' for "Гоша," before checking what the window recorded.
            client.Send("~~Пол ~~ Гоша ~~ М")
            WaitFor(Function() MemoryValue(Окно10ПамятьМужчины0).Contains("Гоша,"))
            Assert.Equal("~~Пол ~~ Гоша ~~ М", OnWindow(Function() Окно10КлиентСервер10.Props.ReceivedCommand))
            ' The command's text goes to ReceivedCommand, and no part of it may appear in
            ' TextBoxLog.
            Assert.DoesNotContain("~~Пол", OnWindow(Function() Окно10КлиентСервер10.Props.TextBoxLog))
        End Using
    End Sub

    <Fact>
    Public Sub TextFromAClientShowsInTheLogWithItsName()
        Using client As New TestClient("Борис")
            client.Send("Всем привет")
            WaitFor(Function() OnWindow(Function() Окно10КлиентСервер10.Props.TextBoxLog).Contains("Борис: Всем привет"))
        End Using
    End Sub

    <Fact>
    Public Sub AFileFromAClientLandsInTheDownloadsFolder()
        ' A fresh Guid gives 16 different bytes on each run, so a file left from an earlier run
        ' cannot pass the comparison.
        Dim bytes = Guid.NewGuid().ToByteArray()
        Using client As New TestClient("Вера")
            client.SendFile("отчёт.bin", bytes)
            WaitFor(Function() OnWindow(Function() Окно10КлиентСервер10.Props.TextBoxLog).Contains("Вера: файл отчёт.bin"))
        End Using
        Assert.Equal(bytes, File.ReadAllBytes(Path.Combine(RunProj.pPath, "Файлы", "отчёт.bin")))
    End Sub

    <Fact>
    Public Sub SendtoclientReachesEachNamedClientAndNoOther()
        Using dima As New TestClient("Дима"), zhenya As New TestClient("Женя"), zoya As New TestClient("Зоя")
            ' Several names go in one string, each in quotes and separated by a space; a single
            ' name needs no quotes. Зоя's next message is "Только тебе", which proves the first
            ' message never reached her.
            OnWindow(Sub() Окно10КлиентСервер10.Props.Sendtoclient("""Дима"" ""Женя""", "Собрание в пять"))
            Assert.Equal("Собрание в пять", dima.Receive().Text)
            Assert.Equal("Собрание в пять", zhenya.Receive().Text)
            OnWindow(Sub() Окно10КлиентСервер10.Props.Sendtoclient("Зоя", "Только тебе"))
            Assert.Equal("Только тебе", zoya.Receive().Text)
        End Using
    End Sub

End Class
