' Stand-in for the VFD customer display on the far end of the serial line. It reads the bytes
' that VFD Setup sends on its standard input and answers on its standard output.
Option Strict Off
Option Explicit On
Module Display
	''' <summary>
	''' The display's settings, in the layout of rec_data(1) to rec_data(126); zero at start.
	''' </summary>
	Dim settings(125) As Byte
	Dim input As System.IO.Stream
	Dim output As System.IO.Stream
	
	Sub Main()
		Dim last As Integer
		Dim b As Integer
		input = System.Console.OpenStandardInput()
		output = System.Console.OpenStandardOutput()
		last = -1
		Do
			b = ReadNext()
			If last = &H1B And b = &HEE Then
				' ESC 0xEE asks for the settings: 0xAA, then the 126 bytes.
				output.WriteByte(&HAA)
				output.Write(settings, 0, 126)
				output.Flush()
			ElseIf last = &H1B And b = &HEF Then
				TakeDownload()
				b = -1
			End If
			last = b
		Loop
	End Sub
	
	''' <summary>
	''' ESC 0xEF and eight date digits: answers K, then takes 126 settings bytes after 0xAA, or
	''' drops the transfer on 0x55.
	''' </summary>
	Sub TakeDownload()
		Dim d(7) As Integer
		Dim n As Integer
		Dim I As Integer
		Dim K As Integer
		For n = 0 To 7
			d(n) = ReadNext()
		Next n
		' I = (yy*10 + a2 - (a3 + a4)) * (mm*10 + m2), capped at 255; K = |I - (dd*10 + d2)|.
		I = (d(0) * 10 + d(1) - (d(2) + d(3))) * (d(4) * 10 + d(5))
		If I > 255 Then I = 255
		K = System.Math.Abs(I - (d(6) * 10 + d(7)))
		output.WriteByte(K)
		output.Flush()
		If ReadNext() = &HAA Then
			For n = 0 To 125
				settings(n) = ReadNext()
			Next n
		End If
	End Sub
	
	''' <summary>
	''' The next byte from the program; the stand-in ends when the line closes.
	''' </summary>
	Function ReadNext() As Integer
		ReadNext = input.ReadByte()
		If ReadNext < 0 Then End
	End Function
End Module
