' Declares the objects of one window, its client-server object and a second window with its helper
' objects, then handles their events. Both windows close the same way. Disposing a window whose
' MainForm passes DaOrNet sets proj.isCLOSING and exits the application. FormClosing cancels the
' close when CancelClose is set, exits for a main window or a closing project, and otherwise hides
' the window. A change in the client count copies the client names into the big list inside an
' event object, which Zavershit completes.
Partial Module CodeAlg

    Public WithEvents Окно10Окно10 As New runF

    Public WithEvents Окно10КлиентСервер10 As New runCS

    Public WithEvents _Полезные_объекты0_Полезные_объекты0 As New runF

    Public Окно10Большой_список10 As New runLB

    Public Окно10ТекстФайл0 As New runT

    Public Окно10Всплывающее_меню10 As New runCM

    Public Окно10Окно_открытия10 As New runOD

    ''' <summary>
    ''' With As New, each of the six names gets its own runM instance, not one shared object.
    ''' </summary>
    Public Окно10ПамятьМужчины0, Окно10ПамятьЖенщины0, Окно10ПамятьИмяКл0, Окно10ПамятьПол0, Окно10ПамятьИмяКл20,
        Окно10ПамятьIp0 As New runM

    Public _Полезные_объекты0_Экран0, _Полезные_объекты0_Файлы_и_папки0, _Полезные_объекты0_Прерывания0,
        _Полезные_объекты0_Система0, _Полезные_объекты0_Реестр0, _Полезные_объекты0_Вызвать_событие0,
        _Полезные_объекты0_Текст0, _Полезные_объекты0_Показать_сообщение0, _Полезные_объекты0_Дата0,
        _Полезные_объекты0_Расширенные_возможности0 As New runP

    Sub Окно10Окно10_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        ' isCLOSING is set before Exit so that FormClosing handlers raised during shutdown take
        ' their exit branch instead of cancelling.
        If DaOrNet(Окно10Окно10.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Sub Окно10Окно10_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        'Запретить закрыватться может любой через глобальные переменные проекта  такой что пользователь нечего не может сделать
        If DaOrNet(Окно10Окно10.Props.CancelClose) Then
            e.Cancel = True
        ElseIf UCase(Окно10Окно10.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            Окно10Окно10.Hide()
            Application.Exit()
        Else
            ' A window that is not main is only hidden. Cancelling the close keeps the same
            ' instance available to be shown again.
            e.Cancel = True
            Окно10Окно10.Hide()
        End If
    End Sub

    Sub Окно10ТекстСообщения0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' When TextBoxAllow returns True, Handled suppresses the typed character.
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    Sub Окно10ТекстФайл0_KeyPressNado(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.Handled = TextBoxAllow(sender, e)
    End Sub

    Sub _Полезные_объекты0_Полезные_объекты0_DisposedEnd(ByVal sender As Object, ByVal e As System.EventArgs)
        If DaOrNet(_Полезные_объекты0_Полезные_объекты0.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' This window repeats the Окно10Окно10 closing logic for its own properties.
    ''' </summary>
    Sub _Полезные_объекты0_Полезные_объекты0_FormClosingNado(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        'Запретить закрыватться может любой через глобальные переменные проекта  такой что пользователь нечего не может сделать
        If DaOrNet(_Полезные_объекты0_Полезные_объекты0.Props.CancelClose) Then
            e.Cancel = True
        ElseIf UCase(_Полезные_объекты0_Полезные_объекты0.Props.MainForm) = UCase(trans("Да", False, False, False, False)) Or proj.isCLOSING Then
            _Полезные_объекты0_Полезные_объекты0.Hide()
            Application.Exit()
        Else
            e.Cancel = True
            _Полезные_объекты0_Полезные_объекты0.Hide()
        End If
    End Sub

    Sub Окно10КлиентСервер10_Countchanged(sender As Object, e As WinsockCollectionCountChangedEventArgs)
        ' The handler does nothing while RunProj.isINITIALIZATED is True.
        If RunProj.isINITIALIZATED Then Exit Sub
        'Новый объект событие
        Dim mysob As New PropertysSobyt(Окно10КлиентСервер10.MyObj, e, Nothing, "Изменилось число клиентов")
        ' The objects are looked up by unique name, not through the module fields. Items is
        ' replaced as a whole with Clientsnames.
        RunProj.GetObjFromUniqName("Окно1.Большой список1").Props.Items = RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Clientsnames
        mysob.Zavershit()
    End Sub


End Module
