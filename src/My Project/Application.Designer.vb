Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The start: Initial builds the window, which is then the program's main form.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Initial()
            Me.MainForm = Окно10Окно10
        End Sub

    End Class

End Namespace
