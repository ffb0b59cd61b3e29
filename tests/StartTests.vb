<TestCaseOrderer("CloseLast", "Tests")>
Partial Public Class ChatServerTests
    Implements IClassFixture(Of StartedProgram)

    ''' <summary>
    ''' xUnit creates the StartedProgram fixture once for the class and passes that same instance to
    ''' every test.
    ''' </summary>
    Private ReadOnly program As StartedProgram

    Public Sub New(program As StartedProgram)
        Me.program = program
    End Sub

    <Fact>
    Public Sub TheStartBuildsTheWindowWithEveryObjectRegistered()
        ' Dotted unique names resolve to the very objects the generated fields hold.
        Assert.Same(Окно10КлиентСервер10, RunProj.GetObjFromUniqName("Окно1.КлиентСервер1"))
        Assert.Same(_Полезные_объекты0_Текст0, RunProj.GetObjFromUniqName("_Полезные объекты._Текст"))
        OnWindow(Sub()
                     Assert.Equal("Сервер чата", Окно10Окно10.Text)
                     Assert.Equal(New Size(501, 357), Окно10Окно10.ClientSize)
                     Assert.True(Окно10Окно10.Visible)
                     Assert.Equal(New Rectangle(331, 6, 162, 264), Окно10Большой_список10.Bounds)
                     Assert.Equal(New Rectangle(335, 326, 158, 23), Окно10КнопкаФайл0.Bounds)
                     ' After startup, no ProgressForm may still be showing.
                     Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(form) TypeOf form Is ProgressForm AndAlso form.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowEndsTheProgram()
        ' This ends the program all the tests share, so CloseLast runs this test last.
        OnWindow(Sub() Окно10Окно10.Close())
        ' The window thread ends when the entry point returns; Join waits up to 10 s.
        Assert.True(program.WindowThread.Join(10000))
        Assert.True(proj.isCLOSING)
    End Sub

End Class
