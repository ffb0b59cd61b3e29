''' <summary>
''' What every object of a window has: its wrapper (obj), the name of the field that holds the
''' wrapper (VBname), the window it belongs to (MyForm), and the settings that several kinds share.
''' A setting that changes what is shown acts on the wrapper at once; the others keep the value they
''' are given, which is the control's own default or something that nothing here shows.
''' </summary>
Public Class BaseObj

    Public proj As RunProj
    Public obj As Object
    Public VBname As String
    Public MyForm As Forms
    Public Name, Tag, Index, ToolTip, Cursor, Enabled, Dock, TabIndex, TabStop, MaximumHeight, MaximumWidth,
        MinimumHeight, MinimumWidth, BackgroundImage, BackgroundImageLayout, BorderStyle, Image, ImageAlign,
        TextImageRelation, PaddingTop, PaddingLeft, PaddingBottom, PaddingRight As String
    Private popupMenuName As String

    Public Event Create As EventHandler

    ''' <summary>Initial reaches MyForm both through MyObj and directly: both are this object's.</summary>
    Public ReadOnly Property MyObj As BaseObj
        Get
            Return Me
        End Get
    End Property

    ''' <summary>Props(True) = name: the popup menu, by its Name, that a right-click opens; "Никакой" for none.</summary>
    Default Public Property PopupMenu(isMenu As Boolean) As String
        Get
            Return popupMenuName
        End Get
        Set(value As String)
            popupMenuName = value
        End Set
    End Property

    Public WriteOnly Property X As String
        Set(value As String)
            obj.Left = CInt(value)
        End Set
    End Property

    Public WriteOnly Property Y As String
        Set(value As String)
            obj.Top = CInt(value)
        End Set
    End Property

    Public Overridable WriteOnly Property Width As String
        Set(value As String)
            obj.Width = CInt(value)
        End Set
    End Property

    Public Overridable WriteOnly Property Height As String
        Set(value As String)
            obj.Height = CInt(value)
        End Set
    End Property

    Public Property Text As String
        Get
            Return obj.Text
        End Get
        Set(value As String)
            obj.Text = value
        End Set
    End Property

    Public WriteOnly Property Visible As String
        Set(value As String)
            obj.Visible = DaOrNet(value)
        End Set
    End Property

    Public WriteOnly Property Anchor As String
        Set(value As String)
            obj.Anchor = ToAnchor(value)
        End Set
    End Property

    Public WriteOnly Property BackColor As String
        Set(value As String)
            obj.BackColor = ToColor(value)
        End Set
    End Property

    Public WriteOnly Property ForeColor As String
        Set(value As String)
            obj.ForeColor = ToColor(value)
        End Set
    End Property

    Public WriteOnly Property FontFamily As String
        Set(value As String)
            ChangeFont(Function(current) New Font(value, current.Size, current.Style))
        End Set
    End Property

    Public WriteOnly Property FontSize As String
        Set(value As String)
            ChangeFont(Function(current) New Font(current.FontFamily, CSng(value), current.Style))
        End Set
    End Property

    Public WriteOnly Property FontBold As String
        Set(value As String)
            SetFontStyle(FontStyle.Bold, value)
        End Set
    End Property

    Public WriteOnly Property FontItalic As String
        Set(value As String)
            SetFontStyle(FontStyle.Italic, value)
        End Set
    End Property

    Public WriteOnly Property FontUnderline As String
        Set(value As String)
            SetFontStyle(FontStyle.Underline, value)
        End Set
    End Property

    Public WriteOnly Property FontStrikeout As String
        Set(value As String)
            SetFontStyle(FontStyle.Strikeout, value)
        End Set
    End Property

    Private Sub ChangeFont(change As Func(Of Font, Font))
        obj.Font = change(obj.Font)
    End Sub

    Private Sub SetFontStyle(style As FontStyle, value As String)
        ChangeFont(Function(current) New Font(current, If(DaOrNet(value), current.Style Or style, current.Style And Not style)))
    End Sub

    ''' <summary>
    ''' Attaches the handlers that CodeAlg holds under this object's VBname: a Sub named VBname,
    ''' "_" and an event's name, at times with "Nado" or "End" after it, runs on that event of the
    ''' wrapper or of this object. Then sets the popup menu, found by its Name among the window's objects.
    ''' </summary>
    Public Overridable Sub Load()
        For Each handler In GetType(CodeAlg).GetMethods()
            If Not handler.Name.StartsWith(VBname & "_") Then Continue For
            Dim eventName = Regex.Replace(handler.Name.Substring(VBname.Length + 1), "(Nado|End)$", "")
            For Each target In {obj, Me}
                Dim found = target.GetType().GetEvent(eventName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                If found IsNot Nothing Then
                    found.AddEventHandler(target, [Delegate].CreateDelegate(found.EventHandlerType, handler))
                    Exit For
                End If
            Next
        Next
        If popupMenuName <> "" AndAlso UCase(popupMenuName) <> UCase("Никакой") Then
            obj.ContextMenuStrip = MyForm.MyObjs.OfType(Of CMenu)().First(Function(menu) menu.Name = popupMenuName).Strip
        End If
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Create(obj, EventArgs.Empty)
    End Sub

End Class

''' <summary>A window. MyObjs holds its objects, itself first.</summary>
Public Class Forms
    Inherits BaseObj

    Public MyObjs() As Object
    Public MainForm, CancelClose, AutoRun, Icon, ControlBox, ShowInTaskbar, ShowInTray, TopMost, ShowIcon, Opacity,
        TransparentcyKey, Scroll, AutoScrollMinSizeHeight, AutoScrollMinSizeWidth, AutoScrollPositionX,
        AutoScrollPositionY, AllowRunCopies, FormBorderStyle As String
    Private mainMenuName As String

    Public Sub New(ParamArray flags() As Boolean)
    End Sub

    ''' <summary>MainMenuStrip(True) = name: the window's main menu by its Name; "Никакой" for none.</summary>
    Public Property MainMenuStrip(isMenu As Boolean) As String
        Get
            Return mainMenuName
        End Get
        Set(value As String)
            mainMenuName = value
        End Set
    End Property

    Public WriteOnly Property StartPosition As String
        Set(value As String)
            obj.StartPosition = If(UCase(value) = UCase("по центру экрана"), FormStartPosition.CenterScreen, FormStartPosition.Manual)
        End Set
    End Property

    ''' <summary>A window's Width and Height are those of its client area.</summary>
    Public Overrides WriteOnly Property Width As String
        Set(value As String)
            obj.ClientSize = New Size(CInt(value), obj.ClientSize.Height)
        End Set
    End Property

    Public Overrides WriteOnly Property Height As String
        Set(value As String)
            obj.ClientSize = New Size(obj.ClientSize.Width, CInt(value))
        End Set
    End Property

End Class

''' <summary>A list box. Items and SelectedItems are lists in the form of ListToString.</summary>
Public Class ListBoks
    Inherits BaseObj

    Public HorizontalScrollBar, MultiColumn, SelectedIndex, SelectionModeList, Sorted, ColumnWidth, SelectedItem As String

    Public Sub New(ParamArray flags() As Boolean)
    End Sub

    Public WriteOnly Property MultiSelectItems As String
        Set(value As String)
            obj.SelectionMode = If(DaOrNet(value), SelectionMode.MultiExtended, SelectionMode.One)
        End Set
    End Property

    Public Property Items As String
        Get
            Return ListToString(obj.Items)
        End Get
        Set(value As String)
            obj.Items.Clear()
            obj.Items.AddRange(ListFromString(value))
        End Set
    End Property

    Public Property SelectedItems As String
        Get
            Return ListToString(obj.SelectedItems)
        End Get
        Set(value As String)
            obj.ClearSelected()
            For Each item In ListFromString(value)
                obj.SetSelected(obj.Items.IndexOf(item), True)
            Next
        End Set
    End Property

    Public Sub SelectAll()
        For i = 0 To obj.Items.Count - 1
            obj.SetSelected(i, True)
        Next
    End Sub

End Class

''' <summary>A text box. AllowInput is read by TextBoxAllow.</summary>
Public Class TextBoks
    Inherits BaseObj

    Public AllowInput, SelectedText, SelectionLength, MaximumLength, MultiLine, SelectionStart, WordWrap, ScrollBars,
        TextPosition, PasswordChar, [ReadOnly] As String

    Public Sub New(ParamArray flags() As Boolean)
    End Sub

    Public WriteOnly Property HideSelection As String
        Set(value As String)
            obj.HideSelection = DaOrNet(value)
        End Set
    End Property

    Public Sub Focus()
        obj.Focus()
    End Sub

End Class

''' <summary>A button.</summary>
Public Class Button
    Inherits BaseObj

    Public TextAlign, FlatStyle As String

    Public Sub New(ParamArray flags() As Boolean)
    End Sub

    Public WriteOnly Property AutoEllipsis As String
        Set(value As String)
            obj.AutoEllipsis = DaOrNet(value)
        End Set
    End Property

End Class

''' <summary>A memory object: a Value kept under a name, not shown on the window.</summary>
Public Class Memory
    Inherits BaseObj

    Public Value As String

    Public Sub New(ParamArray flags() As Boolean)
    End Sub

End Class

''' <summary>A popup menu: Strip is what opens, and addMMenuItem puts an item in it.</summary>
Public Class CMenu
    Inherits BaseObj

    Public OwnerObject As String
    Public ReadOnly Strip As New ContextMenuStrip

    Public Sub New(ParamArray flags() As Boolean)
    End Sub

    Public Sub addMMenuItem(item As MMenus)
        Strip.Items.Add(CType(item.obj, ToolStripItem))
    End Sub

End Class

''' <summary>A menu item.</summary>
Public Class MMenus
    Inherits BaseObj

    Public ToolTipText, ShortcutKeys, TextDirection, CheckOnClick, Checked, ShowShortcutKeys, Position, AutoToolTip,
        ImageTransparentColor, Alignment, ImageScaling, DisplayStyle As String

    Public Sub New(ParamArray flags() As Boolean)
    End Sub

End Class

''' <summary>
''' An open-file dialog. Showdialog shows it with these settings; Wascancel is then "Нет" after OK
''' and "Да" after Cancel, and after OK FileName is the chosen path.
''' </summary>
Public Class OpenDialog
    Inherits BaseObj

    Public MultiSelectFiles, DefaultExt, Title, FileName, InitialDirectory, FilterIndex, CheckPathExists,
        CheckFileExists, Filter, Wascancel As String

    Public Sub New(ParamArray flags() As Boolean)
    End Sub

    Public Sub Showdialog()
        Using dialog As New OpenFileDialog With {.Multiselect = DaOrNet(MultiSelectFiles), .DefaultExt = DefaultExt,
            .Title = Title, .FileName = FileName, .InitialDirectory = InitialDirectory, .Filter = Filter,
            .FilterIndex = CInt(FilterIndex), .CheckPathExists = DaOrNet(CheckPathExists),
            .CheckFileExists = DaOrNet(CheckFileExists)}
            Wascancel = If(dialog.ShowDialog() = DialogResult.OK, "Нет", "Да")
            If Wascancel = "Нет" Then FileName = dialog.FileName
        End Using
    End Sub

End Class

''' <summary>A utility object of the window "_Полезные объекты". "_Текст" takes text apart.</summary>
Public Class Poleznie
    Inherits BaseObj

    Public Sub New(name As String)
        Me.Name = name
    End Sub

    ''' <summary>The n-th part of text between separators, counted from 1; "" past the last part.</summary>
    Public Function Split(text As String, separator As String, n As Integer) As String
        Dim parts = Strings.Split(text, separator)
        Return If(n <= parts.Length, parts(n - 1), "")
    End Function

    ''' <summary>Where part stands in text, counted from 1 and looked for from start on, letter case ignored; 0 when absent.</summary>
    Public Function Indexofignorecase(text As String, part As String, start As Integer) As Integer
        Return InStr(start, text, part, CompareMethod.Text)
    End Function

End Class
