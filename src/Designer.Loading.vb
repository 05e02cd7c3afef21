' Converts OSD element controls between designer pixel positions and OSD coordinates, and loads
' layouts from XML. Restart rewinds the shared cursor curIdx, then each GetNext call moves to the
' next OSDControl and fills the shared xy_* fields in OSD units. StoreCtrl does the reverse,
' writing those fields back onto xy_osd. Hidden elements travel as an x value offset by MaxY. The
' XML is read from an embedded resource or a file and handed to ParseXML.
Imports System.IO
Imports System.Xml
Imports System.Reflection


Partial Public Class Designer
	Inherits System.Windows.Forms.UserControl

	Protected Friend WithEvents XYCOMPASS As FPV_manager.OSDControl
	Private WithEvents XYBUDDY As FPV_manager.OSDControl

	''' <summary>
	''' Resets the cursor so that the next GetNext call starts from the first child control.
	''' </summary>
	Public Sub Restart()
		curIdx = 0
		PropToControl()
	End Sub

	Public Function OsdCount() As Integer
		Dim ctrl As Control, idx As Integer
		For Each ctrl In Controls
			If TypeOf ctrl Is OSDControl Then idx += 1
		Next

		OsdCount = idx
	End Function

	''' <summary>
	''' Skips non-OSD controls. The alignment shifts move x and y from the top-left corner to the
	''' anchor point. For example, Left 100, Width 40 and MiddleCenter give x = 120 before scaling
	''' by Osd_dx/MaxX.
	''' </summary>
	Public Function GetNext() As Boolean
		Do
			If curIdx >= Controls.Count Then Return False ' fin
			Dim ctrl As Control = Controls(curIdx) : curIdx += 1 ' next object
			If ctrl Is Nothing Then Return False ' fin
			xy_osd = TryCast(ctrl, OSDControl) : If xy_osd Is Nothing Then Continue Do  ' STR
			xy_name = xy_osd.Name
			xy_text = xy_osd.Text
			xy_x = xy_osd.Left : xy_y = xy_osd.Top
			If xy_osd.xyAlign = ContentAlignment.MiddleCenter Then xy_x += (xy_osd.Width / 2)
			If xy_osd.xyAlign = ContentAlignment.TopCenter Then xy_x += (xy_osd.Width / 2)
			If xy_osd.xyAlign = ContentAlignment.MiddleCenter Then xy_y += (xy_osd.Height / 2)
			If xy_osd.xyAlign = ContentAlignment.MiddleLeft Then xy_y += (xy_osd.Height / 2)
			xy_x = xy_x * Osd_dx / MaxX : xy_y = xy_y * Osd_dy / MaxY
			' A hidden control is marked by x >= MaxY, and StoreCtrl strips this marker again.
			' This only works while scaled positions stay below MaxY.
			If Not xy_osd.Visible Then xy_x += MaxY ' flag visible
			xy_aux1 = xy_osd.Aux1
			xy_aux2 = xy_osd.Aux2
			xy_id = Val(xy_osd.Tag)
			Return True
		Loop
	End Function

	' for yaw
	Public Sub RecalcWidthBW(ByRef ctrl As OSDControl)
	End Sub

	' out of pos -> left = 0
	Public Sub CheckPosition(ByRef ctrl As OSDControl)
		If ctrl Is Nothing Then Return

		If ctrl.Left < 0 Then ctrl.Left = 0
		If ctrl.Top < 0 Then ctrl.Top = 0

		' Pulls the right and bottom edges inside MaxX and MaxY. A control larger than the area
		' ends up with a negative Left or Top.
		If ctrl.Left + ctrl.Width < MaxX Then Else ctrl.Left = MaxX - ctrl.Width
		If ctrl.Top + ctrl.Height < MaxY Then Else ctrl.Top = MaxY - ctrl.Height
	End Sub


	Private Sub Designer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		unselect()

		Restart()

		While GetNext() ' convert osd coord
			RecalcWidthBW(xy_osd)
			' Centres the control when the mask is negative or shares a bit with Aux2.
			' CheckPosition runs afterwards, so the clamp still applies.
			If xy_osd.centerXmask < 0 Or (xy_osd.centerXmask And xy_osd.Aux2) Then xy_osd.Left = ((MaxX / 2) - (xy_osd.Width / 2))
			If xy_osd.centerYmask < 0 Or (xy_osd.centerYmask And xy_osd.Aux2) Then xy_osd.Top = ((MaxY / 2) - (xy_osd.Height / 2))
			CheckPosition(xy_osd)
		End While
	End Sub

	Sub StoreCtrl()
		Try
			' The hidden marker must be removed before scaling. Width and Height must be final
			' before the alignment offsets are subtracted.
			If xy_x >= MaxY Then xy_x -= MaxY : xy_osd.Visible = False Else xy_osd.Visible = True
			xy_x = xy_x * MaxX / Osd_dx : xy_y = xy_y * MaxY / Osd_dy ' scale

			xy_osd.Aux1 = xy_aux1 : xy_osd.Aux2 = xy_aux2
			RecalcWidthBW(xy_osd)

			If xy_osd.xyAlign = ContentAlignment.MiddleCenter Then xy_x -= (xy_osd.Width / 2)
			If xy_osd.xyAlign = ContentAlignment.TopCenter Then xy_x -= (xy_osd.Width / 2)
			If xy_osd.xyAlign = ContentAlignment.MiddleCenter Then xy_y -= (xy_osd.Height / 2)
			If xy_osd.xyAlign = ContentAlignment.MiddleLeft Then xy_y -= (xy_osd.Height / 2)
			xy_osd.Left = xy_x : xy_osd.Top = xy_y

			xy_osd.List1Idx = GetIdxFromList(xy_osd.List1)
			xy_osd.List2Idx = GetIdxFromList(xy_osd.List2)

			Try
				' Maps the OSD name to its checkbox by replacing the first two characters, so
				' "XYCOMPASS" becomes "CBCOMPASS".
				Dim chkName As String = "CB" + Mid(xy_osd.Name, 3)
				For Each ctrl As Control In GroupCheck.Controls
					If ctrl.Name = chkName Then
						Dim chk As CheckBox = TryCast(ctrl, CheckBox)
						If chk IsNot Nothing Then
							chk.Checked = xy_osd.Visible
							Exit For
						End If
					End If
				Next
			Catch ex As Exception
			End Try

		Catch ex As Exception
		End Try
	End Sub

	Public Sub FromAssembly(ByVal fname As String)
		unselect()

		Dim resXml As XmlDocument
		Dim currentAssembly As Assembly = Assembly.GetEntryAssembly()
		Dim currentAssemblyName As String = currentAssembly.GetName().Name.ToString()
		' The resource is looked up as the entry assembly name, a dot, then fname. If no such
		' resource exists, nothing happens.
		Dim xmlStream As Stream = currentAssembly.GetManifestResourceStream(currentAssemblyName + "." + fname)
		If xmlStream Is Nothing = False Then
			Using xmlStreamReader As StreamReader = New StreamReader(xmlStream)

			Try
				resXml = New XmlDocument()
				resXml.InnerXml = xmlStreamReader.ReadToEnd()
			Catch ex As XmlException
				MsgBox(ex.Message)
				Return
			End Try
			End Using

			ParseXML(resXml)
		End If
	End Sub

	Public Sub OpenFile(ByVal fname As String)
		unselect()

		Dim textXml As XmlDocument

		Try
			textXml = New XmlDocument()
			' With no resolver set, external DTDs and entities are not fetched while loading.
			textXml.XmlResolver = Nothing
			textXml.Load(fname)

		Catch ex As XmlException
			MsgBox(ex.Message)
			Return
		Catch ex As IOException
			MsgBox(ex.Message)
			Return
		Catch ex As UnauthorizedAccessException
			MsgBox(ex.Message)
			Return
		End Try

		ParseXML(textXml)
	End Sub

	Sub ClearMonit()
		' Clears all six monitor slots, indices 0 to 5.
		For i As Integer = 0 To 5
			MnName(i) = "" : MnAction(i) = 0 : MnCond(i) = 0
			MnValue(i) = 0 : MnChanRC(i) = 0 : MnFlag(i) = 0
		Next
	End Sub

End Class
