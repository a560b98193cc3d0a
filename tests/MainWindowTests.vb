Option Strict Off
Option Explicit On
''' <summary>
''' Checks the settings tabs: the five lists and two scroll boxes, the two message lines in hex and
''' character views, Set All Default, Clear, and the 126-byte file that Save writes and Load reads.
''' </summary>
Public Class MainWindowTests
	Const UpperHex As String = "2A,2A,2A,20,56,46,44,20,44,49,53,50,4C,41,59,20,20,2A,2A,2A"
	Const LowerHex As String = "2A,2A,48,41,56,45,20,41,20,4E,49,43,45,20,44,41,59,20,41,4E,44,20,54,48,41,4E,4B,20,59,4F,55,2A,2A,,,,,,,"
	
	<Xunit.Fact()> Public Sub StartsWithItsListsAndTheDefaultsInHexView()
		Ui.WithForm(Sub(f)
			Xunit.Assert.Equal({16, 10, 2, 2, 3, 11}, {f.CharacterSet.Items.Count, f.CommandMode.Items.Count, f.BaudRate.Items.Count, f.Baud.Items.Count, f.Passthru.Items.Count, f.standby.Items.Count})
			Xunit.Assert.True(f.Op_L1H.Checked And f.Op_L2H.Checked)
			' Both hex options are checked, so Settings reads the hex boxes; only CommandMode
			' starts at index 1.
			Xunit.Assert.Equal("0,0,1,0,0,True,True|" & UpperHex & "|" & LowerHex, Ui.Settings(f))
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub SetAllDefaultPutsBackTheDefaults()
		Ui.WithForm(Sub(f)
			f.BaudRate.SelectedIndex = 1
			f.CharacterSet.SelectedIndex = 5
			f.CommandMode.SelectedIndex = 7
			f.Passthru.SelectedIndex = 2
			f.standby.SelectedIndex = 9
			f.Scrollupline.Checked = False
			f.Scrolllowline.Checked = False
			f.L1H(3).Text = "41"
			f.L2H(40).Text = "42"
			f.SetAllDefault.PerformClick()
			' The reset brings back the same default text, expected here as one character per box
			' rather than as hex codes.
			Xunit.Assert.Equal("0,0,1,0,0,True,True|*,*,*, ,V,F,D, ,D,I,S,P,L,A,Y, , ,*,*,*|*,*,H,A,V,E, ,A, ,N,I,C,E, ,D,A,Y, ,A,N,D, ,T,H,A,N,K, ,Y,O,U,*,*,,,,,,,", Ui.Settings(f))
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub SwitchingViewConvertsEachLine()
		Ui.WithForm(Sub(f)
			f.SSTab1.SelectedIndex = 1
			f.L1H(1).Text = "41"
			f.L2H(40).Text = "7a"
			f.Op_L1A.Checked = True
			Xunit.Assert.Equal("A", f.L1A(1).Text)
			Xunit.Assert.True(f.L1A(1).Visible And Not f.L1H(1).Visible And f.Label_L1A1(4).Visible And Not f.Label_L1H1(4).Visible)
			Xunit.Assert.True(f.Op_L2H.Checked)
			f.Op_L2A.Checked = True
			Xunit.Assert.Equal("z", f.L2A(40).Text)
			f.L1A(2).Text = "B"
			f.L2A(1).Text = "~"
			' Going back to hex writes codes in upper case, so B becomes 42 and ~ becomes 7E.
			f.Op_L1H.Checked = True
			f.Op_L2H.Checked = True
			Xunit.Assert.Equal("41,42", f.L1H(1).Text & "," & f.L1H(2).Text)
			Xunit.Assert.Equal("7E", f.L2H(1).Text)
			Xunit.Assert.True(f.L2H(1).Visible And Not f.L2A(1).Visible And f.Label_L2H1(9).Visible And Not f.Label_L2A1(9).Visible)
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub ClearEmptiesOnlyTheBoxesOfItsLineInTheViewShown()
		Ui.WithForm(Sub(f)
			f.SSTab1.SelectedIndex = 1
			f.CLR_MSG1.PerformClick()
			Xunit.Assert.Equal(New String(","c, 19) & "|" & LowerHex, Ui.Line(f.L1H, 20) & "|" & Ui.Line(f.L2H, 40))
			f.Op_L2A.Checked = True
			f.L1H(1).Text = "41"
			f.CLR_MSG2.PerformClick()
			Xunit.Assert.Equal("41|" & New String(","c, 39), f.L1H(1).Text & "|" & Ui.Line(f.L2A, 40))
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub SaveWritesTheSettingsAndLoadPutsThemBack()
		Dim file As String = System.IO.Path.GetTempFileName() & ".vfd"
		Ui.WithForm(Sub(f)
			f.BaudRate.SelectedIndex = 1
			f.CharacterSet.SelectedIndex = 2
			f.CommandMode.SelectedIndex = 3
			f.Passthru.SelectedIndex = 1
			f.standby.SelectedIndex = 4
			f.Scrollupline.Checked = False
			f.Op_L1A.Checked = True
			f.L1A(1).Text = "H"
			f.L1A(2).Text = "i"
			f.L2H(1).Text = "0A"
			Ui.Answers.Enqueue(file)
			f.Save.PerformClick()
			Dim saved As String = Ui.Settings(f)
			Dim bytes() As Byte = System.IO.File.ReadAllBytes(file)
			Xunit.Assert.Equal(126, bytes.Length)
			Xunit.Assert.Equal(New Byte() {4, 1, 1, 2, 0, 3, &H48, &H69, &H2A}, bytes.Take(9).ToArray())
			Xunit.Assert.Equal(New Byte() {&HA, &H2A, 1}, {bytes(26), bytes(27), bytes(67)})
			f.SetAllDefault.PerformClick()
			Ui.Answers.Enqueue(file)
			' The file dialog takes the path and the confirmation takes Cancel, so nothing is
			' loaded.
			Ui.Answers.Enqueue("Cancel")
			f.LoadFile.PerformClick()
			' A cancelled dialog loads nothing, though it was last given the saved file.
			Ui.Answers.Enqueue("")
			f.LoadFile.PerformClick()
			Xunit.Assert.Equal("0,0,1,0,0,True,True", Ui.Settings(f).Split("|")(0))
			Ui.Answers.Enqueue(file)
			Ui.Answers.Enqueue("OK")
			f.LoadFile.PerformClick()
			' Only two confirmations are asked, because the dialog cancelled with "" ends Load
			' before any question.
			Xunit.Assert.Equal({"Are you sure to Load ?", "Are you sure to Load ?"}, Ui.Said)
			' The file holds the blank boxes 34 to 40 as zero bytes, which Load shows as 00.
			Xunit.Assert.Equal(saved.Replace(",,,,,,,", ",00,00,00,00,00,00,00"), Ui.Settings(f))
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub SaveWritesNothingWhenCancelledOrNamedVfdVfd()
		Dim folder As String = System.IO.Path.GetTempFileName()
		' The temporary file is replaced by a folder of the same name, so the folder starts empty
		' and any file Save writes shows up in it.
		System.IO.File.Delete(folder)
		System.IO.Directory.CreateDirectory(folder)
		Dim saved As String = System.IO.Path.Combine(folder, "saved.vfd")
		Ui.WithForm(Sub(f)
			Ui.Answers.Enqueue("")
			f.Save.PerformClick()
			Ui.Answers.Enqueue(System.IO.Path.Combine(folder, "VFD.vfd"))
			f.Save.PerformClick()
			Xunit.Assert.Equal({"VFD.vfd can't be saved"}, Ui.Said)
			Xunit.Assert.Empty(System.IO.Directory.GetFiles(folder))
			' A dialog cancelled after a save leaves that file as it was.
			Ui.Answers.Enqueue(saved)
			f.Save.PerformClick()
			f.standby.SelectedIndex = 1
			Ui.Answers.Enqueue("")
			f.Save.PerformClick()
			' Byte 0 holds the standby index, still 0 as saved before the change to 1.
			Xunit.Assert.Equal(0, System.IO.File.ReadAllBytes(saved)(0))
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub LoadSaysErrorForAFileItCannotTakeAndStillLoadsTheNext()
		Dim bytes(125) As Byte
		Dim files() As String = {System.IO.Path.GetTempFileName() & ".vfd", System.IO.Path.GetTempFileName() & ".vfd", System.IO.Path.GetTempFileName() & ".vfd"}
		System.IO.File.WriteAllBytes(files(0), New Byte() {0, 1, 0})
		' A baud index of 5 is past the end of its list.
		bytes(1) = 5
		System.IO.File.WriteAllBytes(files(1), bytes)
		bytes(1) = 1
		System.IO.File.WriteAllBytes(files(2), bytes)
		Ui.WithForm(Sub(f)
			For Each file As String In files
				Ui.Answers.Enqueue(file)
				Ui.Answers.Enqueue("OK")
				f.LoadFile.PerformClick()
			Next file
			' Each load asks first. The two bad files then say Error, and the third still loads,
			' setting BaudRate from byte 1.
			Xunit.Assert.Equal({"Are you sure to Load ?", "Error", "Are you sure to Load ?", "Error", "Are you sure to Load ?"}, Ui.Said)
			Xunit.Assert.Equal(1, f.BaudRate.SelectedIndex)
		End Sub)
	End Sub
End Class
