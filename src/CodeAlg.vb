Option Strict Off
Option Explicit On

Partial Module CodeAlg

    ''' <summary>
    ''' Builds the chat server window and the utility objects in four passes: create and register
    ''' every object, add controls and set their settings, call Load, then raise Create. Later
    ''' passes assume every earlier pass has finished for all objects, so a new component needs a
    ''' line in each pass. Nothing here catches exceptions. If any step throws, isINITIALIZATED
    ''' stays True and the progress form stays on screen.
    ''' </summary>
    Sub Initial()
        ' Stays True through creation, settings and every Load call. It is cleared only just
        ' before the Create events are raised.
        RunProj.isINITIALIZATED = True
        ' iPathShort must be set first, because iPath is built from it on the next line. Changing
        ' iPathShort later does not update iPath.
        RunProj.iPathShort = "Pictures"
        ' Plain concatenation with no separator added, so pPath has to end with one. For example,
        ' "C:\App\" gives "C:\App\Pictures", but "C:\App" would give "C:\AppPictures".
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort
        ' The caption is a fixed literal set before Show, so the form's first paint already
        ' carries it. Unlike the settings further down, it is not passed through perevesti, so a
        ' translated caption would need its own change here.
        ProgressForm.Label1.Text = "Загрузка..."
        ' The form is shown before any object is built, and DoEvents lets it paint before the long
        ' synchronous work below holds the UI thread.
        ProgressForm.Show()
        ' This is the only DoEvents call in the routine. Once it returns, messages queued for the
        ' progress form, clicks and repaint requests alike, wait until Initial returns, unless
        ' code called from here pumps them.
        Application.DoEvents()
        ' ProgressBarValue is a member of ProgressForm itself, separate from ProgressBar1.Value on
        ' the next line. The two get different numbers, 1 and 0, and ProgressBarValue is not
        ' written again anywhere in this routine.
        ProgressForm.ProgressBarValue = 1
        ' Progress values from here on only ever rise, from 0 up to 98, and the bar is hidden
        ' without reaching 100. A new step must keep the sequence non-decreasing and inside the
        ' bar's Minimum..Maximum, because a ProgressBar throws ArgumentOutOfRangeException for a
        ' Value outside that range.
        ProgressForm.ProgressBar1.Value = 0

        Окно10Окно10.MyObj = New Forms(True, False, True, False)
        Окно10Окно10.MyObj.proj = proj
        Окно10Окно10.MyObj.obj = Окно10Окно10
        Окно10Окно10.MyObj.VBname = "Окно10Окно10"
        Окно10Окно10.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Every block in this first pass runs the same steps in the same order: construct, set
        ' proj, point obj back at the wrapper, store the wrapper's own field name in VBname,
        ' attach MyForm, then register. VBname is the field name as a string in every block, so
        ' renaming a field means renaming that string too. The next line writes into the last
        ' index of f, so f must have at least one element after this call.
        ReDims(RunProj.f, 0, 0)
        ' The index comes from Length rather than being fixed, so it follows whatever size ReDims
        ' leaves. A length of 1 gives index 0, a length of 3 gives index 2, and the window goes
        ' into the highest slot either way.
        RunProj.f(RunProj.f.Length - 1) = Окно10Окно10.MyObj
        ' The window puts itself into its own MyObjs list, so that list holds the form as well as
        ' its children. Entries go in the order of these blocks.
        ReDimsO(Окно10Окно10.MyObj.MyForm.MyObjs, 0, 0)
        Окно10Окно10.MyObj.MyForm.MyObjs(Окно10Окно10.MyObj.MyForm.MyObjs.Length - 1) = Окно10Окно10.MyObj

        Окно10КлиентСервер10.MyObj = New ClientServer(True, True, False)
        Окно10КлиентСервер10.MyObj.proj = proj
        Окно10КлиентСервер10.MyObj.obj = Окно10КлиентСервер10
        Окно10КлиентСервер10.MyObj.VBname = "Окно10КлиентСервер10"
        Окно10КлиентСервер10.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Each child is added to the MyObjs list of the form it was just attached to. All children
        ' down to the open dialog attach to Окно10Окно10.
        ReDimsO(Окно10КлиентСервер10.MyObj.MyForm.MyObjs, 0, 0)
        Окно10КлиентСервер10.MyObj.MyForm.MyObjs(Окно10КлиентСервер10.MyObj.MyForm.MyObjs.Length - 1) = Окно10КлиентСервер10.MyObj

        Окно10Большой_список10.MyObj = New ListBoks(True, True, False)
        Окно10Большой_список10.MyObj.proj = proj
        Окно10Большой_список10.MyObj.obj = Окно10Большой_список10
        Окно10Большой_список10.MyObj.VBname = "Окно10Большой_список10"
        Окно10Большой_список10.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Counting writes into the window's list, this is the third, after the window and the
        ' client-server component. The VBname above follows the rule every block here keeps: the
        ' form prefix "Окно10", then the Name from the settings pass with spaces turned into
        ' underscores, then "0". So "Большой список1" gives "Окно10Большой_список10", and a
        ' renamed control needs all three strings changed together.
        ReDimsO(Окно10Большой_список10.MyObj.MyForm.MyObjs, 0, 0)
        Окно10Большой_список10.MyObj.MyForm.MyObjs(Окно10Большой_список10.MyObj.MyForm.MyObjs.Length - 1) = Окно10Большой_список10.MyObj

        Окно10ТекстСообщения0.MyObj = New TextBoks(True, True, False)
        Окно10ТекстСообщения0.MyObj.proj = proj
        Окно10ТекстСообщения0.MyObj.obj = Окно10ТекстСообщения0
        Окно10ТекстСообщения0.MyObj.VBname = "Окно10ТекстСообщения0"
        Окно10ТекстСообщения0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Fourth write into the window's list. The message box is a TextBoks like the file text
        ' box created later. The two receive identical settings apart from Name, Y and Width, so a
        ' style change meant for both has to be made twice.
        ReDimsO(Окно10ТекстСообщения0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10ТекстСообщения0.MyObj.MyForm.MyObjs(Окно10ТекстСообщения0.MyObj.MyForm.MyObjs.Length - 1) = Окно10ТекстСообщения0.MyObj

        Окно10КнопкаВыбратьВсех0.MyObj = New Button(True, True, False)
        Окно10КнопкаВыбратьВсех0.MyObj.proj = proj
        Окно10КнопкаВыбратьВсех0.MyObj.obj = Окно10КнопкаВыбратьВсех0
        Окно10КнопкаВыбратьВсех0.MyObj.VBname = "Окно10КнопкаВыбратьВсех0"
        Окно10КнопкаВыбратьВсех0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Fifth write. In the create, Controls.Add and settings passes the select-all button comes
        ' before the send button, but the BringToFront pass handles the send button first, so
        ' these passes do not share one order.
        ReDimsO(Окно10КнопкаВыбратьВсех0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10КнопкаВыбратьВсех0.MyObj.MyForm.MyObjs(Окно10КнопкаВыбратьВсех0.MyObj.MyForm.MyObjs.Length - 1) = Окно10КнопкаВыбратьВсех0.MyObj
        ' The progress values are fixed literals, not counts of objects, so adding or removing a
        ' block leaves every later value unchanged. A new step only needs a number between its
        ' neighbours, here between 0 before and 9 after.
        ProgressForm.ProgressBar1.Value = 4

        Окно10КнопкаОтправить0.MyObj = New Button(True, True, False)
        Окно10КнопкаОтправить0.MyObj.proj = proj
        Окно10КнопкаОтправить0.MyObj.obj = Окно10КнопкаОтправить0
        Окно10КнопкаОтправить0.MyObj.VBname = "Окно10КнопкаОтправить0"
        Окно10КнопкаОтправить0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Sixth write into the window's list. The send button is the last child before a run of
        ' six Memory blocks, which get entries seven to twelve.
        ReDimsO(Окно10КнопкаОтправить0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10КнопкаОтправить0.MyObj.MyForm.MyObjs(Окно10КнопкаОтправить0.MyObj.MyForm.MyObjs.Length - 1) = Окно10КнопкаОтправить0.MyObj

        Окно10ПамятьМужчины0.MyObj = New Memory(True, True, False)
        Окно10ПамятьМужчины0.MyObj.proj = proj
        Окно10ПамятьМужчины0.MyObj.obj = Окно10ПамятьМужчины0
        Окно10ПамятьМужчины0.MyObj.VBname = "Окно10ПамятьМужчины0"
        Окно10ПамятьМужчины0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' The Memory objects are registered like the visible controls but are never passed to
        ' Окно10Окно10.Controls.Add below. In this routine they are held only in the form's MyObjs
        ' list and their own fields.
        ReDimsO(Окно10ПамятьМужчины0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10ПамятьМужчины0.MyObj.MyForm.MyObjs(Окно10ПамятьМужчины0.MyObj.MyForm.MyObjs.Length - 1) = Окно10ПамятьМужчины0.MyObj

        Окно10ПамятьЖенщины0.MyObj = New Memory(True, True, False)
        Окно10ПамятьЖенщины0.MyObj.proj = proj
        Окно10ПамятьЖенщины0.MyObj.obj = Окно10ПамятьЖенщины0
        Окно10ПамятьЖенщины0.MyObj.VBname = "Окно10ПамятьЖенщины0"
        Окно10ПамятьЖенщины0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Eighth write. Both Memory objects so far take (True, True, False), the same three
        ' constructor arguments as every child of the window except the four-argument MMenus item.
        ReDimsO(Окно10ПамятьЖенщины0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10ПамятьЖенщины0.MyObj.MyForm.MyObjs(Окно10ПамятьЖенщины0.MyObj.MyForm.MyObjs.Length - 1) = Окно10ПамятьЖенщины0.MyObj

        Окно10ПамятьИмяКл0.MyObj = New Memory(True, True, False)
        Окно10ПамятьИмяКл0.MyObj.proj = proj
        Окно10ПамятьИмяКл0.MyObj.obj = Окно10ПамятьИмяКл0
        Окно10ПамятьИмяКл0.MyObj.VBname = "Окно10ПамятьИмяКл0"
        Окно10ПамятьИмяКл0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Ninth write. Its VBname "Окно10ПамятьИмяКл0" and its later Name "ПамятьИмяКл" fit the
        ' naming rule with no spaces to replace, only the prefix and the trailing "0".
        ReDimsO(Окно10ПамятьИмяКл0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10ПамятьИмяКл0.MyObj.MyForm.MyObjs(Окно10ПамятьИмяКл0.MyObj.MyForm.MyObjs.Length - 1) = Окно10ПамятьИмяКл0.MyObj

        Окно10ПамятьПол0.MyObj = New Memory(True, True, False)
        Окно10ПамятьПол0.MyObj.proj = proj
        Окно10ПамятьПол0.MyObj.obj = Окно10ПамятьПол0
        Окно10ПамятьПол0.MyObj.VBname = "Окно10ПамятьПол0"
        Окно10ПамятьПол0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Tenth write. ПамятьПол is created before ПамятьИмяКл2 here, in the settings pass and in
        ' the Load pass, but the BringToFront pass further down handles ИмяКл2 before Пол.
        ReDimsO(Окно10ПамятьПол0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10ПамятьПол0.MyObj.MyForm.MyObjs(Окно10ПамятьПол0.MyObj.MyForm.MyObjs.Length - 1) = Окно10ПамятьПол0.MyObj
        ' The jump from 4 to 9 covers the five blocks since the last step. The bar moves in uneven
        ' strides because each value is written by hand rather than derived from the number of
        ' blocks done.
        ProgressForm.ProgressBar1.Value = 9

        Окно10ПамятьИмяКл20.MyObj = New Memory(True, True, False)
        Окно10ПамятьИмяКл20.MyObj.proj = proj
        Окно10ПамятьИмяКл20.MyObj.obj = Окно10ПамятьИмяКл20
        Окно10ПамятьИмяКл20.MyObj.VBname = "Окно10ПамятьИмяКл20"
        Окно10ПамятьИмяКл20.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Eleventh write. The Name "ПамятьИмяКл2" already ends in a digit, so the VBname ends in
        ' "20": the name's own 2 followed by the trailing 0 that the rule appends. This is easy to
        ' misread as the number twenty.
        ReDimsO(Окно10ПамятьИмяКл20.MyObj.MyForm.MyObjs, 0, 0)
        Окно10ПамятьИмяКл20.MyObj.MyForm.MyObjs(Окно10ПамятьИмяКл20.MyObj.MyForm.MyObjs.Length - 1) = Окно10ПамятьИмяКл20.MyObj

        Окно10ПамятьIp0.MyObj = New Memory(True, True, False)
        Окно10ПамятьIp0.MyObj.proj = proj
        Окно10ПамятьIp0.MyObj.obj = Окно10ПамятьIp0
        Окно10ПамятьIp0.MyObj.VBname = "Окно10ПамятьIp0"
        Окно10ПамятьIp0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Twelfth write and the last Memory object. "Ip" stays in Latin letters in the VBname, the
        ' field name and the Name string alike, and the rule applies to it unchanged.
        ReDimsO(Окно10ПамятьIp0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10ПамятьIp0.MyObj.MyForm.MyObjs(Окно10ПамятьIp0.MyObj.MyForm.MyObjs.Length - 1) = Окно10ПамятьIp0.MyObj

        Окно10ТекстФайл0.MyObj = New TextBoks(True, True, False)
        Окно10ТекстФайл0.MyObj.proj = proj
        Окно10ТекстФайл0.MyObj.obj = Окно10ТекстФайл0
        Окно10ТекстФайл0.MyObj.VBname = "Окно10ТекстФайл0"
        Окно10ТекстФайл0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Thirteenth write. This text box and the two buttons that follow form the bottom row of
        ' the window, which the settings pass places between Y 326 and Y 329.
        ReDimsO(Окно10ТекстФайл0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10ТекстФайл0.MyObj.MyForm.MyObjs(Окно10ТекстФайл0.MyObj.MyForm.MyObjs.Length - 1) = Окно10ТекстФайл0.MyObj

        Окно10КнопкаФайл0.MyObj = New Button(True, True, False)
        Окно10КнопкаФайл0.MyObj.proj = proj
        Окно10КнопкаФайл0.MyObj.obj = Окно10КнопкаФайл0
        Окно10КнопкаФайл0.MyObj.VBname = "Окно10КнопкаФайл0"
        Окно10КнопкаФайл0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Fourteenth write. The file button is created before the browse button, though the
        ' settings pass later puts the browse button to its left, at X 256 against 335.
        ReDimsO(Окно10КнопкаФайл0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10КнопкаФайл0.MyObj.MyForm.MyObjs(Окно10КнопкаФайл0.MyObj.MyForm.MyObjs.Length - 1) = Окно10КнопкаФайл0.MyObj

        Окно10КнопкаОбзор0.MyObj = New Button(True, True, False)
        Окно10КнопкаОбзор0.MyObj.proj = proj
        Окно10КнопкаОбзор0.MyObj.obj = Окно10КнопкаОбзор0
        Окно10КнопкаОбзор0.MyObj.VBname = "Окно10КнопкаОбзор0"
        Окно10КнопкаОбзор0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Fifteenth write. The browse button is the last child that later goes into the window's
        ' Controls. Every block after it builds an object that is only registered and never added.
        ReDimsO(Окно10КнопкаОбзор0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10КнопкаОбзор0.MyObj.MyForm.MyObjs(Окно10КнопкаОбзор0.MyObj.MyForm.MyObjs.Length - 1) = Окно10КнопкаОбзор0.MyObj
        ' The value 13 is set after the browse button. The remaining three children, the popup
        ' menu, its item and the open dialog, are all created before the next step at 17.
        ProgressForm.ProgressBar1.Value = 13

        Окно10Всплывающее_меню10.MyObj = New CMenu(True, True, False)
        Окно10Всплывающее_меню10.MyObj.proj = proj
        Окно10Всплывающее_меню10.MyObj.obj = Окно10Всплывающее_меню10
        Окно10Всплывающее_меню10.MyObj.VBname = "Окно10Всплывающее_меню10"
        Окно10Всплывающее_меню10.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Sixteenth write. addMMenuItem is called on this menu only after the Controls pass, so
        ' the menu and the item created next both exist well before that call.
        ReDimsO(Окно10Всплывающее_меню10.MyObj.MyForm.MyObjs, 0, 0)
        Окно10Всплывающее_меню10.MyObj.MyForm.MyObjs(Окно10Всплывающее_меню10.MyObj.MyForm.MyObjs.Length - 1) = Окно10Всплывающее_меню10.MyObj

        Окно10ПунктОтключить0.MyObj = New MMenus(True, True, False, False)
        Окно10ПунктОтключить0.MyObj.proj = proj
        Окно10ПунктОтключить0.MyObj.obj = Окно10ПунктОтключить0
        Окно10ПунктОтключить0.MyObj.VBname = "Окно10ПунктОтключить0"
        Окно10ПунктОтключить0.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' MMenus is the only constructor here that takes four arguments. The item is attached to
        ' the popup menu later, after the controls are added.
        ReDimsO(Окно10ПунктОтключить0.MyObj.MyForm.MyObjs, 0, 0)
        Окно10ПунктОтключить0.MyObj.MyForm.MyObjs(Окно10ПунктОтключить0.MyObj.MyForm.MyObjs.Length - 1) = Окно10ПунктОтключить0.MyObj

        Окно10Окно_открытия10.MyObj = New OpenDialog(True, True, False)
        Окно10Окно_открытия10.MyObj.proj = proj
        Окно10Окно_открытия10.MyObj.obj = Окно10Окно_открытия10
        Окно10Окно_открытия10.MyObj.VBname = "Окно10Окно_открытия10"
        Окно10Окно_открытия10.MyObj.MyObj.MyForm = Окно10Окно10.MyObj
        ' Eighteenth and last write into the window's list: the window plus seventeen children.
        ' This is the same set, in the same order, that the Load pass walks later.
        ReDimsO(Окно10Окно_открытия10.MyObj.MyForm.MyObjs, 0, 0)
        Окно10Окно_открытия10.MyObj.MyForm.MyObjs(Окно10Окно_открытия10.MyObj.MyForm.MyObjs.Length - 1) = Окно10Окно_открытия10.MyObj

        ' A second form that owns the utility objects. It is built after every Окно10 object, so
        ' the main window comes first in RunProj.f.
        _Полезные_объекты0_Полезные_объекты0.MyObj = New Forms(True, False, True, False)
        ' The utility form gets the same proj as every object on the main window. It is also built
        ' with the same four constructor arguments as that window, (True, False, True, False).
        _Полезные_объекты0_Полезные_объекты0.MyObj.proj = proj
        ' As in every block, obj points back at the wrapper whose MyObj is being set, so the
        ' wrapper and the object reference each other.
        _Полезные_объекты0_Полезные_объекты0.MyObj.obj = _Полезные_объекты0_Полезные_объекты0
        ' The form's name "_Полезные объекты", with its space turned into an underscore and "0"
        ' added, gives "_Полезные_объекты0". The field name repeats that prefix, just as
        ' "Окно10Окно10" repeats "Окно10".
        _Полезные_объекты0_Полезные_объекты0.MyObj.VBname = "_Полезные_объекты0_Полезные_объекты0"
        ' As with the main window, this form's MyForm points at itself. Each Poleznie below points
        ' at this form, not at Окно10Окно10.
        _Полезные_объекты0_Полезные_объекты0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ' This fills the last index of f after the main window's entry, giving f the two forms in
        ' build order.
        ReDims(RunProj.f, 0, 0)
        ' Traced with the first registration: if each ReDims call grows f by one from empty, the
        ' main window sits at index 0 and this form at index 1.
        RunProj.f(RunProj.f.Length - 1) = _Полезные_объекты0_Полезные_объекты0.MyObj
        ' This form's MyObjs is a separate list from the main window's. The utility objects below
        ' are counted from this form's own entry and never appear in the window's list.
        ReDimsO(_Полезные_объекты0_Полезные_объекты0.MyObj.MyForm.MyObjs, 0, 0)
        ' First write into the utility form's list. It is made before any utility object, the same
        ' way the main window registered itself before its children.
        _Полезные_объекты0_Полезные_объекты0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Полезные_объекты0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Полезные_объекты0.MyObj

        ' Each Poleznie gets a name string here. The same string is assigned to Props.Name later
        ' in this routine, so both must change together.
        _Полезные_объекты0_Экран0.MyObj = New Poleznie("_Экран")
        ' proj here is the same value assigned to every object in both forms. Nothing in this
        ' routine changes proj between blocks.
        _Полезные_объекты0_Экран0.MyObj.proj = proj
        _Полезные_объекты0_Экран0.MyObj.obj = _Полезные_объекты0_Экран0
        ' The constructor string "_Экран" becomes "_Полезные_объекты0_Экран0": the form prefix,
        ' the string with any spaces turned into underscores, then "0".
        _Полезные_объекты0_Экран0.MyObj.VBname = "_Полезные_объекты0_Экран0"
        ' Every Poleznie is attached to the utility form rather than the main window, so the
        ' resize on the next line acts on the utility form's list.
        _Полезные_объекты0_Экран0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Экран0.MyObj.MyForm.MyObjs, 0, 0)
        ' Second write into the utility form's list.
        _Полезные_объекты0_Экран0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Экран0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Экран0.MyObj

        ' The value 17 is set between the first and second utility objects. The ten utility
        ' objects are therefore spread across two progress steps, 17 and 22.
        ProgressForm.ProgressBar1.Value = 17
        ' "_Файлы и папки" contains two spaces, and both become underscores in the VBname
        ' "_Полезные_объекты0_Файлы_и_папки0".
        _Полезные_объекты0_Файлы_и_папки0.MyObj = New Poleznie("_Файлы и папки")
        _Полезные_объекты0_Файлы_и_папки0.MyObj.proj = proj
        _Полезные_объекты0_Файлы_и_папки0.MyObj.obj = _Полезные_объекты0_Файлы_и_папки0
        ' A mismatch between this string and the field name would not stop compilation, because
        ' VBname is an ordinary string.
        _Полезные_объекты0_Файлы_и_папки0.MyObj.VBname = "_Полезные_объекты0_Файлы_и_папки0"
        _Полезные_объекты0_Файлы_и_папки0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Файлы_и_папки0.MyObj.MyForm.MyObjs, 0, 0)
        ' Third write into the utility form's list.
        _Полезные_объекты0_Файлы_и_папки0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Файлы_и_папки0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Файлы_и_папки0.MyObj

        ' "_Прерывания" has no spaces, so its VBname is just the prefix, the string and "0".
        _Полезные_объекты0_Прерывания0.MyObj = New Poleznie("_Прерывания")
        _Полезные_объекты0_Прерывания0.MyObj.proj = proj
        _Полезные_объекты0_Прерывания0.MyObj.obj = _Полезные_объекты0_Прерывания0
        _Полезные_объекты0_Прерывания0.MyObj.VBname = "_Полезные_объекты0_Прерывания0"
        _Полезные_объекты0_Прерывания0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Прерывания0.MyObj.MyForm.MyObjs, 0, 0)
        ' Fourth write into the utility form's list.
        _Полезные_объекты0_Прерывания0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Прерывания0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Прерывания0.MyObj

        ' Like every Poleznie here, this one is built from a single string argument, unlike the
        ' Boolean flags passed to the window's children.
        _Полезные_объекты0_Система0.MyObj = New Poleznie("_Система")
        _Полезные_объекты0_Система0.MyObj.proj = proj
        _Полезные_объекты0_Система0.MyObj.obj = _Полезные_объекты0_Система0
        _Полезные_объекты0_Система0.MyObj.VBname = "_Полезные_объекты0_Система0"
        _Полезные_объекты0_Система0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Система0.MyObj.MyForm.MyObjs, 0, 0)
        ' Fifth write into the utility form's list.
        _Полезные_объекты0_Система0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Система0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Система0.MyObj

        ' The constructor string "_Реестр" reappears in the direct Props.Name assignment near the
        ' end of the settings pass.
        _Полезные_объекты0_Реестр0.MyObj = New Poleznie("_Реестр")
        _Полезные_объекты0_Реестр0.MyObj.proj = proj
        _Полезные_объекты0_Реестр0.MyObj.obj = _Полезные_объекты0_Реестр0
        _Полезные_объекты0_Реестр0.MyObj.VBname = "_Полезные_объекты0_Реестр0"
        _Полезные_объекты0_Реестр0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Реестр0.MyObj.MyForm.MyObjs, 0, 0)
        ' Sixth write into the utility form's list.
        _Полезные_объекты0_Реестр0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Реестр0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Реестр0.MyObj

        ' "_Вызвать событие" has one space, which becomes the underscore in
        ' "_Полезные_объекты0_Вызвать_событие0".
        _Полезные_объекты0_Вызвать_событие0.MyObj = New Poleznie("_Вызвать событие")
        _Полезные_объекты0_Вызвать_событие0.MyObj.proj = proj
        _Полезные_объекты0_Вызвать_событие0.MyObj.obj = _Полезные_объекты0_Вызвать_событие0
        _Полезные_объекты0_Вызвать_событие0.MyObj.VBname = "_Полезные_объекты0_Вызвать_событие0"
        _Полезные_объекты0_Вызвать_событие0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Вызвать_событие0.MyObj.MyForm.MyObjs, 0, 0)
        ' Seventh write into the utility form's list.
        _Полезные_объекты0_Вызвать_событие0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Вызвать_событие0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Вызвать_событие0.MyObj

        ' The value 22 is set after six of the ten utility objects. It is the last step of the
        ' creation pass before the Controls pass begins at 25.
        ProgressForm.ProgressBar1.Value = 22
        ' "_Текст" keeps its leading underscore in the VBname, where it follows the form prefix's
        ' own "0".
        _Полезные_объекты0_Текст0.MyObj = New Poleznie("_Текст")
        _Полезные_объекты0_Текст0.MyObj.proj = proj
        _Полезные_объекты0_Текст0.MyObj.obj = _Полезные_объекты0_Текст0
        _Полезные_объекты0_Текст0.MyObj.VBname = "_Полезные_объекты0_Текст0"
        _Полезные_объекты0_Текст0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Текст0.MyObj.MyForm.MyObjs, 0, 0)
        ' Eighth write into the utility form's list.
        _Полезные_объекты0_Текст0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Текст0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Текст0.MyObj

        ' "_Показать сообщение" has one space, turned into an underscore in the VBname.
        _Полезные_объекты0_Показать_сообщение0.MyObj = New Poleznie("_Показать сообщение")
        _Полезные_объекты0_Показать_сообщение0.MyObj.proj = proj
        _Полезные_объекты0_Показать_сообщение0.MyObj.obj = _Полезные_объекты0_Показать_сообщение0
        _Полезные_объекты0_Показать_сообщение0.MyObj.VBname = "_Полезные_объекты0_Показать_сообщение0"
        _Полезные_объекты0_Показать_сообщение0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Показать_сообщение0.MyObj.MyForm.MyObjs, 0, 0)
        ' Ninth write into the utility form's list.
        _Полезные_объекты0_Показать_сообщение0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Показать_сообщение0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Показать_сообщение0.MyObj

        ' This block repeats the pattern unchanged.
        _Полезные_объекты0_Дата0.MyObj = New Poleznie("_Дата")
        _Полезные_объекты0_Дата0.MyObj.proj = proj
        _Полезные_объекты0_Дата0.MyObj.obj = _Полезные_объекты0_Дата0
        _Полезные_объекты0_Дата0.MyObj.VBname = "_Полезные_объекты0_Дата0"
        _Полезные_объекты0_Дата0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Дата0.MyObj.MyForm.MyObjs, 0, 0)
        ' Tenth write into the utility form's list.
        _Полезные_объекты0_Дата0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Дата0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Дата0.MyObj

        ' This is the last utility object. Its constructor string "_Расширенные возможности" is
        ' also the last Name assigned in the settings pass.
        _Полезные_объекты0_Расширенные_возможности0.MyObj = New Poleznie("_Расширенные возможности")
        _Полезные_объекты0_Расширенные_возможности0.MyObj.proj = proj
        _Полезные_объекты0_Расширенные_возможности0.MyObj.obj = _Полезные_объекты0_Расширенные_возможности0
        _Полезные_объекты0_Расширенные_возможности0.MyObj.VBname = "_Полезные_объекты0_Расширенные_возможности0"
        _Полезные_объекты0_Расширенные_возможности0.MyObj.MyObj.MyForm = _Полезные_объекты0_Полезные_объекты0.MyObj
        ReDimsO(_Полезные_объекты0_Расширенные_возможности0.MyObj.MyForm.MyObjs, 0, 0)
        ' Eleventh and last write into the utility form's list: the form itself plus ten utility
        ' objects.
        _Полезные_объекты0_Расширенные_возможности0.MyObj.MyForm.MyObjs(_Полезные_объекты0_Расширенные_возможности0.MyObj.MyForm.MyObjs.Length - 1) = _Полезные_объекты0_Расширенные_возможности0.MyObj

        ' Only eight objects go into the window's Controls: the client-server component, the list,
        ' the message box, the three file and send buttons, the select-all button and the file
        ' text box. The Memory objects, the popup menu, its item, the open dialog and all the
        ' utility objects are left out.
        ProgressForm.ProgressBar1.Value = 25

        Окно10Окно10.Controls.Add(Окно10КлиентСервер10)
        Окно10Окно10.Controls.Add(Окно10Большой_список10)
        Окно10Окно10.Controls.Add(Окно10ТекстСообщения0)
        Окно10Окно10.Controls.Add(Окно10КнопкаВыбратьВсех0)
        ' The value 27 follows four Add calls. Each Add appends to the window's Controls, and the
        ' BringToFront calls later reorder them, so the Add order alone does not decide which
        ' control draws on top.
        ProgressForm.ProgressBar1.Value = 27
        Окно10Окно10.Controls.Add(Окно10КнопкаОтправить0)
        ' The value 28 is one point after 27, with a single Add in between.
        ProgressForm.ProgressBar1.Value = 28
        Окно10Окно10.Controls.Add(Окно10ТекстФайл0)
        Окно10Окно10.Controls.Add(Окно10КнопкаФайл0)
        Окно10Окно10.Controls.Add(Окно10КнопкаОбзор0)
        ' The next call hangs the disconnect item under the popup menu. The item has no X, Y,
        ' Height or Width settings of its own.
        ProgressForm.ProgressBar1.Value = 30
        Окно10Всплывающее_меню10.MyObj.addMMenuItem(Окно10ПунктОтключить0.MyObj)
        ' The value 32 follows the addMMenuItem call, and 34 is written straight after it with no
        ' work in between.
        ProgressForm.ProgressBar1.Value = 32

        ' Because nothing runs between 32 and 34, the value 32 shows for no useful time. Each
        ' assignment is still range-checked on its own, so every one of them must lie within the
        ' bar's range, not only the last.
        ProgressForm.ProgressBar1.Value = 34
        ' The BringToFront calls that follow run only after every control has been added to the
        ' window. They cover the Memory objects, the menu, the menu item and the open dialog as
        ' well.
        ProgressForm.ProgressBar1.Value = 35
        Окно10ПунктОтключить0.BringToFront()

        Окно10КлиентСервер10.BringToFront()

        Окно10Большой_список10.BringToFront()

        Окно10ТекстСообщения0.BringToFront()

        Окно10КнопкаОтправить0.BringToFront()

        Окно10КнопкаВыбратьВсех0.BringToFront()

        Окно10ПамятьМужчины0.BringToFront()

        Окно10ПамятьЖенщины0.BringToFront()

        Окно10ПамятьИмяКл0.BringToFront()

        Окно10ПамятьИмяКл20.BringToFront()

        Окно10ПамятьПол0.BringToFront()

        Окно10ПамятьIp0.BringToFront()

        Окно10ТекстФайл0.BringToFront()

        Окно10КнопкаФайл0.BringToFront()

        Окно10КнопкаОбзор0.BringToFront()

        Окно10Всплывающее_меню10.BringToFront()

        Окно10Окно_открытия10.BringToFront()

        ' The value 37 is set once the BringToFront pass is done. In Windows Forms BringToFront
        ' moves a control to the top of its parent's z-order. Among the added controls, the browse
        ' button is brought to front last and so ends on top if any of them overlap.
        ProgressForm.ProgressBar1.Value = 37

        ' Here 38, 40, 42, 44 and then 45 are written back to back with nothing in between. Only
        ' 45 stays visible, but each write must still be in range.
        ProgressForm.ProgressBar1.Value = 38
        ProgressForm.ProgressBar1.Value = 40
        ProgressForm.ProgressBar1.Value = 42
        ProgressForm.ProgressBar1.Value = 44
        ' Every setting below is written as a display string and passed through perevesti with
        ' True, even numbers such as "357" and yes/no words such as "Да" and "Нет". New settings
        ' should use the same form. StatusTemp is the only assignment in this group that skips
        ' perevesti. Height and Width are set both before and after Visible.
        ProgressForm.ProgressBar1.Value = 45
        Окно10Окно10.Props.X = perevesti("0", True)
        Окно10Окно10.Props.Y = perevesti("0", True)
        Окно10Окно10.Props(True) = perevesti("Никакой", True)
        Окно10Окно10.Props.Tag = perevesti("", True)
        Окно10Окно10.Props.MainForm = perevesti("Да", True)
        Окно10Окно10.Props.MainMenuStrip(True) = perevesti("Никакой", True)
        Окно10Окно10.Props.AutoRun = perevesti("Нет", True)
        Окно10Окно10.Props.CancelClose = perevesti("Нет", True)
        Окно10Окно10.Props.Icon = perevesti("Никакой", True)
        Окно10Окно10.Props.Name = perevesti("Окно1", True)
        Окно10Окно10.Props.Cursor = perevesti("Обычный", True)
        Окно10Окно10.Props.MaximumHeight = perevesti("0", True)
        Окно10Окно10.Props.MaximumWidth = perevesti("0", True)
        Окно10Окно10.Props.MinimumHeight = perevesti("0", True)
        Окно10Окно10.Props.MinimumWidth = perevesti("0", True)
        Окно10Окно10.Props.Index = perevesti("0", True)
        Окно10Окно10.Props.ControlBox = perevesti("Да", True)
        Окно10Окно10.Props.ShowInTaskbar = perevesti("Да", True)
        Окно10Окно10.Props.ShowInTray = perevesti("Нет", True)
        Окно10Окно10.Props.TopMost = perevesti("Нет", True)
        Окно10Окно10.Props.ToolTip = perevesti("", True)
        Окно10Окно10.Props.ShowIcon = perevesti("Да", True)
        Окно10Окно10.Props.Opacity = perevesti("100", True)
        Окно10Окно10.Props.TransparentcyKey = perevesti("Никакой", True)
        Окно10Окно10.Props.Scroll = perevesti("Нет", True)
        Окно10Окно10.Props.AutoScrollMinSizeHeight = perevesti("0", True)
        Окно10Окно10.Props.AutoScrollMinSizeWidth = perevesti("0", True)
        Окно10Окно10.Props.AutoScrollPositionX = perevesti("0", True)
        Окно10Окно10.Props.AutoScrollPositionY = perevesti("0", True)
        Окно10Окно10.Props.Enabled = perevesti("Да", True)
        Окно10Окно10.Props.AllowRunCopies = perevesti("Да", True)
        Окно10Окно10.Props.StartPosition = perevesti("по центру экрана", True)
        Окно10Окно10.StatusTemp = "Нормальный"
        Окно10Окно10.Props.FormBorderStyle = perevesti("Нормальный", True)
        Окно10Окно10.Props.BackgroundImageLayout = perevesti("Плитка", True)
        Окно10Окно10.Props.TabIndex = perevesti("0", True)
        Окно10Окно10.Props.TabStop = perevesti("Да", True)
        Окно10Окно10.Props.Text = perevesti("Сервер чата", True)
        Окно10Окно10.Props.BackgroundImage = perevesti("Никакой", True)
        Окно10Окно10.Props.BackColor = perevesti("Системный", True)
        Окно10Окно10.Props.ForeColor = perevesti("Черный", True)
        Окно10Окно10.Props.Height = perevesti("357", True)
        Окно10Окно10.Props.Width = perevesti("501", True)
        Окно10Окно10.Props.Visible = perevesti("Да", True)
        Окно10Окно10.Props.Height = perevesti("357", True)
        Окно10Окно10.Props.Width = perevesti("501", True)
        ' Client-server settings. ClientServerType is "Сервер", the port is given as the string
        ' "8080", and CommandSymbol is "~~". The component spans X 7 to 325 (7 + 318) and Y 6 to
        ' 293 (6 + 287). Its Anchor string lists all four sides, unlike the other controls.
        ProgressForm.ProgressBar1.Value = 47

        Окно10КлиентСервер10.Props.RemoteHost = perevesti("127.0.0.1", True)
        Окно10КлиентСервер10.Props.X = perevesti("7", True)
        Окно10КлиентСервер10.Props.Y = perevesti("6", True)
        Окно10КлиентСервер10.Props.Tag = perevesti("", True)
        Окно10КлиентСервер10.Props.Name = perevesti("КлиентСервер1", True)
        Окно10КлиентСервер10.Props.NameInNetwork = perevesti("", True)
        Окно10КлиентСервер10.Props.MaximumHeight = perevesti("0", True)
        Окно10КлиентСервер10.Props.MaximumWidth = perevesti("0", True)
        Окно10КлиентСервер10.Props.MinimumHeight = perevesti("0", True)
        Окно10КлиентСервер10.Props.MinimumWidth = perevesti("0", True)
        Окно10КлиентСервер10.Props.Index = perevesti("0", True)
        Окно10КлиентСервер10.Props.CommandSymbol = perevesti("~~", True)
        Окно10КлиентСервер10.Props.SentCommand = perevesti("", True)
        Окно10КлиентСервер10.Props.SentText = perevesti("", True)
        Окно10КлиентСервер10.Props.SentFile = perevesti("", True)
        Окно10КлиентСервер10.Props.PathForDownloads = perevesti("\Файлы", True)
        Окно10КлиентСервер10.Props.ToolTip = perevesti("", True)
        Окно10КлиентСервер10.Props.RemotePort = perevesti("8080", True)
        Окно10КлиентСервер10.Props.Anchor = perevesti("справа_слева_сверху_снизу", True)
        Окно10КлиентСервер10.Props.ReceivedCommand = perevesti("", True)
        Окно10КлиентСервер10.Props.ReceivedText = perevesti("", True)
        Окно10КлиентСервер10.Props.ReceivedFile = perevesti("", True)
        Окно10КлиентСервер10.Props.Enabled = perevesti("Да", True)
        Окно10КлиентСервер10.Props.Dock = perevesti("Никакой", True)
        Окно10КлиентСервер10.Props.HideSendingText = perevesti("Да", True)
        Окно10КлиентСервер10.Props.HideSendingFiles = perevesti("Да", True)
        Окно10КлиентСервер10.Props.HideComboBox = perevesti("Да", True)
        Окно10КлиентСервер10.Props.BorderStyle = perevesti("Никакой", True)
        Окно10КлиентСервер10.Props.BackgroundImageLayout = perevesti("Плитка", True)
        Окно10КлиентСервер10.Props.TabIndex = perevesti("0", True)
        Окно10КлиентСервер10.Props.TabStop = perevesti("Да", True)
        Окно10КлиентСервер10.Props.TextBoxString = perevesti("", True)
        Окно10КлиентСервер10.Props.TextBoxLog = perevesti("", True)
        Окно10КлиентСервер10.Props.ClientServerType = perevesti("Сервер", True)
        Окно10КлиентСервер10.Props.FileIsSent = perevesti("Нет", True)
        Окно10КлиентСервер10.Props.BackgroundImage = perevesti("Никакой", True)
        Окно10КлиентСервер10.Props.BackColor = perevesti("Никакой", True)
        Окно10КлиентСервер10.Props.Height = perevesti("287", True)
        Окно10КлиентСервер10.Props.Width = perevesti("318", True)
        Окно10КлиентСервер10.Props.Visible = perevesti("Да", True)
        Окно10КлиентСервер10.Props.Height = perevesti("287", True)
        Окно10КлиентСервер10.Props.Width = perevesti("318", True)
        ' The list box's Props(True) value "Всплывающее меню1" is the same string as the popup
        ' menu's Name set further down. Keep the two in step if either is renamed. The list sits
        ' at X 331, leaving 6 px after the client-server component's right edge at 325. Its right
        ' edge is 331 + 162 = 493.
        ProgressForm.ProgressBar1.Value = 49

        Окно10Большой_список10.Props.X = perevesti("331", True)
        Окно10Большой_список10.Props.Y = perevesti("6", True)
        Окно10Большой_список10.Props(True) = perevesti("Всплывающее меню1", True)
        Окно10Большой_список10.Props.Tag = perevesti("", True)
        Окно10Большой_список10.Props.MultiSelectItems = perevesti("Да", True)
        Окно10Большой_список10.Props.SelectedItems = perevesti("""""", True)
        Окно10Большой_список10.Props.HorizontalScrollBar = perevesti("Нет", True)
        Окно10Большой_список10.Props.Items = perevesti("""""", True)
        Окно10Большой_список10.Props.Name = perevesti("Большой список1", True)
        Окно10Большой_список10.Props.MaximumHeight = perevesti("0", True)
        Окно10Большой_список10.Props.MaximumWidth = perevesti("0", True)
        Окно10Большой_список10.Props.MinimumHeight = perevesti("0", True)
        Окно10Большой_список10.Props.MinimumWidth = perevesti("0", True)
        Окно10Большой_список10.Props.MultiColumn = perevesti("Нет", True)
        Окно10Большой_список10.Props.Index = perevesti("0", True)
        Окно10Большой_список10.Props.SelectedIndex = perevesti("0", True)
        Окно10Большой_список10.Props.SelectedIndex = perevesti("0", True)
        Окно10Большой_список10.Props.ToolTip = perevesti("", True)
        Окно10Большой_список10.Props.SelectionModeList = perevesti("Да", True)
        Окно10Большой_список10.Props.Anchor = perevesti("справа_сверху_снизу", True)
        Окно10Большой_список10.Props.Enabled = perevesti("Да", True)
        Окно10Большой_список10.Props.Dock = perevesti("Никакой", True)
        Окно10Большой_список10.Props.Sorted = perevesti("Нет", True)
        Окно10Большой_список10.Props.TabIndex = perevesti("0", True)
        Окно10Большой_список10.Props.TabStop = perevesti("Да", True)
        Окно10Большой_список10.Props.Text = perevesti("", True)
        Окно10Большой_список10.Props.BackColor = perevesti("255; 255; 255;", True)
        Окно10Большой_список10.Props.ForeColor = perevesti("Черный", True)
        Окно10Большой_список10.Props.ColumnWidth = perevesti("0", True)
        Окно10Большой_список10.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Окно10Большой_список10.Props.FontBold = perevesti("Нет", True)
        Окно10Большой_список10.Props.FontStrikeout = perevesti("Нет", True)
        Окно10Большой_список10.Props.FontItalic = perevesti("Нет", True)
        Окно10Большой_список10.Props.FontUnderline = perevesti("Нет", True)
        Окно10Большой_список10.Props.FontSize = perevesti("8", True)
        Окно10Большой_список10.Props.Height = perevesti("264", True)
        Окно10Большой_список10.Props.Width = perevesti("162", True)
        Окно10Большой_список10.Props.Visible = perevesti("Да", True)
        Окно10Большой_список10.Props.Height = perevesti("264", True)
        Окно10Большой_список10.Props.Width = perevesti("162", True)
        Окно10Большой_список10.Props.SelectedItem = perevesti("", True)
        ' The message box starts at X 7 and is 318 wide, so it ends at 325, in line with the
        ' client-server component above it. Its top at Y 304 is 11 px below that component's
        ' bottom at 293.
        ProgressForm.ProgressBar1.Value = 51

        Окно10ТекстСообщения0.Props.X = perevesti("7", True)
        Окно10ТекстСообщения0.Props.Y = perevesti("304", True)
        Окно10ТекстСообщения0.Props(True) = perevesti("Никакой", True)
        Окно10ТекстСообщения0.Props.Tag = perevesti("", True)
        Окно10ТекстСообщения0.Props.SelectedText = perevesti("", True)
        Окно10ТекстСообщения0.Props.SelectionLength = perevesti("0", True)
        Окно10ТекстСообщения0.Props.Name = perevesti("ТекстСообщения", True)
        Окно10ТекстСообщения0.Props.MaximumHeight = perevesti("0", True)
        Окно10ТекстСообщения0.Props.MaximumLength = perevesti("32767", True)
        Окно10ТекстСообщения0.Props.MaximumWidth = perevesti("0", True)
        Окно10ТекстСообщения0.Props.MinimumHeight = perevesti("0", True)
        Окно10ТекстСообщения0.Props.MinimumWidth = perevesti("0", True)
        Окно10ТекстСообщения0.Props.MultiLine = perevesti("Нет", True)
        Окно10ТекстСообщения0.Props.SelectionStart = perevesti("1", True)
        Окно10ТекстСообщения0.Props.Index = perevesti("0", True)
        Окно10ТекстСообщения0.Props.WordWrap = perevesti("Да", True)
        Окно10ТекстСообщения0.Props.ToolTip = perevesti("", True)
        Окно10ТекстСообщения0.Props.ScrollBars = perevesti("Нет", True)
        Окно10ТекстСообщения0.Props.Anchor = perevesti("справа_слева_снизу", True)
        Окно10ТекстСообщения0.Props.Enabled = perevesti("Да", True)
        Окно10ТекстСообщения0.Props.AllowInput = perevesti("Все", True)
        Окно10ТекстСообщения0.Props.TextPosition = perevesti("Слева", True)
        Окно10ТекстСообщения0.Props.Dock = perevesti("Никакой", True)
        Окно10ТекстСообщения0.Props.PasswordChar = perevesti("", True)
        Окно10ТекстСообщения0.Props.HideSelection = perevesti("Нет", True)
        Окно10ТекстСообщения0.Props.BorderStyle = perevesti("объем", True)
        Окно10ТекстСообщения0.Props.TabIndex = perevesti("0", True)
        Окно10ТекстСообщения0.Props.TabStop = perevesti("Да", True)
        Окно10ТекстСообщения0.Props.Text = perevesti("", True)
        Окно10ТекстСообщения0.Props.ReadOnly = perevesti("Нет", True)
        Окно10ТекстСообщения0.Props.BackColor = perevesti("Белый", True)
        Окно10ТекстСообщения0.Props.ForeColor = perevesti("Черный", True)
        Окно10ТекстСообщения0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Окно10ТекстСообщения0.Props.FontBold = perevesti("Нет", True)
        Окно10ТекстСообщения0.Props.FontStrikeout = perevesti("Нет", True)
        Окно10ТекстСообщения0.Props.FontItalic = perevesti("Нет", True)
        Окно10ТекстСообщения0.Props.FontUnderline = perevesti("Нет", True)
        Окно10ТекстСообщения0.Props.FontSize = perevesti("8", True)
        Окно10ТекстСообщения0.Props.Height = perevesti("20", True)
        Окно10ТекстСообщения0.Props.Width = perevesti("318", True)
        Окно10ТекстСообщения0.Props.Visible = perevesti("Да", True)
        Окно10ТекстСообщения0.Props.Height = perevesti("20", True)
        Окно10ТекстСообщения0.Props.Width = perevesti("318", True)
        ' The select-all button sits under the list box. The list ends at Y 6 + 264 = 270 and the
        ' button starts at 272. It runs from X 368 to 456 (368 + 88).
        ProgressForm.ProgressBar1.Value = 53

        Окно10КнопкаВыбратьВсех0.Props.X = perevesti("368", True)
        Окно10КнопкаВыбратьВсех0.Props.Y = perevesti("272", True)
        Окно10КнопкаВыбратьВсех0.Props.AutoEllipsis = perevesti("Да", True)
        Окно10КнопкаВыбратьВсех0.Props(True) = perevesti("Никакой", True)
        Окно10КнопкаВыбратьВсех0.Props.Tag = perevesti("", True)
        Окно10КнопкаВыбратьВсех0.Props.Name = perevesti("КнопкаВыбратьВсех", True)
        Окно10КнопкаВыбратьВсех0.Props.Cursor = perevesti("Обычный", True)
        Окно10КнопкаВыбратьВсех0.Props.MaximumHeight = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.MaximumWidth = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.MinimumHeight = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.MinimumWidth = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.Index = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.ToolTip = perevesti("", True)
        Окно10КнопкаВыбратьВсех0.Props.PaddingTop = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.PaddingLeft = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.PaddingBottom = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.PaddingRight = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.ImageAlign = perevesti("Центр", True)
        Окно10КнопкаВыбратьВсех0.Props.TextAlign = perevesti("центр", True)
        Окно10КнопкаВыбратьВсех0.Props.Anchor = perevesti("справа_снизу", True)
        Окно10КнопкаВыбратьВсех0.Props.Enabled = perevesti("Да", True)
        Окно10КнопкаВыбратьВсех0.Props.Dock = perevesti("Никакой", True)
        Окно10КнопкаВыбратьВсех0.Props.Image = perevesti("Никакой", True)
        Окно10КнопкаВыбратьВсех0.Props.FlatStyle = perevesti("Обычный", True)
        Окно10КнопкаВыбратьВсех0.Props.BackgroundImageLayout = perevesti("Плитка", True)
        Окно10КнопкаВыбратьВсех0.Props.TabIndex = perevesti("0", True)
        Окно10КнопкаВыбратьВсех0.Props.TabStop = perevesti("Да", True)
        Окно10КнопкаВыбратьВсех0.Props.Text = perevesti("Выбрать всех", True)
        Окно10КнопкаВыбратьВсех0.Props.TextImageRelation = perevesti("Поверх", True)
        Окно10КнопкаВыбратьВсех0.Props.BackgroundImage = perevesti("Никакой", True)
        Окно10КнопкаВыбратьВсех0.Props.BackColor = perevesti("Никакой", True)
        Окно10КнопкаВыбратьВсех0.Props.ForeColor = perevesti("Черный", True)
        Окно10КнопкаВыбратьВсех0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Окно10КнопкаВыбратьВсех0.Props.FontBold = perevesti("Нет", True)
        Окно10КнопкаВыбратьВсех0.Props.FontStrikeout = perevesti("Нет", True)
        Окно10КнопкаВыбратьВсех0.Props.FontItalic = perevesti("Нет", True)
        Окно10КнопкаВыбратьВсех0.Props.FontUnderline = perevesti("Нет", True)
        Окно10КнопкаВыбратьВсех0.Props.FontSize = perevesti("8", True)
        Окно10КнопкаВыбратьВсех0.Props.Height = perevesti("20", True)
        Окно10КнопкаВыбратьВсех0.Props.Width = perevesti("88", True)
        Окно10КнопкаВыбратьВсех0.Props.Visible = perevesti("Да", True)
        Окно10КнопкаВыбратьВсех0.Props.Height = perevesti("20", True)
        Окно10КнопкаВыбратьВсех0.Props.Width = perevesti("88", True)
        ' The send button's right edge, 335 + 158 = 493, matches the list box's right edge, so the
        ' right-hand column lines up.
        ProgressForm.ProgressBar1.Value = 54

        Окно10КнопкаОтправить0.Props.X = perevesti("335", True)
        Окно10КнопкаОтправить0.Props.Y = perevesti("302", True)
        Окно10КнопкаОтправить0.Props.AutoEllipsis = perevesti("Да", True)
        Окно10КнопкаОтправить0.Props(True) = perevesti("Никакой", True)
        Окно10КнопкаОтправить0.Props.Tag = perevesti("", True)
        Окно10КнопкаОтправить0.Props.Name = perevesti("КнопкаОтправить", True)
        Окно10КнопкаОтправить0.Props.Cursor = perevesti("Обычный", True)
        Окно10КнопкаОтправить0.Props.MaximumHeight = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.MaximumWidth = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.MinimumHeight = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.MinimumWidth = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.Index = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.ToolTip = perevesti("", True)
        Окно10КнопкаОтправить0.Props.PaddingTop = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.PaddingLeft = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.PaddingBottom = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.PaddingRight = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.ImageAlign = perevesti("Центр", True)
        Окно10КнопкаОтправить0.Props.TextAlign = perevesti("центр", True)
        Окно10КнопкаОтправить0.Props.Anchor = perevesti("справа_снизу", True)
        Окно10КнопкаОтправить0.Props.Enabled = perevesti("Да", True)
        Окно10КнопкаОтправить0.Props.Dock = perevesti("Никакой", True)
        Окно10КнопкаОтправить0.Props.Image = perevesti("Никакой", True)
        Окно10КнопкаОтправить0.Props.FlatStyle = perevesti("Обычный", True)
        Окно10КнопкаОтправить0.Props.BackgroundImageLayout = perevesti("Плитка", True)
        Окно10КнопкаОтправить0.Props.TabIndex = perevesti("0", True)
        Окно10КнопкаОтправить0.Props.TabStop = perevesti("Да", True)
        Окно10КнопкаОтправить0.Props.Text = perevesti("Отправить выбранным", True)
        Окно10КнопкаОтправить0.Props.TextImageRelation = perevesti("Поверх", True)
        Окно10КнопкаОтправить0.Props.BackgroundImage = perevesti("Никакой", True)
        Окно10КнопкаОтправить0.Props.BackColor = perevesti("Никакой", True)
        Окно10КнопкаОтправить0.Props.ForeColor = perevesti("Черный", True)
        Окно10КнопкаОтправить0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Окно10КнопкаОтправить0.Props.FontBold = perevesti("Нет", True)
        Окно10КнопкаОтправить0.Props.FontStrikeout = perevesti("Нет", True)
        Окно10КнопкаОтправить0.Props.FontItalic = perevesti("Нет", True)
        Окно10КнопкаОтправить0.Props.FontUnderline = perevesti("Нет", True)
        Окно10КнопкаОтправить0.Props.FontSize = perevesti("8", True)
        Окно10КнопкаОтправить0.Props.Height = perevesti("23", True)
        Окно10КнопкаОтправить0.Props.Width = perevesti("158", True)
        Окно10КнопкаОтправить0.Props.Visible = perevesti("Да", True)
        Окно10КнопкаОтправить0.Props.Height = perevesti("23", True)
        Окно10КнопкаОтправить0.Props.Width = perevesti("158", True)
        ' Memory objects take only X, Y, Tag, Name, Index, Enabled and Value. Value starts as an
        ' empty string for every one of them.
        ProgressForm.ProgressBar1.Value = 56

        Окно10ПамятьМужчины0.Props.X = perevesti("8", True)
        Окно10ПамятьМужчины0.Props.Y = perevesti("8", True)
        Окно10ПамятьМужчины0.Props.Tag = perevesti("", True)
        Окно10ПамятьМужчины0.Props.Name = perevesti("ПамятьМужчины", True)
        Окно10ПамятьМужчины0.Props.Index = perevesti("0", True)
        Окно10ПамятьМужчины0.Props.Enabled = perevesti("Да", True)
        Окно10ПамятьМужчины0.Props.Value = perevesti("", True)
        ' The value 58 follows the first Memory object's settings. Each Memory object is bracketed
        ' by its own step, two points apart, running from 56 up to 66.
        ProgressForm.ProgressBar1.Value = 58

        Окно10ПамятьЖенщины0.Props.X = perevesti("16", True)
        Окно10ПамятьЖенщины0.Props.Y = perevesti("16", True)
        Окно10ПамятьЖенщины0.Props.Tag = perevesti("", True)
        Окно10ПамятьЖенщины0.Props.Name = perevesti("ПамятьЖенщины", True)
        Окно10ПамятьЖенщины0.Props.Index = perevesti("0", True)
        Окно10ПамятьЖенщины0.Props.Enabled = perevesti("Да", True)
        Окно10ПамятьЖенщины0.Props.Value = perevesti("", True)
        ' X and Y are set for Memory objects although this routine never adds them to the window's
        ' Controls. The pairs are (8,8), (16,16), (64,8), (80,24), (72,16) and (88,32).
        ProgressForm.ProgressBar1.Value = 60

        Окно10ПамятьИмяКл0.Props.X = perevesti("64", True)
        Окно10ПамятьИмяКл0.Props.Y = perevesti("8", True)
        Окно10ПамятьИмяКл0.Props.Tag = perevesti("", True)
        Окно10ПамятьИмяКл0.Props.Name = perevesti("ПамятьИмяКл", True)
        Окно10ПамятьИмяКл0.Props.Index = perevesti("0", True)
        Окно10ПамятьИмяКл0.Props.Enabled = perevesti("Да", True)
        Окно10ПамятьИмяКл0.Props.Value = perevesti("", True)
        ' ПамятьПол gets its settings before ПамятьИмяКл2, matching the creation and Load order
        ' but not the BringToFront pass.
        ProgressForm.ProgressBar1.Value = 62

        Окно10ПамятьПол0.Props.X = perevesti("80", True)
        Окно10ПамятьПол0.Props.Y = perevesti("24", True)
        Окно10ПамятьПол0.Props.Tag = perevesti("", True)
        Окно10ПамятьПол0.Props.Name = perevesti("ПамятьПол", True)
        Окно10ПамятьПол0.Props.Index = perevesti("0", True)
        Окно10ПамятьПол0.Props.Enabled = perevesti("Да", True)
        Окно10ПамятьПол0.Props.Value = perevesti("", True)
        ' ПамятьИмяКл2 sits at X 72, between ПамятьИмяКл at 64 and ПамятьПол at 80, eight units
        ' from each.
        ProgressForm.ProgressBar1.Value = 64

        Окно10ПамятьИмяКл20.Props.X = perevesti("72", True)
        Окно10ПамятьИмяКл20.Props.Y = perevesti("16", True)
        Окно10ПамятьИмяКл20.Props.Tag = perevesti("", True)
        Окно10ПамятьИмяКл20.Props.Name = perevesti("ПамятьИмяКл2", True)
        Окно10ПамятьИмяКл20.Props.Index = perevesti("0", True)
        Окно10ПамятьИмяКл20.Props.Enabled = perevesti("Да", True)
        Окно10ПамятьИмяКл20.Props.Value = perevesti("", True)
        ' ПамятьIp follows at 66. Its Value starts empty like every Memory object's, and nothing
        ' later in this routine assigns it before Create is raised.
        ProgressForm.ProgressBar1.Value = 66

        Окно10ПамятьIp0.Props.X = perevesti("88", True)
        Окно10ПамятьIp0.Props.Y = perevesti("32", True)
        Окно10ПамятьIp0.Props.Tag = perevesti("", True)
        Окно10ПамятьIp0.Props.Name = perevesti("ПамятьIp", True)
        Окно10ПамятьIp0.Props.Index = perevesti("0", True)
        Окно10ПамятьIp0.Props.Enabled = perevesti("Да", True)
        Окно10ПамятьIp0.Props.Value = perevesti("", True)
        ' The file text box runs from X 7 to 253 (7 + 246). The browse button starts at X 256 and
        ' ends at 325 (256 + 69), meeting the client-server component's right edge. The file
        ' button at X 335 ends at 493, like the send button above it.
        ProgressForm.ProgressBar1.Value = 68

        Окно10ТекстФайл0.Props.X = perevesti("7", True)
        Окно10ТекстФайл0.Props.Y = perevesti("329", True)
        Окно10ТекстФайл0.Props(True) = perevesti("Никакой", True)
        Окно10ТекстФайл0.Props.Tag = perevesti("", True)
        Окно10ТекстФайл0.Props.SelectedText = perevesti("", True)
        Окно10ТекстФайл0.Props.SelectionLength = perevesti("0", True)
        Окно10ТекстФайл0.Props.Name = perevesti("ТекстФайл", True)
        Окно10ТекстФайл0.Props.MaximumHeight = perevesti("0", True)
        Окно10ТекстФайл0.Props.MaximumLength = perevesti("32767", True)
        Окно10ТекстФайл0.Props.MaximumWidth = perevesti("0", True)
        Окно10ТекстФайл0.Props.MinimumHeight = perevesti("0", True)
        Окно10ТекстФайл0.Props.MinimumWidth = perevesti("0", True)
        Окно10ТекстФайл0.Props.MultiLine = perevesti("Нет", True)
        Окно10ТекстФайл0.Props.SelectionStart = perevesti("1", True)
        Окно10ТекстФайл0.Props.Index = perevesti("0", True)
        Окно10ТекстФайл0.Props.WordWrap = perevesti("Да", True)
        Окно10ТекстФайл0.Props.ToolTip = perevesti("", True)
        Окно10ТекстФайл0.Props.ScrollBars = perevesti("Нет", True)
        Окно10ТекстФайл0.Props.Anchor = perevesti("справа_слева_снизу", True)
        Окно10ТекстФайл0.Props.Enabled = perevesti("Да", True)
        Окно10ТекстФайл0.Props.AllowInput = perevesti("Все", True)
        Окно10ТекстФайл0.Props.TextPosition = perevesti("Слева", True)
        Окно10ТекстФайл0.Props.Dock = perevesti("Никакой", True)
        Окно10ТекстФайл0.Props.PasswordChar = perevesti("", True)
        Окно10ТекстФайл0.Props.HideSelection = perevesti("Нет", True)
        Окно10ТекстФайл0.Props.BorderStyle = perevesti("объем", True)
        Окно10ТекстФайл0.Props.TabIndex = perevesti("0", True)
        Окно10ТекстФайл0.Props.TabStop = perevesti("Да", True)
        Окно10ТекстФайл0.Props.Text = perevesti("", True)
        Окно10ТекстФайл0.Props.ReadOnly = perevesti("Нет", True)
        Окно10ТекстФайл0.Props.BackColor = perevesti("Белый", True)
        Окно10ТекстФайл0.Props.ForeColor = perevesti("Черный", True)
        Окно10ТекстФайл0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Окно10ТекстФайл0.Props.FontBold = perevesti("Нет", True)
        Окно10ТекстФайл0.Props.FontStrikeout = perevesti("Нет", True)
        Окно10ТекстФайл0.Props.FontItalic = perevesti("Нет", True)
        Окно10ТекстФайл0.Props.FontUnderline = perevesti("Нет", True)
        Окно10ТекстФайл0.Props.FontSize = perevesti("8", True)
        Окно10ТекстФайл0.Props.Height = perevesti("20", True)
        Окно10ТекстФайл0.Props.Width = perevesti("246", True)
        Окно10ТекстФайл0.Props.Visible = perevesti("Да", True)
        Окно10ТекстФайл0.Props.Height = perevesti("20", True)
        Окно10ТекстФайл0.Props.Width = perevesti("246", True)
        ' The file button spans Y 326 to 349 (326 + 23). That is one pixel below the send button's
        ' bottom at 325 (302 + 23), and it shares that button's X of 335 and width of 158.
        ProgressForm.ProgressBar1.Value = 70

        Окно10КнопкаФайл0.Props.X = perevesti("335", True)
        Окно10КнопкаФайл0.Props.Y = perevesti("326", True)
        Окно10КнопкаФайл0.Props.AutoEllipsis = perevesti("Да", True)
        Окно10КнопкаФайл0.Props(True) = perevesti("Никакой", True)
        Окно10КнопкаФайл0.Props.Tag = perevesti("", True)
        Окно10КнопкаФайл0.Props.Name = perevesti("КнопкаФайл", True)
        Окно10КнопкаФайл0.Props.Cursor = perevesti("Обычный", True)
        Окно10КнопкаФайл0.Props.MaximumHeight = perevesti("0", True)
        Окно10КнопкаФайл0.Props.MaximumWidth = perevesti("0", True)
        Окно10КнопкаФайл0.Props.MinimumHeight = perevesti("0", True)
        Окно10КнопкаФайл0.Props.MinimumWidth = perevesti("0", True)
        Окно10КнопкаФайл0.Props.Index = perevesti("0", True)
        Окно10КнопкаФайл0.Props.ToolTip = perevesti("", True)
        Окно10КнопкаФайл0.Props.PaddingTop = perevesti("0", True)
        Окно10КнопкаФайл0.Props.PaddingLeft = perevesti("0", True)
        Окно10КнопкаФайл0.Props.PaddingBottom = perevesti("0", True)
        Окно10КнопкаФайл0.Props.PaddingRight = perevesti("0", True)
        Окно10КнопкаФайл0.Props.ImageAlign = perevesti("Центр", True)
        Окно10КнопкаФайл0.Props.TextAlign = perevesti("центр", True)
        Окно10КнопкаФайл0.Props.Anchor = perevesti("справа_снизу", True)
        Окно10КнопкаФайл0.Props.Enabled = perevesti("Да", True)
        Окно10КнопкаФайл0.Props.Dock = perevesti("Никакой", True)
        Окно10КнопкаФайл0.Props.Image = perevesti("Никакой", True)
        Окно10КнопкаФайл0.Props.FlatStyle = perevesti("Обычный", True)
        Окно10КнопкаФайл0.Props.BackgroundImageLayout = perevesti("Плитка", True)
        Окно10КнопкаФайл0.Props.TabIndex = perevesti("0", True)
        Окно10КнопкаФайл0.Props.TabStop = perevesti("Да", True)
        Окно10КнопкаФайл0.Props.Text = perevesti("Файл выбранным", True)
        Окно10КнопкаФайл0.Props.TextImageRelation = perevesti("Поверх", True)
        Окно10КнопкаФайл0.Props.BackgroundImage = perevesti("Никакой", True)
        Окно10КнопкаФайл0.Props.BackColor = perevesti("Никакой", True)
        Окно10КнопкаФайл0.Props.ForeColor = perevesti("Черный", True)
        Окно10КнопкаФайл0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Окно10КнопкаФайл0.Props.FontBold = perevesti("Нет", True)
        Окно10КнопкаФайл0.Props.FontStrikeout = perevesti("Нет", True)
        Окно10КнопкаФайл0.Props.FontItalic = perevesti("Нет", True)
        Окно10КнопкаФайл0.Props.FontUnderline = perevesti("Нет", True)
        Окно10КнопкаФайл0.Props.FontSize = perevesti("8", True)
        Окно10КнопкаФайл0.Props.Height = perevesti("23", True)
        Окно10КнопкаФайл0.Props.Width = perevesti("158", True)
        Окно10КнопкаФайл0.Props.Visible = perevesti("Да", True)
        Окно10КнопкаФайл0.Props.Height = perevesti("23", True)
        Окно10КнопкаФайл0.Props.Width = perevesti("158", True)
        ' The browse button spans Y 328 to 351 (328 + 23). The file text box beside it spans Y 329
        ' to 349 (329 + 20), so the two are offset by one pixel at the top.
        ProgressForm.ProgressBar1.Value = 72

        Окно10КнопкаОбзор0.Props.X = perevesti("256", True)
        Окно10КнопкаОбзор0.Props.Y = perevesti("328", True)
        Окно10КнопкаОбзор0.Props.AutoEllipsis = perevesti("Да", True)
        Окно10КнопкаОбзор0.Props(True) = perevesti("Никакой", True)
        Окно10КнопкаОбзор0.Props.Tag = perevesti("", True)
        Окно10КнопкаОбзор0.Props.Name = perevesti("КнопкаОбзор", True)
        Окно10КнопкаОбзор0.Props.Cursor = perevesti("Обычный", True)
        Окно10КнопкаОбзор0.Props.MaximumHeight = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.MaximumWidth = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.MinimumHeight = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.MinimumWidth = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.Index = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.ToolTip = perevesti("", True)
        Окно10КнопкаОбзор0.Props.PaddingTop = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.PaddingLeft = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.PaddingBottom = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.PaddingRight = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.ImageAlign = perevesti("Центр", True)
        Окно10КнопкаОбзор0.Props.TextAlign = perevesti("центр", True)
        Окно10КнопкаОбзор0.Props.Anchor = perevesti("справа_снизу", True)
        Окно10КнопкаОбзор0.Props.Enabled = perevesti("Да", True)
        Окно10КнопкаОбзор0.Props.Dock = perevesti("Никакой", True)
        Окно10КнопкаОбзор0.Props.Image = perevesti("Никакой", True)
        Окно10КнопкаОбзор0.Props.FlatStyle = perevesti("Обычный", True)
        Окно10КнопкаОбзор0.Props.BackgroundImageLayout = perevesti("Плитка", True)
        Окно10КнопкаОбзор0.Props.TabIndex = perevesti("0", True)
        Окно10КнопкаОбзор0.Props.TabStop = perevesti("Да", True)
        Окно10КнопкаОбзор0.Props.Text = perevesti("Обзор", True)
        Окно10КнопкаОбзор0.Props.TextImageRelation = perevesti("Поверх", True)
        Окно10КнопкаОбзор0.Props.BackgroundImage = perevesti("Никакой", True)
        Окно10КнопкаОбзор0.Props.BackColor = perevesti("Никакой", True)
        Окно10КнопкаОбзор0.Props.ForeColor = perevesti("Черный", True)
        Окно10КнопкаОбзор0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Окно10КнопкаОбзор0.Props.FontBold = perevesti("Нет", True)
        Окно10КнопкаОбзор0.Props.FontStrikeout = perevesti("Нет", True)
        Окно10КнопкаОбзор0.Props.FontItalic = perevesti("Нет", True)
        Окно10КнопкаОбзор0.Props.FontUnderline = perevesti("Нет", True)
        Окно10КнопкаОбзор0.Props.FontSize = perevesti("8", True)
        Окно10КнопкаОбзор0.Props.Height = perevesti("23", True)
        Окно10КнопкаОбзор0.Props.Width = perevesti("69", True)
        Окно10КнопкаОбзор0.Props.Visible = perevesti("Да", True)
        Окно10КнопкаОбзор0.Props.Height = perevesti("23", True)
        Окно10КнопкаОбзор0.Props.Width = perevesti("69", True)
        ' This Name, "Всплывающее меню1", is the string the list box refers to in its own
        ' settings.
        ProgressForm.ProgressBar1.Value = 73

        Окно10Всплывающее_меню10.Props.X = perevesti("144", True)
        Окно10Всплывающее_меню10.Props.Y = perevesti("8", True)
        Окно10Всплывающее_меню10.Props.Name = perevesti("Всплывающее меню1", True)
        Окно10Всплывающее_меню10.Props.Index = perevesti("0", True)
        Окно10Всплывающее_меню10.Props.OwnerObject = perevesti("Никакой", True)
        ' The menu item's FontSize is "9", against "8" for the other text settings. Visible is set
        ' once here rather than around Height and Width, since the item has no size settings.
        ProgressForm.ProgressBar1.Value = 75

        Окно10ПунктОтключить0.Props(True) = perevesti("Никакой", True)
        Окно10ПунктОтключить0.Props.ToolTipText = perevesti("", True)
        Окно10ПунктОтключить0.Props.Tag = perevesti("", True)
        Окно10ПунктОтключить0.Props.ShortcutKeys = perevesti("Никакой", True)
        Окно10ПунктОтключить0.Props.Name = perevesti("ПунктОтключить", True)
        Окно10ПунктОтключить0.Props.TextDirection = perevesti("Горизонтальный", True)
        Окно10ПунктОтключить0.Props.Index = perevesti("0", True)
        Окно10ПунктОтключить0.Props.CheckOnClick = perevesti("Нет", True)
        Окно10ПунктОтключить0.Props.Checked = perevesti("Нет", True)
        Окно10ПунктОтключить0.Props.ShowShortcutKeys = perevesti("Да", True)
        Окно10ПунктОтключить0.Props.Position = perevesti("0", True)
        Окно10ПунктОтключить0.Props.AutoToolTip = perevesti("Нет", True)
        Окно10ПунктОтключить0.Props.PaddingTop = perevesti("0", True)
        Окно10ПунктОтключить0.Props.PaddingLeft = perevesti("0", True)
        Окно10ПунктОтключить0.Props.PaddingBottom = perevesti("0", True)
        Окно10ПунктОтключить0.Props.PaddingRight = perevesti("0", True)
        Окно10ПунктОтключить0.Props.ImageAlign = perevesti("Центр", True)
        Окно10ПунктОтключить0.Props.ImageTransparentColor = perevesti("Никакой", True)
        Окно10ПунктОтключить0.Props.Enabled = perevesti("Да", True)
        Окно10ПунктОтключить0.Props.Alignment = perevesti("Да", True)
        Окно10ПунктОтключить0.Props.Image = perevesti("Никакой", True)
        Окно10ПунктОтключить0.Props.ImageScaling = perevesti("Нет", True)
        Окно10ПунктОтключить0.Props.DisplayStyle = perevesti("Рисунок и текст", True)
        Окно10ПунктОтключить0.Props.BackgroundImageLayout = perevesti("Плитка", True)
        Окно10ПунктОтключить0.Props.Text = perevesti("Отключить пользователя", True)
        Окно10ПунктОтключить0.Props.TextImageRelation = perevesti("Поверх", True)
        Окно10ПунктОтключить0.Props.BackgroundImage = perevesti("Никакой", True)
        Окно10ПунктОтключить0.Props.BackColor = perevesti("Системный", True)
        Окно10ПунктОтключить0.Props.ForeColor = perevesti("Черный", True)
        Окно10ПунктОтключить0.Props.FontFamily = perevesti("Microsoft Sans Serif", True)
        Окно10ПунктОтключить0.Props.FontBold = perevesti("Нет", True)
        Окно10ПунктОтключить0.Props.FontStrikeout = perevesti("Нет", True)
        Окно10ПунктОтключить0.Props.FontItalic = perevesti("Нет", True)
        Окно10ПунктОтключить0.Props.FontUnderline = perevesti("Нет", True)
        Окно10ПунктОтключить0.Props.FontSize = perevesti("9", True)
        Окно10ПунктОтключить0.Props.Visible = perevesti("Да", True)
        ' The Filter string is a single description|pattern pair. FilterIndex "1" selects that
        ' pair if it counts from 1, as the .NET file dialogs do.
        ProgressForm.ProgressBar1.Value = 77

        Окно10Окно_открытия10.Props.X = perevesti("192", True)
        Окно10Окно_открытия10.Props.Y = perevesti("16", True)
        Окно10Окно_открытия10.Props.Tag = perevesti("", True)
        Окно10Окно_открытия10.Props.MultiSelectFiles = perevesti("Нет", True)
        Окно10Окно_открытия10.Props.DefaultExt = perevesti("", True)
        Окно10Окно_открытия10.Props.Title = perevesti("", True)
        Окно10Окно_открытия10.Props.Name = perevesti("Окно открытия1", True)
        Окно10Окно_открытия10.Props.FileName = perevesti("", True)
        Окно10Окно_открытия10.Props.InitialDirectory = perevesti("", True)
        Окно10Окно_открытия10.Props.Index = perevesti("0", True)
        Окно10Окно_открытия10.Props.FilterIndex = perevesti("1", True)
        Окно10Окно_открытия10.Props.CheckPathExists = perevesti("Да", True)
        Окно10Окно_открытия10.Props.CheckFileExists = perevesti("Да", True)
        Окно10Окно_открытия10.Props.Filter = perevesti("Все файлы|*.*", True)
        ' Utility object names are assigned directly, without perevesti. Each must equal the
        ' string passed to that object's Poleznie constructor above.
        ProgressForm.ProgressBar1.Value = 79

        ' The form's Name "_Полезные объекты" matches the first part of every utility object's
        ' VBname, with the space turned into an underscore and "0" appended.
        _Полезные_объекты0_Полезные_объекты0.Props.Name = "_Полезные объекты"
        ' From 79 to 98, each utility Name gets its own progress step, mostly two points apart.
        ProgressForm.ProgressBar1.Value = 81
        ' "_Экран" here must stay identical to the string given to New Poleznie for this object.
        _Полезные_объекты0_Экран0.Props.Name = "_Экран"
        ' The value 83 sits halfway through the name steps.
        ProgressForm.ProgressBar1.Value = 83

        ' Both spaces in "_Файлы и папки" remain spaces here. Only the VBname and the field name
        ' use underscores.
        _Полезные_объекты0_Файлы_и_папки0.Props.Name = "_Файлы и папки"
        ' The value 85 is set after the third utility Name.
        ProgressForm.ProgressBar1.Value = 85

        ' "_Прерывания" must equal its constructor string.
        _Полезные_объекты0_Прерывания0.Props.Name = "_Прерывания"
        ' The value 87 is the next two-point step.
        ProgressForm.ProgressBar1.Value = 87

        ' "_Система" must equal its constructor string.
        _Полезные_объекты0_Система0.Props.Name = "_Система"
        ' The value 89 follows the fifth utility Name.
        ProgressForm.ProgressBar1.Value = 89

        ' "_Реестр" must equal its constructor string.
        _Полезные_объекты0_Реестр0.Props.Name = "_Реестр"
        ' The value 91 is the last step before the one-point stride.
        ProgressForm.ProgressBar1.Value = 91

        ' "_Вызвать событие" keeps its space here, unlike its VBname.
        _Полезные_объекты0_Вызвать_событие0.Props.Name = "_Вызвать событие"
        ' The value 92 is the only one-point stride in the name steps: 91 to 92, where the rest
        ' move by two.
        ProgressForm.ProgressBar1.Value = 92

        ' "_Текст" must equal its constructor string.
        _Полезные_объекты0_Текст0.Props.Name = "_Текст"
        ' The value 94 resumes the two-point steps.
        ProgressForm.ProgressBar1.Value = 94

        ' "_Показать сообщение" keeps its space, unlike its VBname.
        _Полезные_объекты0_Показать_сообщение0.Props.Name = "_Показать сообщение"
        ' The value 96 is the second-to-last progress value.
        ProgressForm.ProgressBar1.Value = 96

        ' "_Дата" must equal its constructor string.
        _Полезные_объекты0_Дата0.Props.Name = "_Дата"
        ' The value 98 is the final progress value. Any new step added after it would have to be
        ' at least 98 to keep the sequence rising.
        ProgressForm.ProgressBar1.Value = 98

        ' No progress step follows this line, so the bar stays at 98 until it is hidden. The Load
        ' calls that follow cover the window first and then each child in creation order. They
        ' skip the utility form and its objects, which get only a Name in this routine.
        _Полезные_объекты0_Расширенные_возможности0.Props.Name = "_Расширенные возможности"

        Окно10Окно10.Load()

        Окно10КлиентСервер10.Load()

        Окно10Большой_список10.Load()

        Окно10ТекстСообщения0.Load()

        Окно10КнопкаВыбратьВсех0.Load()

        Окно10КнопкаОтправить0.Load()

        Окно10ПамятьМужчины0.Load()

        Окно10ПамятьЖенщины0.Load()

        Окно10ПамятьИмяКл0.Load()

        Окно10ПамятьПол0.Load()

        Окно10ПамятьИмяКл20.Load()

        Окно10ПамятьIp0.Load()

        Окно10ТекстФайл0.Load()

        Окно10КнопкаФайл0.Load()

        Окно10КнопкаОбзор0.Load()

        Окно10Всплывающее_меню10.Load()

        Окно10ПунктОтключить0.Load()

        Окно10Окно_открытия10.Load()

        ' GetAllObjects runs after every Load and before isINITIALIZATED is cleared. Keep it
        ' between the two.
        RunProj.GetAllObjects()
        ' The flag is cleared before any Create event. Children raise Create in creation order,
        ' and the window raises its own Create last, after all of them.
        RunProj.isINITIALIZATED = False
        Окно10КлиентСервер10.RaiseCreate()

        Окно10Большой_список10.RaiseCreate()

        Окно10ТекстСообщения0.RaiseCreate()

        Окно10КнопкаВыбратьВсех0.RaiseCreate()

        Окно10КнопкаОтправить0.RaiseCreate()

        Окно10ПамятьМужчины0.RaiseCreate()

        Окно10ПамятьЖенщины0.RaiseCreate()

        Окно10ПамятьИмяКл0.RaiseCreate()

        Окно10ПамятьПол0.RaiseCreate()

        Окно10ПамятьИмяКл20.RaiseCreate()

        Окно10ПамятьIp0.RaiseCreate()

        Окно10ТекстФайл0.RaiseCreate()

        Окно10КнопкаФайл0.RaiseCreate()

        Окно10КнопкаОбзор0.RaiseCreate()

        Окно10Всплывающее_меню10.RaiseCreate()

        Окно10ПунктОтключить0.RaiseCreate()

        Окно10Окно_открытия10.RaiseCreate()

        Окно10Окно10.RaiseCreate()


        ' The progress form is hidden only after the last RaiseCreate returns. It is hidden, not
        ' closed, so the same instance remains.
        ProgressForm.Hide()

    End Sub

End Module
