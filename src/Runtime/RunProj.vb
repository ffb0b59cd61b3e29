''' <summary>
''' The running project. Its shared members hold the windows and find their objects by name; an
''' instance of it is the project object (proj) that every object is handed.
''' </summary>
Public Class RunProj

    Public Shared isINITIALIZATED As Boolean
    Public Shared iPathShort, iPath As String
    ''' <summary>The program's folder, ending with a separator.</summary>
    Public Shared pPath As String = Path.GetDirectoryName(GetType(RunProj).Assembly.Location) & Path.DirectorySeparatorChar
    ''' <summary>The windows, in the order Initial builds them.</summary>
    Public Shared f() As Forms
    Private Shared ReadOnly objectsByName As New Dictionary(Of String, BaseObj)

    Public isCLOSING As Boolean

    ''' <summary>
    ''' Indexes every object of every window in f under "WindowName.ObjectName", both names taken
    ''' from Props.Name.
    ''' </summary>
    Public Shared Sub GetAllObjects()
        For Each form In f
            For Each item As BaseObj In form.MyObjs
                objectsByName(form.Name & "." & item.Name) = item
            Next
        Next
    End Sub

    ''' <summary>The wrapper of the object named "WindowName.ObjectName"; its Props gives the settings and calls.</summary>
    Public Shared Function GetObjFromUniqName(name As String) As Object
        Return objectsByName(name).obj
    End Function

End Class

''' <summary>The words and small helpers that the program's code calls unqualified.</summary>
Public Module Runtime

    ''' <summary>The prefix of event parameter names.</summary>
    Public Const MyZnak As String = "#"

    Public proj As New RunProj

    ''' <summary>A display word in the program's language. Russian is its only language, so the word comes back as it is.</summary>
    Public Function perevesti(text As String, direction As Boolean) As String
        Return text
    End Function

    ''' <summary>Like perevesti: with one language every form of the word is the word itself.</summary>
    Public Function trans(text As String, ParamArray choices() As Boolean) As String
        Return text
    End Function

    ''' <summary>True for "Да", False for "Нет".</summary>
    Public Function DaOrNet(value As String) As Boolean
        Return UCase(value) = UCase("Да")
    End Function

    ''' <summary>Leaves the array one element longer, keeping its items; Nothing becomes one element. The two numbers change nothing here.</summary>
    Public Sub ReDims(Of T)(ByRef items As T(), first As Integer, second As Integer)
        ReDim Preserve items(If(items Is Nothing, 0, items.Length))
    End Sub

    Public Sub ReDimsO(ByRef items As Object(), first As Integer, second As Integer)
        ReDims(items, first, second)
    End Sub

    ''' <summary>
    ''' True when the text box's AllowInput setting forbids the typed character: "Все" lets every
    ''' key through, any other value lists the characters that may be typed.
    ''' </summary>
    Public Function TextBoxAllow(sender As Object, e As KeyPressEventArgs) As Boolean
        Dim allowed As String = sender.Props.AllowInput
        Return UCase(allowed) <> UCase("Все") AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not allowed.Contains(e.KeyChar)
    End Function

    ''' <summary>"Белый", "Черный", "R; G; B;", or "Никакой" and "Системный" for the control's own colour.</summary>
    Public Function ToColor(word As String) As Color
        Select Case UCase(word)
            Case UCase("Белый")
                Return Color.White
            Case UCase("Черный")
                Return Color.Black
            Case UCase("Никакой"), UCase("Системный")
                Return Color.Empty
        End Select
        Dim rgb = word.Split(";"c)
        Return Color.FromArgb(CInt(rgb(0)), CInt(rgb(1)), CInt(rgb(2)))
    End Function

    ''' <summary>The sides named in the word, as in "справа_слева_сверху_снизу".</summary>
    Public Function ToAnchor(word As String) As AnchorStyles
        Dim sides = AnchorStyles.None
        If word.Contains("справа") Then sides = sides Or AnchorStyles.Right
        If word.Contains("слева") Then sides = sides Or AnchorStyles.Left
        If word.Contains("сверху") Then sides = sides Or AnchorStyles.Top
        If word.Contains("снизу") Then sides = sides Or AnchorStyles.Bottom
        Return sides
    End Function

    ''' <summary>
    ''' The items of a list written as a string: each item in double quotes, "" being the empty
    ''' list. A string without quotes is one bare item.
    ''' </summary>
    Public Function ListFromString(list As String) As String()
        If Not list.Contains("""") Then Return {list}
        Return Regex.Matches(list, """([^""]*)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).Where(Function(item) item <> "").ToArray()
    End Function

    ''' <summary>Writes the items in the form that ListFromString reads.</summary>
    Public Function ListToString(items As IEnumerable) As String
        Dim quoted = items.Cast(Of Object)().Select(Function(item) """" & item.ToString() & """").ToArray()
        Return If(quoted.Length = 0, """""", String.Join(" ", quoted))
    End Function

End Module

''' <summary>The form shown while Initial builds the window.</summary>
Public Class ProgressForm
    Inherits Form

    Public ReadOnly Label1 As New Label With {.Dock = DockStyle.Top}
    Public ReadOnly ProgressBar1 As New ProgressBar With {.Dock = DockStyle.Bottom, .Minimum = 0, .Maximum = 100}

    Public Sub New()
        Controls.Add(Label1)
        Controls.Add(ProgressBar1)
        ClientSize = New Size(300, 50)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
    End Sub

    Public Property ProgressBarValue As Integer
        Get
            Return ProgressBar1.Value
        End Get
        Set(value As Integer)
            ProgressBar1.Value = value
        End Set
    End Property

End Class
