Option Strict Off
Option Explicit On
''' <summary>
''' Drives the character editor on the third tab: its 5 by 7 dot map, the code box, and the Next and
''' Up buttons that move between nine slots. It also checks what Save and Load make of the stored
''' characters.
''' </summary>
Public Class DotMapTests
	''' <summary>
	''' The dot map as 1 (on) and 0 (off), column by column from map1, each from row 0 down.
	''' </summary>
	Private Shared Function Dots(ByVal f As Form1) As String
		Dim s As String = ""
		For Each column As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray In {f.map1, f.map2, f.map3, f.map4, f.map5}
			For n As Short = 0 To 6
				' Cells go column by column, seven per column, so cell mapC_R sits at index
				' (C-1)*7+R: _map2_3 gives index 10. A colour that is neither on nor off shows as
				' ?.
				s = s & If(column(n).BackColor = System.Drawing.SystemColors.WindowText, "1", If(column(n).BackColor = System.Drawing.SystemColors.Control, "0", "?"))
			Next n
		Next column
		Return s
	End Function
	
	Private Shared Function Editor(ByVal f As Form1) As String
		Return f.UDC_label.Text & "|" & f.UDC_TEXT.Text & "|" & Dots(f)
	End Function
	
	''' <summary>
	''' Sets the code and turns on map1 row 0 and map3 row 6, which Dots shows as Drawn, with ones
	''' at indexes 0 and 20.
	''' </summary>
	Private Shared Sub Draw(ByVal f As Form1, ByVal code As String)
		f.SSTab1.SelectedIndex = 2
		f.UDC_TEXT.Text = code
		f._map1_0.PerformClick()
		f._map3_6.PerformClick()
	End Sub
	
	Const Blank As String = "00000000000000000000000000000000000"
	Const Drawn As String = "10000000000000000000100000000000000"
	
	<Xunit.Fact()> Public Sub ACellClickTogglesThatCellAndClearTurnsAllOff()
		Ui.WithForm(Sub(f)
			f.SSTab1.SelectedIndex = 2
			Xunit.Assert.Equal(Blank, Dots(f))
			f._map2_3.PerformClick()
			Xunit.Assert.Equal("00000000001000000000000000000000000", Dots(f))
			f._map2_3.PerformClick()
			Xunit.Assert.Equal(Blank, Dots(f))
			f._map5_6.PerformClick()
			f._map1_0.PerformClick()
			f.MAP_Clear.PerformClick()
			Xunit.Assert.Equal(Blank, Dots(f))
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub NextStoresTheCharacterAndUpShowsItAgain()
		Ui.WithForm(Sub(f)
			Draw(f, "41")
			f.UDC_NEXT.PerformClick()
			Xunit.Assert.Equal("User Defined Character 2||" & Blank, Editor(f))
			f.UDC_UP.PerformClick()
			Xunit.Assert.Equal("User Defined Character 1|41|" & Drawn, Editor(f))
			' With no code, Next stores nothing: the slot keeps its bytes.
			f.UDC_TEXT.Text = ""
			' This cell is not in the result, since leaving a slot without storing drops its
			' drawing.
			f._map5_5.PerformClick()
			f.UDC_NEXT.PerformClick()
			f.UDC_UP.PerformClick()
			Xunit.Assert.Equal("User Defined Character 1|41|" & Drawn, Editor(f))
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub ABadCodeIsRefusedAndTheSlotStays()
		Ui.WithForm(Sub(f)
			Draw(f, "G1")
			f.UDC_NEXT.PerformClick()
			f.UDC_TEXT.Text = "1F"
			f.UDC_NEXT.PerformClick()
			' A refused code empties the code box but keeps the dots and the slot. The label then
			' reads with two spaces before its number.
			Xunit.Assert.Equal("User Defined Character  1||" & Drawn, Editor(f))
			f.UDC_NEXT.PerformClick()
			f.UDC_TEXT.Text = "7F"
			f.UDC_UP.PerformClick()
			f.UDC_TEXT.Text = "2g"
			f.UDC_UP.PerformClick()
			Xunit.Assert.Equal("User Defined Character 2||" & Blank, Editor(f))
			Xunit.Assert.Equal({"Hex Value Error !!", "Error !! Range is 0x20~0x7E !!", "Error !! Range is 0x20~0x7E !!", "Hex Value Error !!"}, Ui.Said)
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub NextStopsAtSlotNineAndUpAtSlotOne()
		Ui.WithForm(Sub(f)
			f.SSTab1.SelectedIndex = 2
			' Ten clicks each way go past the ends; the label stops at slot 9 and at slot 1.
			For n As Integer = 1 To 10
				f.UDC_NEXT.PerformClick()
			Next n
			Xunit.Assert.Equal("User Defined Character 9", f.UDC_label.Text)
			For n As Integer = 1 To 10
				f.UDC_UP.PerformClick()
			Next n
			Xunit.Assert.Equal("User Defined Character 1", f.UDC_label.Text)
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub ASavedFileCarriesTheCharacterAndLoadShowsIt()
		Dim file As String = System.IO.Path.GetTempFileName() & ".vfd"
		Dim cleared As String = System.IO.Path.GetTempFileName() & ".vfd"
		Ui.WithForm(Sub(f)
			Draw(f, "7e")
			f.UDC_NEXT.PerformClick()
			Draw(f, "41")
			f.UDC_NEXT.PerformClick()
			f.SSTab1.SelectedIndex = 0
			Ui.Answers.Enqueue(file)
			f.Save.PerformClick()
			' Each slot is stored from offset 68 as six bytes: the code, then one byte per column
			' with row n as bit n. Map1 row 0 gives 1, map3 row 6 gives 64, and code 7e is stored
			' as 0x7E.
			Xunit.Assert.Equal(New Byte() {&H7E, 1, 0, 64, 0, 0, &H41, 1, 0, 64, 0, 0}, System.IO.File.ReadAllBytes(file).Skip(68).Take(12).ToArray())
			' A load that is not confirmed leaves the editor on its slot.
			Ui.Answers.Enqueue(file)
			Ui.Answers.Enqueue("Cancel")
			f.LoadFile.PerformClick()
			f.SSTab1.SelectedIndex = 2
			f.UDC_UP.PerformClick()
			Xunit.Assert.Equal("User Defined Character 2|41|" & Drawn, Editor(f))
			f.SetAllDefault.PerformClick()
			f.SSTab1.SelectedIndex = 0
			Ui.Answers.Enqueue(cleared)
			f.Save.PerformClick()
			' After SetAllDefault, all nine slots, offsets 68 to 121, are saved as zeros.
			Xunit.Assert.Equal(New Byte(53) {}, System.IO.File.ReadAllBytes(cleared).Skip(68).Take(54).ToArray())
			Ui.Answers.Enqueue(file)
			' No answer is left for the confirmation, so its first button is taken and the file
			' loads. The editor then shows slot 1 with its code in upper case.
			f.LoadFile.PerformClick()
			Xunit.Assert.Equal("User Defined Character  1|7E|" & Drawn, Editor(f))
		End Sub)
	End Sub
End Class
