Partial Public Class ChatServerTests

    ''' <summary>
    ''' Value is read on the window thread, like every other control access.
    ''' </summary>
    Private Function MemoryValue(memory As runM) As String
        Return OnWindow(Function() memory.Props.Value)
    End Function

    <Fact>
    Public Sub ThePolCommandKeepsAnyOtherThanMAmongTheWomen()
        Using rita As New TestClient("Рита")
            ' Any letter other than "М" files the name under Окно10ПамятьЖенщины0.
            rita.Send("~~Пол ~~ Рита ~~ Ж")
            WaitFor(Function() MemoryValue(Окно10ПамятьЖенщины0).Contains("Рита,"))
            Assert.DoesNotContain("Рита,", MemoryValue(Окно10ПамятьМужчины0))
        End Using
    End Sub

    <Fact>
    Public Sub TheInfoCommandAnswersTheAskerWithGenderAndIp()
        Using vasya As New TestClient("Вася"), petya As New TestClient("Петя"), asya As New TestClient("Ася")
            vasya.Send("~~Пол ~~ Вася ~~ М")
            WaitFor(Function() MemoryValue(Окно10ПамятьМужчины0).Contains("Вася,"))
            asya.Send("~~Пол ~~ Ася ~~ Ж")
            WaitFor(Function() MemoryValue(Окно10ПамятьЖенщины0).Contains("Ася,"))
            petya.Send("~~ДайИнформациюОб ~~ Ася ~~ Петя")
            ' The reply is one text with its lines joined by vbCrLf and gives the asker the gender
            ' and the client's IP.
            Assert.Equal("~~ИнформацияОб ~~ Информация о ""Ася""" & vbCrLf & "Пол: Женский" & vbCrLf & "Ip: 127.0.0.1", petya.Receive().Text)
            petya.Send("~~ДайИнформациюОб ~~ Вася ~~ Петя")
            Assert.Equal("~~ИнформацияОб ~~ Информация о ""Вася""" & vbCrLf & "Пол: Мужской" & vbCrLf & "Ip: 127.0.0.1", petya.Receive().Text)
            petya.Send("~~ДайИнформациюОб ~~ Незнакомка ~~ Петя")
            ' A name that no client gave still gets a reply, with "Женский" as the gender and an
            ' empty Ip.
            Assert.Equal("~~ИнформацияОб ~~ Информация о ""Незнакомка""" & vbCrLf & "Пол: Женский" & vbCrLf & "Ip: ", petya.Receive().Text)
        End Using
    End Sub

End Class
