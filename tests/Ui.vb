Option Strict Off
Option Explicit On
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
''' <summary>
''' Runs the tests' steps on one WinForms thread and answers the windows that the form opens there:
''' message boxes, whose text is kept in Said, and file dialogs.
''' </summary>
Friend Module Ui
	Public ReadOnly Said As New System.Collections.Generic.List(Of String)
	''' <summary>
	''' Answers in the order the windows open: a button's text for a message box (the first button
	''' when none is left), a file's path for a file dialog ("" or none left cancels it).
	''' </summary>
	Public ReadOnly Answers As New System.Collections.Generic.Queue(Of String)
	Private host As System.Windows.Forms.Control
	
	Private Function UiThread() As System.Windows.Forms.Control
		If host Is Nothing Then
			' The test host runs in its output folder; the ports lie where the tests were started.
			If System.Environment.GetEnvironmentVariable("PWD") <> "" Then System.IO.Directory.SetCurrentDirectory(System.Environment.GetEnvironmentVariable("PWD"))
			Dim ready As New System.Threading.ManualResetEvent(False)
			Dim t As New System.Threading.Thread(Sub()
				host = New System.Windows.Forms.Control()
				Dim handle As System.IntPtr = host.Handle
				Dim timer As New System.Windows.Forms.Timer()
				timer.Interval = 100
				AddHandler timer.Tick, AddressOf Answer
				timer.Start()
				ready.Set()
				System.Windows.Forms.Application.Run()
			End Sub)
			t.IsBackground = True
			t.SetApartmentState(System.Threading.ApartmentState.STA)
			t.Start()
			ready.WaitOne()
		End If
		Return host
	End Function
	
	''' <summary>
	''' Opens Form1 as Sub Main does, runs the steps on it and closes it.
	''' </summary>
	Public Sub WithForm(ByVal steps As System.Action(Of Form1))
		Dim failure As System.Exception = Nothing
		UiThread().Invoke(New System.Windows.Forms.MethodInvoker(Sub()
			Said.Clear()
			Answers.Clear()
			Dim f As New Form1
			Try
				f.Show()
				steps(f)
			Catch ex As System.Exception
				failure = ex
			Finally
				f.Close()
			End Try
		End Sub))
		If failure IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
	End Sub
	
	Private Sub Answer(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim forms(System.Windows.Forms.Application.OpenForms.Count - 1) As System.Windows.Forms.Form
		CType(System.Windows.Forms.Application.OpenForms, System.Collections.ICollection).CopyTo(forms, 0)
		For Each f As System.Windows.Forms.Form In forms
			Dim text As System.Reflection.FieldInfo = f.GetType().GetField("msgbox_text", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance)
			If text Is Nothing And f.GetType().Name <> "DialogForm" Then Continue For
			Dim reply As String = If(Answers.Count > 0, Answers.Dequeue(), "")
			Dim pick As System.Windows.Forms.Button = Nothing
			For Each c As System.Windows.Forms.Control In f.Controls
				If text IsNot Nothing Then
					If TypeOf c Is System.Windows.Forms.Button And (pick Is Nothing Or c.Text = reply) Then pick = c
				ElseIf TypeOf c Is System.Windows.Forms.ComboBox AndAlso CType(c, System.Windows.Forms.ComboBox).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown Then
					c.Text = reply
				ElseIf TypeOf c Is System.Windows.Forms.Button And c.Text <> "Help" And (c.Text = "Cancel") = (reply = "") Then
					pick = c
				End If
			Next c
			If text IsNot Nothing Then Said.Add(text.GetValue(f))
			pick.PerformClick()
		Next f
	End Sub
	
	''' <summary>
	''' Raises a control's Click as a mouse click on it would.
	''' </summary>
	Public Sub Click(ByVal c As System.Windows.Forms.Control)
		GetType(System.Windows.Forms.Control).GetMethod("OnClick", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(c, New Object() {System.EventArgs.Empty})
	End Sub
	
	''' <summary>
	''' The form's settings: the five lists, the two scroll boxes, then each line's boxes in the view shown.
	''' </summary>
	Public Function Settings(ByVal f As Form1) As String
		Dim s As String = String.Join(",", f.BaudRate.SelectedIndex, f.CharacterSet.SelectedIndex, f.CommandMode.SelectedIndex, f.Passthru.SelectedIndex, f.standby.SelectedIndex, f.Scrollupline.Checked, f.Scrolllowline.Checked)
		Return s & "|" & Line(If(f.Op_L1A.Checked, f.L1A, f.L1H), 20) & "|" & Line(If(f.Op_L2A.Checked, f.L2A, f.L2H), 40)
	End Function
	
	Public Function Line(ByVal boxes As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray, ByVal count As Short) As String
		Dim s(count - 1) As String
		For n As Short = 1 To count
			s(n - 1) = boxes(n).Text
		Next n
		Return String.Join(",", s)
	End Function
End Module
