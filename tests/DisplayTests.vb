Option Strict Off
Option Explicit On
''' <summary>
''' Get Setting, Download and the port list, through the display stand-in on Com3 (stubs/beside-display.sh)
''' and far ends of the tests' own on Com4.
''' </summary>
Public Class DisplayTests
	''' <summary>
	''' Runs steps with port Com4 in the working directory, whose far end is the socat address farEnd.
	''' </summary>
	Private Shared Sub WithCom4(ByVal farEnd As String, ByVal steps As System.Action)
		Dim socat As System.Diagnostics.Process = System.Diagnostics.Process.Start("socat", "pty,link=Com4,raw,echo=0,ignoreeof """ & farEnd & """")
		Try
			For n As Integer = 1 To 100
				If System.IO.File.Exists("Com4") Then Exit For
				System.Threading.Thread.Sleep(100)
			Next n
			steps()
		Finally
			' socat removes its link when it is ended, not when it is killed.
			System.Diagnostics.Process.Start("kill", socat.Id.ToString()).WaitForExit()
			socat.WaitForExit()
		End Try
	End Sub
	
	Private Shared Function Ports(ByVal f As Form1) As String
		Return String.Join(",", f.Comm.Items.Cast(Of String)()) & "|" & f.Comm.SelectedIndex
	End Function
	
	<Xunit.Fact()> Public Sub ThePortListIsScannedAtStartAndOnEachClick()
		Ui.WithForm(Sub(f)
			Xunit.Assert.Equal(",Com3|0", Ports(f))
			WithCom4("EXEC:cat", Sub()
				f.Comm.SelectedIndex = 1
				Ui.Click(f.Comm)
				Xunit.Assert.Equal(",Com3,Com4|0", Ports(f))
			End Sub)
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub WithNoPortChosenNothingIsOpened()
		Ui.WithForm(Sub(f)
			f.SSTab1.SelectedIndex = 2
			f.UDC_TEXT.Text = "41"
			f.UDC_NEXT.PerformClick()
			f.SSTab1.SelectedIndex = 0
			f.Download.PerformClick()
			f.GetSetting.PerformClick()
			' A rescan that finds no port leaves the blank entry chosen.
			Dim here As String = System.IO.Directory.GetCurrentDirectory()
			System.IO.Directory.SetCurrentDirectory(System.IO.Path.GetTempPath())
			Try
				Ui.Click(f.Comm)
			Finally
				System.IO.Directory.SetCurrentDirectory(here)
			End Try
			f.GetSetting.PerformClick()
			Xunit.Assert.Equal({"Please select COM Port!!", "Please select COM Port!!", "Please select COM Port!!"}, Ui.Said)
			Xunit.Assert.False(f.SerialPort1.IsOpen)
			' The editor's stored character is kept.
			f.SSTab1.SelectedIndex = 2
			f.UDC_UP.PerformClick()
			Xunit.Assert.Equal("41", f.UDC_TEXT.Text)
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub GetSettingBringsBackWhatDownloadSent()
		Ui.WithForm(Sub(f)
			f.BaudRate.SelectedIndex = 1
			f.CharacterSet.SelectedIndex = 4
			f.CommandMode.SelectedIndex = 8
			f.Passthru.SelectedIndex = 2
			f.standby.SelectedIndex = 10
			f.Scrolllowline.Checked = False
			f.L1H(1).Text = "61"
			f.L2H(33).Text = "7E"
			f.Comm.SelectedIndex = 1
			f.Download.PerformClick()
			Dim sent As String = Ui.Settings(f)
			f.SetAllDefault.PerformClick()
			f.GetSetting.PerformClick()
			Xunit.Assert.Equal({"Download O.K ! Please restart !", "Upload O.K!"}, Ui.Said)
			Xunit.Assert.Equal(sent.Replace(",,,,,,,", ",00,00,00,00,00,00,00"), Ui.Settings(f))
			Xunit.Assert.False(f.SerialPort1.IsOpen)
		End Sub)
	End Sub
	
	<Xunit.Fact()> Public Sub AFarEndThatIsSilentOrEchoesIsRefused()
		Ui.WithForm(Sub(f)
			For Each farEnd As String In {"SYSTEM:cat >/dev/null", "EXEC:cat"}
				WithCom4(farEnd, Sub()
					Ui.Click(f.Comm)
					f.Comm.SelectedIndex = 2
					f.GetSetting.PerformClick()
					f.Download.PerformClick()
				End Sub)
			Next farEnd
			Xunit.Assert.Equal({"Com4 can't be open !!", "Download Fail ! Please retry again !", "Receive Check bit Error !!", "IRC check error ! Please retry again !"}, Ui.Said)
		End Sub)
	End Sub
End Class
