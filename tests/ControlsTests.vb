Partial Public Class ChatServerTests

    ''' <summary>
    ''' SelectedItems takes the whole selection as one string built by ListToString; with no names,
    ''' no client stays selected.
    ''' </summary>
    Private Sub SelectClients(ParamArray names() As String)
        Окно10Большой_список10.Props.SelectedItems = ListToString(names)
    End Sub

    <Fact>
    Public Sub SelectAllSelectsEveryClient()
        Using igor As New TestClient("Игорь"), katya As New TestClient("Катя")
            OnWindow(Sub()
                         ' The selection is cleared first, so only the button can make every count
                         ' match.
                         SelectClients()
                         Окно10КнопкаВыбратьВсех0.PerformClick()
                         Assert.Equal(Окно10Большой_список10.Items.Count, Окно10Большой_список10.SelectedItems.Count)
                     End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub SendAndEnterSendTheMessageToTheSelectedClientsOnly()
        Using lena As New TestClient("Лена"), misha As New TestClient("Миша")
            OnWindow(Sub()
                         SelectClients("Лена")
                         Окно10ТекстСообщения0.Text = "Привет"
                         Окно10КнопкаОтправить0.PerformClick()
                         ' After a send, the message box is emptied and keeps the focus, ready for
                         ' the next line.
                         Assert.Equal("", Окно10ТекстСообщения0.Text)
                         Assert.Same(Окно10ТекстСообщения0, Окно10Окно10.ActiveControl)
                         Окно10ТекстСообщения0.Text = "Ещё раз"
                         ' Enter in the message box sends like the Send button does, so this line
                         ' also goes to Лена.
                         Raise(Окно10ТекстСообщения0, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                         ' With nothing selected, "Никому" reaches no one, which is why Лена's
                         ' third message is "Обоим".
                         SelectClients()
                         Окно10ТекстСообщения0.Text = "Никому"
                         Окно10КнопкаОтправить0.PerformClick()
                         SelectClients("Лена", "Миша")
                         Окно10ТекстСообщения0.Text = "Обоим"
                         Окно10КнопкаОтправить0.PerformClick()
                     End Sub)
            Assert.Equal({"Привет", "Ещё раз", "Обоим"}, {lena.Receive().Text, lena.Receive().Text, lena.Receive().Text})
            Assert.Equal("Обоим", misha.Receive().Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheMessageBoxDropsTheKeysItsAllowInputForbids()
        ' OnKeyPress sets Handled to drop a key, so True means the box refused the character.
        Dim dropped = Function(key As Char)
                          Dim e As New KeyPressEventArgs(key)
                          Raise(Окно10ТекстСообщения0, "OnKeyPress", e)
                          Return e.Handled
                      End Function
        OnWindow(Sub()
                     Assert.False(dropped("a"c))
                     Окно10ТекстСообщения0.Props.AllowInput = "0123456789"
                     ' With only digits allowed, "a" is dropped, but "5" and Backspace pass.
                     ' AllowInput is set back to "Все" afterwards because every test shares one
                     ' program.
                     Assert.Equal(New Boolean() {True, False, False}, {dropped("a"c), dropped("5"c), dropped(ChrW(Keys.Back))})
                     Окно10ТекстСообщения0.Props.AllowInput = "Все"
                 End Sub)
    End Sub

    ''' <summary>Clicks Обзор, then answers the open-file dialog: Open with the path, or Cancel for Nothing.</summary>
    Private Sub Browse(answer As String)
        Окно10Окно10.BeginInvoke(New Action(Sub() Окно10КнопкаОбзор0.PerformClick()))
        ' The click was posted with BeginInvoke because the open-file dialog is modal: Invoke
        ' would not return until the dialog closed, and the test could never answer it.
        Dim dialog As Form = Nothing
        WaitFor(Function()
                    dialog = OnWindow(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(form) form.Modal AndAlso form.Visible))
                    Return dialog IsNot Nothing
                End Function)
        OnWindow(Sub()
                     Dim controls = AllControls(dialog).ToArray()
                     ' The empty combo box is taken to be the file-name field; the path typed
                     ' there is what Open accepts.
                     If answer IsNot Nothing Then controls.OfType(Of ComboBox)().First(Function(box) box.Text = "").Text = answer
                     ' The buttons are found by their captions, "Open" and "Cancel".
                     controls.OfType(Of System.Windows.Forms.Button)().First(Function(button) button.Text = If(answer Is Nothing, "Cancel", "Open")).PerformClick()
                 End Sub)
        ' Once the dialog hides, the click handler finishes on the window thread before any later
        ' OnWindow call runs there.
        WaitFor(Function() OnWindow(Function() Not dialog.Visible))
    End Sub

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        ' Depth-first: each child comes before its own descendants, so nested controls inside the
        ' dialog are reached too.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(AllControls(child)))
    End Function

    <Fact>
    Public Sub BrowsePutsTheChosenPathInTheFileBoxAndCancelLeavesIt()
        Dim chosen = Path.Combine(Path.GetTempPath(), "выбранный.txt")
        ' The open-file dialog accepts only an existing file by default, so the file is created
        ' first.
        File.WriteAllText(chosen, "")
        Browse(chosen)
        Assert.Equal(chosen, OnWindow(Function() Окно10ТекстФайл0.Text))
        OnWindow(Sub() Окно10ТекстФайл0.Text = "набранный путь")
        Browse(Nothing)
        ' Cancel must leave the typed text unchanged.
        Assert.Equal("набранный путь", OnWindow(Function() Окно10ТекстФайл0.Text))
    End Sub

    <Fact>
    Public Sub TheFileButtonSendsTheFileInTheFileBoxToTheSelectedClients()
        Dim sent = Path.Combine(Path.GetTempPath(), "план.txt")
        File.WriteAllText(sent, "план на завтра")
        Using nina As New TestClient("Нина")
            OnWindow(Sub()
                         SelectClients("Нина")
                         Окно10ТекстФайл0.Text = sent
                         Окно10КнопкаФайл0.PerformClick()
                     End Sub)
            Dim received = nina.Receive()
            ' The client receives only the file's own name, not the folder part of the path.
            Assert.Equal(("file", "план.txt"), (received.Kind, received.Text))
            Assert.Equal(File.ReadAllBytes(sent), received.Bytes)
        End Using
    End Sub

    <Fact>
    Public Sub ARightClickOnTheListOpensThePopupMenuWhoseItemDisconnectsTheSelectedClients()
        Using olya As New TestClient("Оля")
            OnWindow(Sub()
                         Const WM_CONTEXTMENU = &H7B
                         Dim list = Окно10Большой_список10
                         Dim where = list.PointToScreen(New Point(5, 5))
                         ' WM_CONTEXTMENU carries screen coordinates in lParam, Y in the high 16
                         ' bits and X in the low 16, as Windows sends them on a right click.
                         Dim rightClick = Message.Create(list.Handle, WM_CONTEXTMENU, list.Handle, New IntPtr(where.Y << 16 Or where.X))
                         Raise(list, "WndProc", rightClick)
                         Assert.True(list.ContextMenuStrip.Visible)
                         Assert.Contains(Окно10ПунктОтключить0, list.ContextMenuStrip.Items.Cast(Of ToolStripItem)())
                         ' The menu is closed before the item is clicked, and the selection is
                         ' made only after that.
                         list.ContextMenuStrip.Close()
                         SelectClients("Оля")
                         Окно10ПунктОтключить0.PerformClick()
                     End Sub)
            ' Disconnecting a client sends it "~~Отключиться!".
            Assert.Equal("~~Отключиться!", olya.Receive().Text)
        End Using
    End Sub

End Class
