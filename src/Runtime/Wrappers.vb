Namespace PropertysForm

    ' Each wrapper is the thing a field of CodeAlg holds: the control itself where there is one.
    ' MyObj is its object, Props gives that object's settings and calls, and Load and RaiseCreate
    ' are the object's.

    ''' <summary>A window.</summary>
    Public Class runF
        Inherits Form

        Public MyObj As Forms
        ''' <summary>The window's state; "Нормальный" is a normal window.</summary>
        Public StatusTemp As String
        Private closingNow As Boolean

        Public ReadOnly Property Props As Forms
            Get
                Return MyObj
            End Get
        End Property

        Public Shadows Sub Load()
            MyObj.Load()
        End Sub

        Public Sub RaiseCreate()
            MyObj.RaiseCreate()
        End Sub

        ''' <summary>
        ''' Mono's Application.Exit raises FormClosing again on every open window, so a FormClosing
        ''' handler that calls it would run again and again. A FormClosing that comes while this
        ''' window's own is being handled is not raised a second time.
        ''' </summary>
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            If closingNow Then Return
            closingNow = True
            MyBase.OnFormClosing(e)
            closingNow = False
        End Sub

    End Class

    ''' <summary>The client-server component's control: its log.</summary>
    Public Class runCS
        Inherits UserControl

        Public MyObj As ClientServer
        Public ReadOnly Log As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(Log)
        End Sub

        Public ReadOnly Property Props As ClientServer
            Get
                Return MyObj
            End Get
        End Property

        Public Shadows Sub Load()
            MyObj.Load()
        End Sub

        Public Sub RaiseCreate()
            MyObj.RaiseCreate()
        End Sub

    End Class

    ''' <summary>A list box.</summary>
    Public Class runLB
        Inherits ListBox

        Public MyObj As ListBoks

        Public ReadOnly Property Props As ListBoks
            Get
                Return MyObj
            End Get
        End Property

        Public Sub Load()
            MyObj.Load()
        End Sub

        Public Sub RaiseCreate()
            MyObj.RaiseCreate()
        End Sub

    End Class

    ''' <summary>A text box.</summary>
    Public Class runT
        Inherits TextBox

        Public MyObj As TextBoks

        Public ReadOnly Property Props As TextBoks
            Get
                Return MyObj
            End Get
        End Property

        Public Sub Load()
            MyObj.Load()
        End Sub

        Public Sub RaiseCreate()
            MyObj.RaiseCreate()
        End Sub

    End Class

    ''' <summary>A button.</summary>
    Public Class runB
        Inherits System.Windows.Forms.Button

        Public MyObj As Button

        Public ReadOnly Property Props As Button
            Get
                Return MyObj
            End Get
        End Property

        Public Sub Load()
            MyObj.Load()
        End Sub

        Public Sub RaiseCreate()
            MyObj.RaiseCreate()
        End Sub

    End Class

    ''' <summary>A menu item.</summary>
    Public Class runMMs
        Inherits ToolStripMenuItem

        Public MyObj As MMenus

        Public ReadOnly Property Props As MMenus
            Get
                Return MyObj
            End Get
        End Property

        Public Sub Load()
            MyObj.Load()
        End Sub

        Public Sub RaiseCreate()
            MyObj.RaiseCreate()
        End Sub

        ''' <summary>A menu item stands in its menu's order, so this leaves it where it is.</summary>
        Public Sub BringToFront()
        End Sub

    End Class

    ''' <summary>The wrapper of an object that is not shown itself: it is never added to a window.</summary>
    Public Class runO(Of T As BaseObj)
        Inherits Control

        Public MyObj As T

        Public ReadOnly Property Props As T
            Get
                Return MyObj
            End Get
        End Property

        Public Sub Load()
            MyObj.Load()
        End Sub

        Public Sub RaiseCreate()
            MyObj.RaiseCreate()
        End Sub

    End Class

    ''' <summary>A memory object.</summary>
    Public Class runM
        Inherits runO(Of Memory)
    End Class

    ''' <summary>A popup menu.</summary>
    Public Class runCM
        Inherits runO(Of CMenu)
    End Class

    ''' <summary>An open-file dialog.</summary>
    Public Class runOD
        Inherits runO(Of OpenDialog)
    End Class

    ''' <summary>A utility object.</summary>
    Public Class runP
        Inherits runO(Of Poleznie)
    End Class

    ''' <summary>
    ''' The event being handled: ParamyUp gives its parameters by name, MyZnak before each, and
    ''' Zavershit ends it.
    ''' </summary>
    Public Class PropertysSobyt

        Private ReadOnly parameters As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(sender As Object, e As EventArgs, extra As Object, eventName As String)
            Dim keyEvent = TryCast(e, KeyEventArgs)
            ' Keys.Enter and Keys.Return are one value, which ToString may call "Return".
            If keyEvent IsNot Nothing Then parameters(MyZnak & "НАЖАТАЯ КЛАВИША") = If(keyEvent.KeyCode = Keys.Enter, "Enter", keyEvent.KeyCode.ToString())
        End Sub

        Public Function ParamyUp(name As String) As String
            Dim value As String = ""
            parameters.TryGetValue(name, value)
            Return value
        End Function

        Public Sub Zavershit()
            parameters.Clear()
        End Sub

    End Class

End Namespace
