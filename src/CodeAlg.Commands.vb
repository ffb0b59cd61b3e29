Partial Module CodeAlg

    ''' <summary>
    ''' Handles a client's command. ClientServer sets Receivedcommand on the window thread just
    ''' before it raises this event, and each part of the command is read by Split with " ~~ " as
    ''' the separator, counted from 1.
    ''' </summary>
    Public Sub Окно10КлиентСервер10_Commandreceived(ByVal sender As Object, ByVal e As System.EventArgs)
      If RunProj.isINITIALIZATED Then Exit Sub
  Dim _prs As New PropertysSobyt(Окно10КлиентСервер10.MyObj, e, Nothing, "Пришла команда")

'- пришла команда

If UCase(RunProj.GetObjFromUniqName("_Полезные объекты._Текст").Props.Split(RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Receivedcommand, " ~~ ", 1)) = UCase("~~Пол") Then
	' For "~~Пол ~~ Иван ~~ М", part 3 is "М", so "Иван," is appended to the men's list. Any other
	' third part, including "" past the end, files the name under women.
	If UCase(RunProj.GetObjFromUniqName("_Полезные объекты._Текст").Props.Split(RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Receivedcommand, " ~~ ", 3)) = UCase("М") Then
		RunProj.GetObjFromUniqName("Окно1.ПамятьМужчины").Props.Value = RunProj.GetObjFromUniqName("Окно1.ПамятьМужчины").Props.Value & RunProj.GetObjFromUniqName("_Полезные объекты._Текст").Props.Split(RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Receivedcommand, " ~~ ", 2) & ","
	Else
		RunProj.GetObjFromUniqName("Окно1.ПамятьЖенщины").Props.Value = RunProj.GetObjFromUniqName("Окно1.ПамятьЖенщины").Props.Value & RunProj.GetObjFromUniqName("_Полезные объекты._Текст").Props.Split(RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Receivedcommand, " ~~ ", 2) & ","
	End If
End If

' Part 2 names the client to describe, and part 3 names the client that gets the reply.
If UCase(RunProj.GetObjFromUniqName("_Полезные объекты._Текст").Props.Split(RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Receivedcommand, " ~~ ", 1)) = UCase("~~ДайИнформациюОб") Then
  RunProj.GetObjFromUniqName("Окно1.ПамятьИмяКл").Props.Value = RunProj.GetObjFromUniqName("_Полезные объекты._Текст").Props.Split(RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Receivedcommand, " ~~ ", 2)
  ' The commas on both sides let only a whole name match. For the list "Иван,Петр,", the text
  ' ",Иван,Петр," contains ",Петр," but not ",Пет,". Any name not found, whether registered or
  ' not, counts as female.
  If RunProj.GetObjFromUniqName("_Полезные объекты._Текст").Props.Indexofignorecase("," & RunProj.GetObjFromUniqName("Окно1.ПамятьМужчины").Props.Value, "," & RunProj.GetObjFromUniqName("Окно1.ПамятьИмяКл").Props.Value & ",", 1) <> 0 Then
	RunProj.GetObjFromUniqName("Окно1.ПамятьПол").Props.Value = "Мужской"
  Else
	RunProj.GetObjFromUniqName("Окно1.ПамятьПол").Props.Value = "Женский"
  End If
  ' GetclientIp gives "" when no client of that name is connected, so the reply then shows an
  ' empty Ip.
  RunProj.GetObjFromUniqName("Окно1.ПамятьIp").Props.Value = RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.GetclientIp(RunProj.GetObjFromUniqName("Окно1.ПамятьИмяКл").Props.Value)
  RunProj.GetObjFromUniqName("Окно1.ПамятьИмяКл2").Props.Value = RunProj.GetObjFromUniqName("_Полезные объекты._Текст").Props.Split(RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Receivedcommand, " ~~ ", 3)
  ' A requester name without quotes is taken by Sendtoclient as one bare name.
  RunProj.GetObjFromUniqName("Окно1.КлиентСервер1").Props.Sendtoclient(RunProj.GetObjFromUniqName("Окно1.ПамятьИмяКл2").Props.Value, "~~ИнформацияОб ~~ Информация о """ & RunProj.GetObjFromUniqName("Окно1.ПамятьИмяКл").Props.Value & """" & vbCrLf & "Пол: " & RunProj.GetObjFromUniqName("Окно1.ПамятьПол").Props.Value & "" & vbCrLf & "Ip: " & RunProj.GetObjFromUniqName("Окно1.ПамятьIp").Props.Value)
End If
    _prs.Zavershit()
End Sub



End Module
