Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	'寫檔單位
	
	Private Sub Op_L2H_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Op_L2H.CheckedChanged
		If eventSender.Checked Then
			
			For J = 0 To 9
				Label_L2A1(J).Visible = False
			Next 
			For I = 1 To 40
				L2H(I).Visible = True
				If L2A(I).Text = "" Then
				Else
					' Turns the box's character into its code as two hex digits, padded with a
					' leading zero below 16, so "A" becomes "41" and code 10 becomes "0A".
					c_data = Asc(L2A(I).Text)
					If c_data <= 15 Then
						L2H(I).Text = "0" & Hex(c_data)
					Else
						L2H(I).Text = Hex(c_data)
					End If
				End If
				' Clears and hides the character box, so only the hex box holds this cell's value
				' until the view is switched back.
				L2A(I).Text = ""
				L2A(I).Visible = False
			Next 
			For J = 0 To 9
				Label_L2H1(J).Visible = True
			Next 
		End If
	End Sub
	
	Private Sub Op_L2A_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Op_L2A.CheckedChanged
		If eventSender.Checked Then
			
			For J = 0 To 9
				Label_L2H1(J).Visible = False
			Next 
			For I = 1 To 40
				L2A(I).Visible = True
				' The first digit is the high nibble and the second is the low one, weighted by
				' 16, so "41" becomes Chr(65).
				str2 = Mid(L2H(I).Text, 1, 1)
				str3 = Mid(L2H(I).Text, 2, 1)
				L2A(I).Text = Chr(StrToDec(str2) * 16 + StrToDec(str3))
				L2H(I).Text = ""
				L2H(I).Visible = False
			Next 
			For J = 0 To 9
				Label_L2A1(J).Visible = True
			Next 
		End If
	End Sub
	
	Private Sub Save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save.Click
		OpenFileOpen.Filter = "VFD Files(*.vfd) | *.vfd"
		OpenFileSave.Filter = "VFD Files(*.vfd) | *.vfd"
		' Save and Open share one filename and filter, so a later Open dialog starts from the file
		' just saved.
		If OpenFileSave.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
		
		OpenFileOpen.FileName = OpenFileSave.FileName
		file_name = OpenFileOpen.FileName
		
		' The file named VFD.vfd is refused and never overwritten from this form.
		If System.IO.Path.GetFileName(OpenFileOpen.FileName) = "VFD.vfd" Then
			MsgBox("VFD.vfd can't be saved")
			Exit Sub
		End If
		If file_name = "" Then
			Exit Sub
		End If
		rec_data(2) = BaudRate.SelectedIndex
		rec_data(4) = CharacterSet.SelectedIndex
		rec_data(6) = CommandMode.SelectedIndex
		rec_data(68) = Passthru.SelectedIndex
		rec_data(1) = standby.SelectedIndex
		
		' 目前為check時，memory的bit = 0
		welcom_scroll = 0
		If Scrollupline.CheckState = System.Windows.Forms.CheckState.Unchecked Then welcom_scroll = welcom_scroll + 1
		If Scrolllowline.CheckState = System.Windows.Forms.CheckState.Unchecked Then welcom_scroll = welcom_scroll + 2
		rec_data(3) = welcom_scroll
		
		
		str1 = ""
		' Packing reads only the L1H hex boxes, so character view is switched to hex first, and
		' that switch fills them.
		If Op_L1A.Checked Then
			Op_L1H.Checked = True
		End If
		
		For I = 1 To 20
			str1 = str1 & L1H(I).Text
		Next 
		
		' The boxes are joined before packing, so an empty box shifts the later digits forward;
		' with three filled boxes the length is 6, bytes 7–9 get values and bytes 10–26 are
		' zeroed.
		length = Len(str1)
		j = 1
		q = 7
		For I = 1 To 20
			If I * 2 <= length Then
				str2 = Mid(str1, j, 1)
				str3 = Mid(str1, j + 1, 1)
				rec_data(q) = StrToDec(str2) * 16 + StrToDec(str3)
			Else
				rec_data(q) = 0
			End If
			j = j + 2
			q = q + 1
		Next 
		
		
		str1 = ""
		If Op_L2A.Checked Then
			' Checking Op_L2H runs Op_L2H_CheckedChanged, which refills L2H from L2A before it is
			' read.
			Op_L2H.Checked = True
		End If
		For I = 1 To 40
			str1 = str1 & L2H(I).Text
		Next 
		
		length = Len(str1)
		j = 1
		q = 27
		For I = 1 To 40
			If I * 2 <= length Then
				str2 = Mid(str1, j, 1)
				str3 = Mid(str1, j + 1, 1)
				rec_data(q) = StrToDec(str2) * 16 + StrToDec(str3)
			Else
				rec_data(q) = 0
			End If
			j = j + 2
			q = q + 1
		Next 
		
		'寫入VFD.VFD檔
		FileOpen(2, file_name, OpenMode.Binary)
		' FilePut in Binary mode writes slots 1 to 126 one after another from the file start; slot
		' 0 is never written.
		For Rcont = 1 To 126
			FilePut(2, rec_data(Rcont))
		Next 
		
		FileClose(2)
		
	End Sub
	
	Private Sub SetAllDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetAllDefault.Click
		BaudRate.SelectedIndex = 0
		CharacterSet.SelectedIndex = 0
		' Every other list defaults to its first entry, but command mode defaults to its second.
		CommandMode.SelectedIndex = 1
		Passthru.SelectedIndex = 0
		standby.SelectedIndex = 0
		Op_L1A.Checked = True
		Op_L2A.Checked = True
		str1 = "*** VFD DISPLAY  ***"
		str2 = "**HAVE A NICE DAY AND THANK YOU**"
		For I = 1 To 20
			L1A(I).Text = Mid(str1, I, 1)
		Next 
		For I = 1 To 40
			L2A(I).Text = Mid(str2, I, 1)
		Next 
		' Zeroes all nine character slots, 69 + 9 × 6 − 1 = 122, and the editor then returns to
		' slot 1.
		For I = 69 To 122
			rec_data(I) = 0
		Next 
		udc_addr = 69
		udc_cont = 1
		UDC_TEXT.Text = ""
		UDC_label.Text = "User Defined Character  1"
		MAP_Clear_Click(MAP_Clear, New System.EventArgs())
		Scrollupline.CheckState = System.Windows.Forms.CheckState.Checked
		Scrolllowline.CheckState = System.Windows.Forms.CheckState.Checked
	End Sub
	
	Public Function auto_search_comport() As Boolean
		Dim Item_count As Integer
		
		Comm.Items.Clear()
		' A port that fails to open raises an error, which is skipped, so only ports that opened
		' get listed.
		On Error Resume Next
		
		Comm.Items.Add("")
		For Item_count = 1 To 255
			SerialPort1.PortName = "Com" & Item_count.ToString 'Create a new port name
			
			SerialPort1.Open() 'Opens the port
			
			If SerialPort1.IsOpen Then 'If the port is open
				Comm.Items.Add("Com" & Item_count.ToString) 'Adds the port that is open to the items in comboCOMM
			End If
			SerialPort1.Close()
		Next Item_count
		
		' Selects the blank first entry; the function sets no return value, so it gives False.
		Comm.SelectedIndex = 0
	End Function
	
	Private Sub UDC_NEXT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UDC_NEXT.Click
		' Slot 9 is the last one, at bytes 117–122.
		If udc_cont = 9 Then
			Exit Sub
		End If
		If Len(UDC_TEXT.Text) = 0 Then
			' With an empty code box the grid is not saved, so edits made to this slot's grid are
			' dropped and its stored bytes stay as they were.
			GoTo noconvert
		End If
		
		str1 = UDC_TEXT.Text
		'1(0x20)~6(0x7e)=> range
		'part 1
		If Len(str1) > 1 Then
			' A two-character entry sets the high nibble from its first character and the low
			' nibble from its last; a single character is taken as the low nibble only.
			x1 = Asc(Microsoft.VisualBasic.Left(str1, 1))
		End If
		
		x2 = Asc(Microsoft.VisualBasic.Right(str1, 1))
		x3 = 0
		
		If Len(str1) > 1 Then
			Select Case x1
				Case 48 To 57
					' Example "4A": '4' is 52, giving (52 − 48) × 16 = 64, then 'A' is 65, adding
					' 65 − 55 = 10, so x3 = 74 (&H4A).
					x3 = (x1 - &H30s) * 16
				Case 65 To 70
					x3 = (x1 - &H37s) * 16
				Case 97 To 102
					x3 = (x1 - &H57s) * 16
				Case Else
					MsgBox("Hex Value Error !!")
					UDC_TEXT.Text = ""
					Exit Sub
			End Select
		End If
		'part 2
		Select Case x2
			Case 48 To 57
				x3 = x3 + (x2 - &H30s)
			Case 65 To 70
				x3 = x3 + (x2 - &H37s)
			Case 97 To 102
				x3 = x3 + (x2 - &H57s)
			Case Else
				MsgBox("Hex Value Error !!")
				UDC_TEXT.Text = ""
				Exit Sub
		End Select
		
		' Only printable codes from 0x20 to 0x7E are stored; anything else clears the box and
		' stays on the current slot.
		If x3 > &H7Es Or x3 < &H20s Then
			MsgBox("Error !! Range is 0x20~0x7E !!")
			UDC_TEXT.Text = ""
			Exit Sub
		End If
		map_save()
		
noconvert: 
		udc_cont = udc_cont + 1
		UDC_label.Text = "User Defined Character " & Hex(udc_cont)
		' Each slot is six bytes: the character code followed by five column bytes.
		udc_addr = udc_addr + 6
		map_reset()
		
	End Sub
	
	
	Sub map_save()
		
		rec_data(udc_addr) = x3
		rec_data(udc_addr + 1) = 0
		For I = 0 To 6
			If map1(I).BackColor = System.Drawing.SystemColors.WindowText Then
				rec_data(udc_addr + 1) = rec_data(udc_addr + 1) + 2 ^ I
			End If
		Next 
		rec_data(udc_addr + 2) = 0
		For I = 0 To 6
			If map2(I).BackColor = System.Drawing.SystemColors.WindowText Then
				rec_data(udc_addr + 2) = rec_data(udc_addr + 2) + 2 ^ I
			End If
		Next 
		rec_data(udc_addr + 3) = 0
		For I = 0 To 6
			If map3(I).BackColor = System.Drawing.SystemColors.WindowText Then
				rec_data(udc_addr + 3) = rec_data(udc_addr + 3) + 2 ^ I
			End If
		Next 
		rec_data(udc_addr + 4) = 0
		For I = 0 To 6
			If map4(I).BackColor = System.Drawing.SystemColors.WindowText Then
				rec_data(udc_addr + 4) = rec_data(udc_addr + 4) + 2 ^ I
			End If
		Next 
		rec_data(udc_addr + 5) = 0
		For I = 0 To 6
			If map5(I).BackColor = System.Drawing.SystemColors.WindowText Then
				rec_data(udc_addr + 5) = rec_data(udc_addr + 5) + 2 ^ I
			End If
		Next 
		
	End Sub
	
	Sub map_reset()
		For I = 0 To 6
			map1(I).BackColor = System.Drawing.SystemColors.Control
			map2(I).BackColor = System.Drawing.SystemColors.Control
			map3(I).BackColor = System.Drawing.SystemColors.Control
			map4(I).BackColor = System.Drawing.SystemColors.Control
			map5(I).BackColor = System.Drawing.SystemColors.Control
		Next 
		' A code of 0 marks an unused slot and shows as an empty box, which the page buttons treat
		' as nothing to save.
		If rec_data(udc_addr) = 0 Then
			UDC_TEXT.Text = ""
		Else
			UDC_TEXT.Text = Hex(rec_data(udc_addr))
		End If
		For I = 0 To 6
			If (rec_data(udc_addr + 1) And 2 ^ I) <> 0 Then
				map1(I).BackColor = System.Drawing.SystemColors.WindowText
			End If
			If (rec_data(udc_addr + 2) And 2 ^ I) <> 0 Then
				map2(I).BackColor = System.Drawing.SystemColors.WindowText
			End If
			If (rec_data(udc_addr + 3) And 2 ^ I) <> 0 Then
				map3(I).BackColor = System.Drawing.SystemColors.WindowText
			End If
			If (rec_data(udc_addr + 4) And 2 ^ I) <> 0 Then
				map4(I).BackColor = System.Drawing.SystemColors.WindowText
			End If
			If (rec_data(udc_addr + 5) And 2 ^ I) <> 0 Then
				map5(I).BackColor = System.Drawing.SystemColors.WindowText
			End If
		Next 
	End Sub
	
	Private Sub UDC_UP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UDC_UP.Click
		If udc_cont = 1 Then
			Exit Sub
		End If
		' Same checks as UDC_NEXT_Click, but it stops at slot 1 and steps udc_addr back by six.
		If Len(UDC_TEXT.Text) = 0 Then
			GoTo noconvert
		End If
		
		str1 = UDC_TEXT.Text
		'1(0x20)~6(0x7e)=> range
		'part 1
		If Len(str1) > 1 Then
			x1 = Asc(Microsoft.VisualBasic.Left(str1, 1))
		End If
		
		x2 = Asc(Microsoft.VisualBasic.Right(str1, 1))
		x3 = 0
		
		If Len(str1) > 1 Then
			Select Case x1
				Case 48 To 57
					x3 = (x1 - &H30s) * 16
				Case 65 To 70
					x3 = (x1 - &H37s) * 16
				Case 97 To 102
					x3 = (x1 - &H57s) * 16
				Case Else
					MsgBox("Hex Value Error !!")
					UDC_TEXT.Text = ""
					Exit Sub
			End Select
		End If
		'part 2
		Select Case x2
			Case 48 To 57
				x3 = x3 + (x2 - &H30s)
			Case 65 To 70
				x3 = x3 + (x2 - &H37s)
			Case 97 To 102
				x3 = x3 + (x2 - &H57s)
			Case Else
				MsgBox("Hex Value Error !!")
				UDC_TEXT.Text = ""
				Exit Sub
		End Select
		
		If x3 > &H7Es Or x3 < &H20s Then
			MsgBox("Error !! Range is 0x20~0x7E !!")
			UDC_TEXT.Text = ""
			Exit Sub
		End If
		
		map_save()
noconvert: 
		udc_cont = udc_cont - 1
		UDC_label.Text = "User Defined Character " & Hex(udc_cont)
		udc_addr = udc_addr - 6
		map_reset()
	End Sub
	
	''' <summary>
	''' Every click rescans and rebuilds the list, so the choice resets to the blank entry.
	''' </summary>
	Private Sub Comm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comm.Click
		auto_search_comport()
	End Sub
	
	Private Sub _SSTab1_TabPage0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _SSTab1_TabPage0.Click
		
	End Sub
End Class
