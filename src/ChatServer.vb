Imports System.Windows.Forms


Partial Module CodeAlg

    'Property переменная для доступа к объекту s на форме Окно1
    Public Property Окно10ТекстСообщения0 As New PropertysForm.runT
    'Property переменная для доступа к объекту s на форме Окно1
    Public Property Окно10КнопкаВыбратьВсех0 As New PropertysForm.runB
    'Property переменная для доступа к объекту s на форме Окно1
    Public Property Окно10КнопкаОтправить0 As New PropertysForm.runB
    'Property переменная для доступа к объекту s на форме Окно1
    Public Property Окно10КнопкаФайл0 As New PropertysForm.runB
    'Property переменная для доступа к объекту s на форме Окно1
    Public Property Окно10КнопкаОбзор0 As New PropertysForm.runB
    'Property переменная для доступа к объекту s на форме Окно1
    Public Property Окно10ПунктОтключить0 As New PropertysForm.runMMs
    'Обработчик события Окно10ТекстСообщения_Keydown () для объекта Окно10ТекстСообщения на форме Окно1
    Public Sub Окно10ТекстСообщения0_Keydown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        ' Every handler here returns at once while RunProj.isINITIALIZATED is true, so events
        ' raised then do nothing.
        If RunProj.isINITIALIZATED Then Return

        ' On Enter the Send click handler runs with Nothing as its EventArgs, so Enter and the
        ' button share one path.
        Dim PropertysSobyt1 As New PropertysForm.PropertysSobyt(Окно10ТекстСообщения0.MyObj, e, _
        Nothing, "Нажатие вниз кнопки")
        ' Если  НАЖАТАЯ КЛАВИША = enter  
        If UCase(PropertysSobyt1.ParamyUp(MyZnak & "НАЖАТАЯ КЛАВИША")) = UCase("enter") Then

            'событие Клик
            Окно10КнопкаОтправить0_Click(Окно10КнопкаОтправить0, Nothing)
            'конец блока subprogramm
        End If


        ' Each handler ends with Zavershit on the PropertysSobyt built at its start; new steps
        ' belong before it.
        PropertysSobyt1.Zavershit()
    End Sub
    'Обработчик события Окно10КнопкаВыбратьВсех_Click () для объекта Окно10КнопкаВыбратьВсех на форме Окно1
    Public Sub Окно10КнопкаВыбратьВсех0_Click(sender As Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Return

        Dim PropertysSobyt1 As New PropertysForm.PropertysSobyt(Окно10КнопкаВыбратьВсех0.MyObj, e, _
        Nothing, "Клик")
        ' All three sending handlers use Selecteditems of this list, so the next send goes to
        ' every client.
        RunProj.GetObjFromUniqName("Окно1.Большой список1").Props().SelectAll()
        PropertysSobyt1.Zavershit()
    End Sub
    'Обработчик события Окно10КнопкаОтправить_Click () для объекта Окно10КнопкаОтправить на форме Окно1
    Public Sub Окно10КнопкаОтправить0_Click(sender As Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Return

        Dim PropertysSobyt1 As New PropertysForm.PropertysSobyt(Окно10КнопкаОтправить0.MyObj, e, _
        Nothing, "Клик")
        RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Sendtoclient( _
        RunProj.GetObjFromUniqName("Окно1.Большой список1").Props.Selecteditems(), _
        RunProj.GetObjFromUniqName("Окно1.ТекстСообщения").Props.Text)
        ' The text is read for Sendtoclient before this line clears it, so clearing first would
        ' send an empty message.
        RunProj.GetObjFromUniqName("Окно1.ТекстСообщения").Props.Text = ""
        RunProj.GetObjFromUniqName("Окно1.ТекстСообщения").Props.Focus()
        PropertysSobyt1.Zavershit()
    End Sub
    'Обработчик события Окно10КнопкаФайл_Click () для объекта Окно10КнопкаФайл на форме Окно1
    Public Sub Окно10КнопкаФайл0_Click(sender As Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Return

        Dim PropertysSobyt1 As New PropertysForm.PropertysSobyt(Окно10КнопкаФайл0.MyObj, e, _
        Nothing, "Клик")
        ' The path is whatever ТекстФайл holds, whether browsed or typed.
        RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Sendfiletoclient( _
        RunProj.GetObjFromUniqName("Окно1.Большой список1").Props.Selecteditems(), _
        RunProj.GetObjFromUniqName("Окно1.ТекстФайл").Props.Text)
        PropertysSobyt1.Zavershit()
    End Sub
    'Обработчик события Окно10КнопкаОбзор_Click () для объекта Окно10КнопкаОбзор на форме Окно1
    Public Sub Окно10КнопкаОбзор0_Click(sender As Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Return

        Dim PropertysSobyt1 As New PropertysForm.PropertysSobyt(Окно10КнопкаОбзор0.MyObj, e, _
        Nothing, "Клик")
        RunProj.GetObjFromUniqName("Окно1.Окно открытия1").Props().Showdialog()
        ' Если  UCase(Окно1.Окно открытия1.Wascancel) = UCase("Нет")  
        If UCase(RunProj.GetObjFromUniqName("Окно1.Окно открытия1").Props.Wascancel) = UCase("Нет") Then

            ' The path is copied only when Wascancel equals "Нет", compared case-insensitively;
            ' after a cancel, ТекстФайл keeps its previous path.
            RunProj.GetObjFromUniqName("Окно1.ТекстФайл").Props.Text = RunProj.GetObjFromUniqName("Окно1.Окно открытия1").Props.Filename
            'конец блока subprogramm
        End If


        PropertysSobyt1.Zavershit()
    End Sub
    'Обработчик события Окно10ПунктОтключить_Click () для объекта Окно10ПунктОтключить на форме Окно1
    Public Sub Окно10ПунктОтключить0_Click(sender As Object, e As System.EventArgs)
        If RunProj.isINITIALIZATED Then Return

        Dim PropertysSobyt1 As New PropertysForm.PropertysSobyt(Окно10ПунктОтключить0.MyObj, e, _
        Nothing, "Клик")
        ' This goes through the same Sendtoclient call as typed text, so the selected clients get
        ' this exact string as an ordinary message.
        RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Sendtoclient(RunProj.GetObjFromUniqName( _
        "Окно1.Большой список1").Props.Selecteditems(), "~~Отключиться!")
        PropertysSobyt1.Zavershit()
    End Sub

End Module

Public Structure MySplitStruct
    Public splity() As String
    Public texty() As String
    Public indexy() As Integer

    Public Sub New(splits() As String, texts() As String)
        splity = splits
        texty = texts
    End Sub

    ''' <summary>
    ''' The Boolean is ignored; splity stays Nothing and indexy becomes {0}.
    ''' </summary>
    Public Sub New(nennuzhnaya_peremennaya As Boolean, ParamArray texts() As String)
        texty = texts
        ReDim indexy(0)
        indexy(0) = 0
    End Sub

    ''' <summary>
    ''' Arrays are reference types, so the caller's arrays are stored, not copied.
    ''' </summary>
    Public Sub New(splits() As String, texts() As String, indexs() As Integer)
        splity = splits
        texty = texts
        indexy = indexs
    End Sub

    ''' <summary>
    ''' One text gives splity {"0"}, texty {texts} and indexy {0}.
    ''' </summary>
    Public Sub New(texts As String)
        ReDim splity(0)
        splity(0) = "0"
        ReDim texty(0)
        texty(0) = texts
        ReDim indexy(0)
        indexy(0) = 0
    End Sub
End Structure
