Option Strict Off
Option Explicit On
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	Private Sub Baud_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Baud.TextChanged
		
	End Sub
	
	Private Sub CLR_MSG1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CLR_MSG1.Click
		If Op_L1A.Checked Then
			
			For I = 1 To 20
				L1A(I).Text = ""
			Next I
		Else
			
			For I = 1 To 20
				L1H(I).Text = ""
			Next I
		End If
	End Sub
	
	Private Sub CLR_MSG2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CLR_MSG2.Click
		If Op_L2A.Checked Then
			
			For I = 1 To 40
				L2A(I).Text = ""
			Next I
		Else
			
			For I = 1 To 40
				L2H(I).Text = ""
			Next I
		End If
	End Sub
	
	''' <summary>
	''' Packs the controls into rec_data and then runs the port exchange. It sends a 10-byte command
	''' carrying the date digits and expects a one-byte reply equal to the checksum K computed here;
	''' only then does it send &amp;HAA and the 126 setting bytes. A missing or wrong reply closes
	''' the port and stops before any settings are sent.
	''' </summary>
	Private Sub Download_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Download.Click
		Dim DataArray(1024) As Byte
		
		Dim cmdarray(15) As Byte ''Protocol
		Array.Clear(DataArray, 0, DataArray.Length)
		
		rec_data(2) = BaudRate.SelectedIndex
		
		rec_data(4) = CharacterSet.SelectedIndex
		
		rec_data(6) = CommandMode.SelectedIndex
		
		rec_data(68) = Passthru.SelectedIndex
		' % ESC/POS
		
		rec_data(1) = standby.SelectedIndex
		' auto_stadby
		
		welcom_scroll = 0
		' Each unchecked box sets one bit: the upper line adds 1 and the lower line adds 2. Both
		' unchecked gives 3 and both checked gives 0; GetSetting_Click and Refresh_AP decode these
		' same four values.
		If Scrollupline.CheckState = System.Windows.Forms.CheckState.Unchecked Then 'welcom scroll
			welcom_scroll = welcom_scroll + 1
		End If
		If Scrolllowline.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			welcom_scroll = welcom_scroll + 2
		End If
		rec_data(3) = welcom_scroll
		str1 = ""
		' Switching to hex mode first runs Op_L1H_CheckedChanged, which converts the character
		' boxes into the hex boxes, so the packing below picks up the user's text in either mode.
		If Op_L1A.Checked Then Op_L1H.Checked = True
		For I = 1 To 20
			str1 = str1 & L1H(I).Text
		Next I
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
		Next I
		str1 = ""
		If Op_L2A.Checked Then Op_L2H.Checked = True
		For I = 1 To 40
			str1 = str1 & L2H(I).Text
		Next I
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
		Next I
		
		' Index 0 of Comm is treated as no port chosen.
		If Me.Comm.SelectedIndex = 0 Then
			MsgBox("Please select COM Port!!")
		Else
			
			SerialPort1.PortName = Comm.Text 'open
			
			' Baud sets the speed of this link; BaudRate is only a value stored in rec_data(2) and
			' sent to the device.
			If Me.Baud.SelectedIndex = 0 Then
				SerialPort1.BaudRate = 9600
			Else
				SerialPort1.BaudRate = 19200
			End If
			SerialPort1.Open()
			Array.Clear(DataArray, 0, DataArray.Length)
			
			' Reads off any bytes already waiting, so the later reply read starts with the
			' device's answer.
			If SerialPort1.BytesToRead Then SerialPort1.Read(DataArray, 0, SerialPort1.BytesToRead)
			
			'''download code
			cmdarray(0) = &H1BS
			cmdarray(1) = &HEFS
			
			'******** date to hex for check sum
			
			str1 = Year(Now)
			' Each digit of the year, month and day becomes its own byte, converted from a
			' one-character string. One-digit months and days get a leading 0 digit.
			Dim yy As Byte
			Dim a2 As Byte
			Dim a3 As Byte
			Dim a4 As Byte
			yy = Mid(str1, 1, 1)
			a2 = Mid(str1, 2, 1)
			a3 = Mid(str1, 3, 1)
			a4 = Mid(str1, 4, 1)
			str1 = Month(Now)
			Dim mm As Byte
			Dim m2 As Byte
			If Len(str1) = 2 Then
				mm = Mid(str1, 1, 1)
				m2 = Mid(str1, 2, 1)
			Else
				mm = 0
				m2 = Mid(str1, 1, 1)
			End If
			str1 = Day(Now)
			Dim dd As Byte
			Dim d2 As Byte
			If Len(str1) = 2 Then
				dd = Mid(str1, 1, 1)
				d2 = Mid(str1, 2, 1)
			Else
				dd = 0
				d2 = Mid(str1, 1, 1)
			End If
			' K is built from the first two year digits as a number, minus the sum of the last two
			' digits, times the month, capped at 255, and then taken as the distance from the day.
			' For example, a year part of 14 with month 3 gives I = 42, and day 7 then gives K =
			' 35.
			I = yy * 10 + a2 - (a3 + a4)
			I = I * (mm * 10 + m2)
			If I > 255 Then I = 255
			J = dd * 10 + d2
			If I > J Then
				K = I - J
			Else
				K = J - I
			End If
			
			' The eight digit bytes follow the two command bytes, so the reply is compared with a
			' value built from the same digits that were sent.
			cmdarray(2) = yy
			cmdarray(3) = a2
			cmdarray(4) = a3
			cmdarray(5) = a4
			cmdarray(6) = mm
			cmdarray(7) = m2
			cmdarray(8) = dd
			cmdarray(9) = d2
			
			SerialPort1.Write(cmdarray, 0, 10) 'send command
			' Spins until the output buffer is empty before the reply timeout starts.
			Do 
			Loop While SerialPort1.BytesToWrite >= 1
			' Waits up to 2000 GetTickCount ticks for any reply byte.
			T = GetTickCount
			Do 
			Loop Until (((GetTickCount - T) > 2000) Or (SerialPort1.BytesToRead > 0))
			If SerialPort1.BytesToRead = 0 Then
				SerialPort1.Close()
				MsgBox("Download Fail ! Please retry again !")
				Exit Sub
			End If
			If SerialPort1.BytesToRead Then SerialPort1.Read(DataArray, 0, SerialPort1.BytesToRead)
			' Only the first reply byte is compared with K.
			I = LBound(DataArray)
			J = DataArray(I)
			If Not (J = K) Then
				' On a mismatch, &H55 is sent alone before the port closes.
				cmdarray(0) = &H55S
				SerialPort1.Write(cmdarray, 0, 1)
				Do 
				Loop While SerialPort1.BytesToWrite >= 1
				SerialPort1.Close()
				MsgBox("IRC check error ! Please retry again !")
				Exit Sub
			End If
			
			' On a match, &HAA is sent, followed by the settings; &HAA is also the value
			' GetSetting_Click requires in rec_data(0).
			cmdarray(0) = &HAAS
			SerialPort1.Write(cmdarray, 0, 1)
			Do 
			Loop While SerialPort1.BytesToWrite >= 1
			DataArray = Nothing
			
			' Sends rec_data offsets 1 to 126; offset 0 is not sent.
			SerialPort1.Write(rec_data, 1, 126)
			Do 
			Loop While SerialPort1.BytesToWrite >= 1
			' Any bytes that arrived are read into a fresh buffer before the port closes.
			If SerialPort1.BytesToRead > 0 Then
				ReDim DataArray(SerialPort1.BytesToRead)
				SerialPort1.Read(DataArray, 0, SerialPort1.BytesToRead)
				I = LBound(DataArray)
				q = DataArray(I)
			End If
			SerialPort1.Close()
			TimeDelay(1000)
			MsgBox("Download O.K ! Please restart !")
			
		End If
	End Sub
		
	''' <summary>
	''' Converts one hex digit character, upper or lower case, to 0 to 15; for example, "B" gives
	''' 11. Any other string, including an empty one, matches no case and returns 0.
	''' </summary>
	Function StrToDec(ByRef ss As String) As Byte
		
		Select Case ss
			Case "0" To "9"
				StrToDec = Val(ss)
			Case "A"
				StrToDec = &HAS
			Case "a"
				StrToDec = &HAS
			Case "B"
				StrToDec = &HBS
			Case "b"
				StrToDec = &HBS
			Case "C"
				StrToDec = &HCS
			Case "c"
				StrToDec = &HCS
			Case "D"
				StrToDec = &HDS
			Case "d"
				StrToDec = &HDS
			Case "E"
				StrToDec = &HES
			Case "e"
				StrToDec = &HES
			Case "F"
				StrToDec = &HFS
			Case "f"
				StrToDec = &HFS
		End Select
	End Function
	
	''' <summary>
	''' Fills the lists first, so that SetAllDefault_Click and later index assignments have items to
	''' select. It then starts both lines in hex mode and sets udc_addr and udc_cont to the same
	''' values LoadFile_Click uses.
	''' </summary>
	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		SettingTable() 'table setting
		Call SetAllDefault_Click(SetAllDefault, New System.EventArgs())
		Op_L1H.Checked = True
		
		Op_L2H.Checked = True
		udc_addr = &H45S
		udc_cont = 1
		SSTab1.SelectedIndex = 0
	End Sub
	
	''' <summary>
	''' Closes the port if a transfer left it open.
	''' </summary>
	Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		If SerialPort1.IsOpen Then
			SerialPort1.Close()
		End If
	End Sub
	
	''' <summary>
	''' List order matters, because each item's index is the byte value stored in rec_data.
	''' GetSetting_Click's range checks match these counts: 2 baud rates, 16 character sets, 10
	''' modes, 3 pass-through options and 11 standby options.
	''' </summary>
	Private Sub SettingTable()
		CharacterSet.Items.Add("USA/Eurpope  (Default)")
		CharacterSet.Items.Add("FRANCE")
		CharacterSet.Items.Add("GERMANY")
		CharacterSet.Items.Add("U.K")
		CharacterSet.Items.Add("DENMARK I")
		CharacterSet.Items.Add("SWEDEN")
		CharacterSet.Items.Add("ITALY")
		CharacterSet.Items.Add("SPAIN")
		CharacterSet.Items.Add("JAPAN")
		CharacterSet.Items.Add("NORWAY")
		CharacterSet.Items.Add("DENMARK II")
		CharacterSet.Items.Add("SLAVONIC/RUSSIA")
		CharacterSet.Items.Add("RUSSIA")
		CharacterSet.Items.Add("GREEK")
		CharacterSet.Items.Add("CZECH")
		CharacterSet.Items.Add("LATIVAIN")
		CharacterSet.SelectedIndex = 0
		
		CommandMode.Items.Add("LD220")
		CommandMode.Items.Add("EPSON (Default)")
		CommandMode.Items.Add("UTC/S")
		CommandMode.Items.Add("UTC/P")
		CommandMode.Items.Add("AEDEX")
		CommandMode.Items.Add("ADM788")
		CommandMode.Items.Add("DSP800")
		CommandMode.Items.Add("CD5220")
		CommandMode.Items.Add("EMAX")
		CommandMode.Items.Add("LogicControl")
		CommandMode.SelectedIndex = 1
		
		BaudRate.Items.Add("9600,n,8,1 (Default)")
		BaudRate.Items.Add("19200,n,8,1")
		BaudRate.SelectedIndex = 0
		
		Baud.Items.Add("9600,n,8,1")
		Baud.Items.Add("19200,n,8,1")
		Baud.SelectedIndex = 0
		
		
		' Comm is filled before index 0 is selected; index 0 is the entry the send and receive
		' handlers treat as no port.
		auto_search_comport()
		
		Comm.SelectedIndex = 0
		Passthru.Items.Add("None     (Default)")
		Passthru.Items.Add("with ESC/POS command")
		Passthru.Items.Add("without ESC/POS command")
		Passthru.SelectedIndex = 0
		
		standby.Items.Add("No Stand-by Status (Default)")
		standby.Items.Add("1 minute")
		standby.Items.Add("2 minutes")
		standby.Items.Add("3 minutes")
		standby.Items.Add("4 minutes")
		standby.Items.Add("5 minutes")
		standby.Items.Add("6 minutes")
		standby.Items.Add("7 minutes")
		standby.Items.Add("8 minutes")
		standby.Items.Add("9 minutes")
		standby.Items.Add("10 minutes")
		standby.SelectedIndex = 0
	End Sub
	
	''' <summary>
	''' Sends a two-byte request and waits up to 3000 ticks for the first reply byte, reporting that
	''' the port can't be opened if none comes. It then waits up to 3000 more ticks for 127 bytes,
	''' copies them into rec_data(0..126) and loads the controls.
	''' </summary>
	Private Sub GetSetting_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GetSetting.Click
		'getdata from pos setting
		Dim DataArray(1024) As Byte ''Buffer
		Dim cmdarray() As Byte
		
		If Me.Comm.SelectedIndex = 0 Then
			MsgBox("Please select COM Port!!")
			Exit Sub
		End If
		' Clearing first leaves unread offsets at 0 if the reply is short.
		Array.Clear(rec_data, 0, rec_data.Length)
		SerialPort1.PortName = Comm.Text 'open
		
		If Me.Baud.SelectedIndex = 0 Then
			SerialPort1.BaudRate = 9600
		Else
			SerialPort1.BaudRate = 19200
		End If
		SerialPort1.Open()
		ReDim cmdarray(15)
		
		cmdarray(0) = &H1BS
		cmdarray(1) = &HEES ''discript
		SerialPort1.Write(cmdarray, 0, 2)
		Do 
		Loop While SerialPort1.BytesToWrite >= 1
		
		T = GetTickCount
		Do 
		Loop Until ((SerialPort1.BytesToRead > 0) Or (GetTickCount - T > 3000))
		
		If SerialPort1.BytesToRead > 0 Then
		Else
			str1 = Comm.Text & " can't be open !!"
			SerialPort1.Close()
			MsgBox(str1)
			Exit Sub
		End If
		T = GetTickCount
		Do 
		Loop Until ((SerialPort1.BytesToRead >= 127) Or (GetTickCount - T > 3000))
		' q holds the number of bytes actually read; fewer than 127 fails the check below.
		q = SerialPort1.Read(DataArray, 0, 127)
		For I = 0 To 126
			rec_data(I) = DataArray(I)
		Next I
		SerialPort1.Close()
		
		' The reply is accepted only if its first byte is &HAA and all 127 bytes arrived.
		If (rec_data(0) <> &HAAS) Or (UBound(rec_data) < 125) Or (q < 127) Then
			MsgBox("Receive Check bit Error !!")
			Exit Sub
		End If
		
		T = LBound(rec_data)
		MsgBox("Upload O.K!")
		
		' Each byte is applied only if it is below its list's item count, so an out-of-range value
		' leaves the control unchanged instead of raising an error.
		If rec_data(T + 2) < &H2S Then BaudRate.SelectedIndex = rec_data(T + 2)
		If rec_data(T + 4) < &H10S Then CharacterSet.SelectedIndex = rec_data(T + 4)
		If rec_data(T + 6) < &HAS Then CommandMode.SelectedIndex = rec_data(T + 6)
		If rec_data(T + 68) < &H3S Then Passthru.SelectedIndex = rec_data(T + 68)
		If rec_data(T + 1) < &HBS Then standby.SelectedIndex = rec_data(T + 1) 'auto_stadby
		If rec_data(T + 3) < &H4S Then welcom_scroll = rec_data(T + 3) 'welcome_Scrollup 'movement
		' Decodes the bits set in Download_Click; any value above 3 leaves both boxes as they
		' were.
		Select Case rec_data(T + 3)
			Case 0
				Scrollupline.CheckState = System.Windows.Forms.CheckState.Checked
				Scrolllowline.CheckState = System.Windows.Forms.CheckState.Checked
			Case 1
				Scrollupline.CheckState = System.Windows.Forms.CheckState.Unchecked
				Scrolllowline.CheckState = System.Windows.Forms.CheckState.Checked
			Case 2
				Scrollupline.CheckState = System.Windows.Forms.CheckState.Checked
				Scrolllowline.CheckState = System.Windows.Forms.CheckState.Unchecked
			Case 3
				Scrollupline.CheckState = System.Windows.Forms.CheckState.Unchecked
				Scrolllowline.CheckState = System.Windows.Forms.CheckState.Unchecked
		End Select
		Op_L1H.Checked = True
		Op_L2H.Checked = True
		' Offsets 7 to 26 fill L1H(1) to L1H(20), and offsets 27 to 66 fill L2H(1) to L2H(40).
		' Values up to 15 get a leading "0", so 5 shows as "05" and 200 as "C8".
		For I = 7 To &H1AS
			If rec_data(I) <= 15 Then
				L1H(I - 6).Text = "0" & Hex(rec_data(I))
			Else
				L1H(I - 6).Text = Hex(rec_data(I))
			End If
		Next I
		For I = &H1BS To &H42S
			If rec_data(I) <= 15 Then
				L2H(I - 26).Text = "0" & Hex(rec_data(I))
			Else
				L2H(I - 26).Text = Hex(rec_data(I))
			End If
		Next I
	End Sub
	
	
	''' <summary>
	''' Writes the byte's decimal text rather than the raw byte: 65 is sent as the characters "65".
	''' It then waits for the buffer to drain.
	''' </summary>
	Private Sub RS_output(ByRef dat As Byte)
		SerialPort1.Write(dat.ToString)
		Do 
		Loop While SerialPort1.BytesToWrite >= 1
	End Sub
	
	
	''' <summary>
	''' The chosen file also becomes the save dialog's file name. Loading happens only on OK, and
	''' any error raised in Refresh_AP jumps to L0, which closes file number 1.
	''' </summary>
	Private Sub LoadFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoadFile.Click
		OpenFileOpen.Filter = "VFD Files(*.vfd) | *.vfd"
		OpenFileSave.Filter = "VFD Files(*.vfd) | *.vfd"
		
		If OpenFileOpen.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
		OpenFileSave.FileName = OpenFileOpen.FileName
		file_name = OpenFileOpen.FileName
		
		If file_name = "" Then Exit Sub
		' DefaultButton2 makes Cancel the default, and only OK loads the file.
		I = MsgBox("Are you sure to Load ?", MsgBoxStyle.OKCancel + MsgBoxStyle.DefaultButton2, "Load File")
		On Error GoTo L0
		If I = MsgBoxResult.Ok Then
			udc_addr = &H45S
			udc_cont = 1
			Call Refresh_AP()
		End If
		Exit Sub
L0: 
		FileClose(1)
		MsgBox("Error")
	End Sub
	
	''' <summary>
	''' Reads 126 bytes from file number 1 into rec_data(1..126), the same offsets Download_Click
	''' sends. It assigns the list indexes directly, so an out-of-range byte raises an error that
	''' LoadFile_Click reports.
	''' </summary>
	Private Sub Refresh_AP()
		FileOpen(1, file_name, OpenMode.Binary)
		For I = 1 To 126
			FileGet(1, rec_data(I))
		Next I
		FileClose(1)
		
		BaudRate.SelectedIndex = rec_data(2)
		
		CharacterSet.SelectedIndex = rec_data(4)
		
		CommandMode.SelectedIndex = rec_data(6)
		
		Passthru.SelectedIndex = rec_data(68)
		
		standby.SelectedIndex = rec_data(1)
		
		' Uses the same scroll encoding as Download_Click: bit 1 is the upper line, bit 2 the
		' lower.
		welcom_scroll = rec_data(3)
		Select Case welcom_scroll
			Case 0
				Scrollupline.CheckState = System.Windows.Forms.CheckState.Checked
				Scrolllowline.CheckState = System.Windows.Forms.CheckState.Checked
			Case 1
				Scrollupline.CheckState = System.Windows.Forms.CheckState.Unchecked
				Scrolllowline.CheckState = System.Windows.Forms.CheckState.Checked
			Case 2
				Scrollupline.CheckState = System.Windows.Forms.CheckState.Checked
				Scrolllowline.CheckState = System.Windows.Forms.CheckState.Unchecked
			Case 3
				Scrollupline.CheckState = System.Windows.Forms.CheckState.Unchecked
				Scrolllowline.CheckState = System.Windows.Forms.CheckState.Unchecked
		End Select
		Op_L1H.Checked = True
		Op_L2H.Checked = True
		
		For I = 7 To &H1AS
			If rec_data(I) <= 15 Then
				L1H(I - 6).Text = "0" & Hex(rec_data(I))
			Else
				L1H(I - 6).Text = Hex(rec_data(I))
			End If
		Next I
		For I = &H1BS To &H42S
			If rec_data(I) <= 15 Then
				L2H(I - 26).Text = "0" & Hex(rec_data(I))
			Else
				L2H(I - 26).Text = Hex(rec_data(I))
			End If
		Next I
		Call map_reset()
	End Sub
	
	''' <summary>
	''' Returns every cell in the five map rows, indices 0 to 6, to the Control colour.
	''' </summary>
	Private Sub MAP_Clear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MAP_Clear.Click
		
		For I = 0 To 6
			map1(I).BackColor = System.Drawing.SystemColors.Control
			map2(I).BackColor = System.Drawing.SystemColors.Control
			map3(I).BackColor = System.Drawing.SystemColors.Control
			map4(I).BackColor = System.Drawing.SystemColors.Control
			map5(I).BackColor = System.Drawing.SystemColors.Control
		Next I
	End Sub
	
	''' <summary>
	''' GetIndex finds which array element raised the click. The cell then toggles between the
	''' Control and WindowText colours, and map2 to map5 follow the same pattern.
	''' </summary>
	Private Sub map1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles map1.Click
		Dim Index As Short = map1.GetIndex(eventSender)
		If map1(Index).BackColor = System.Drawing.SystemColors.Control Then
			map1(Index).BackColor = System.Drawing.SystemColors.WindowText
		Else
			map1(Index).BackColor = System.Drawing.SystemColors.Control
		End If
	End Sub
	
	Private Sub map2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles map2.Click
		Dim Index As Short = map2.GetIndex(eventSender)
		If map2(Index).BackColor = System.Drawing.SystemColors.Control Then
			map2(Index).BackColor = System.Drawing.SystemColors.WindowText
		Else
			map2(Index).BackColor = System.Drawing.SystemColors.Control
		End If
	End Sub
	
	Private Sub map3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles map3.Click
		Dim Index As Short = map3.GetIndex(eventSender)
		If map3(Index).BackColor = System.Drawing.SystemColors.Control Then
			map3(Index).BackColor = System.Drawing.SystemColors.WindowText
		Else
			map3(Index).BackColor = System.Drawing.SystemColors.Control
		End If
	End Sub
	
	Private Sub map4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles map4.Click
		Dim Index As Short = map4.GetIndex(eventSender)
		If map4(Index).BackColor = System.Drawing.SystemColors.Control Then
			map4(Index).BackColor = System.Drawing.SystemColors.WindowText
		Else
			map4(Index).BackColor = System.Drawing.SystemColors.Control
		End If
	End Sub
	
	Private Sub map5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles map5.Click
		Dim Index As Short = map5.GetIndex(eventSender)
		If map5(Index).BackColor = System.Drawing.SystemColors.Control Then
			map5(Index).BackColor = System.Drawing.SystemColors.WindowText
		Else
			map5(Index).BackColor = System.Drawing.SystemColors.Control
		End If
	End Sub
	
	''' <summary>
	''' Acts only when hex mode becomes checked. The first character of each non-empty character box
	''' becomes two hex digits, so "A" gives "41"; an empty character box leaves its hex box's text
	''' as it was. The character boxes are then emptied and hidden.
	''' </summary>
	Private Sub Op_L1H_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Op_L1H.CheckedChanged
		If eventSender.Checked Then
			Label_L1A1(0).Visible = False
			Label_L1A1(1).Visible = False
			Label_L1A1(2).Visible = False
			Label_L1A1(3).Visible = False
			Label_L1A1(4).Visible = False
			
			For I = 1 To 20
				L1H(I).Visible = True
				If L1A(I).Text <> "" Then
					c_data = Asc(L1A(I).Text)
					If c_data <= 15 Then
						L1H(I).Text = "0" & Hex(c_data)
					Else
						L1H(I).Text = Hex(c_data)
					End If
				End If
				L1A(I).Text = ""
				L1A(I).Visible = False
			Next I
			Label_L1H1(0).Visible = True
			Label_L1H1(1).Visible = True
			Label_L1H1(2).Visible = True
			Label_L1H1(3).Visible = True
			Label_L1H1(4).Visible = True
		End If
	End Sub
	
	
	''' <summary>
	''' Reverse conversion: the first two characters of each hex box form one character. An empty
	''' hex box becomes Chr(0), because StrToDec returns 0 for an empty string.
	''' </summary>
	Private Sub Op_L1A_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Op_L1A.CheckedChanged
		If eventSender.Checked Then
			
			Label_L1H1(0).Visible = False
			Label_L1H1(1).Visible = False
			Label_L1H1(2).Visible = False
			Label_L1H1(3).Visible = False
			Label_L1H1(4).Visible = False
			
			For I = 1 To 20
				L1A(I).Visible = True
				str2 = Mid(L1H(I).Text, 1, 1)
				str3 = Mid(L1H(I).Text, 2, 1)
				L1A(I).Text = Chr(StrToDec(str2) * 16 + StrToDec(str3))
				L1H(I).Text = ""
				L1H(I).Visible = False
			Next I
			Label_L1A1(0).Visible = True
			Label_L1A1(1).Visible = True
			Label_L1A1(2).Visible = True
			Label_L1A1(3).Visible = True
			Label_L1A1(4).Visible = True
		End If
	End Sub
	
End Class
