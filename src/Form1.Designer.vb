Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.STAThread()> Public Shared Sub Main()
		Application.Run(My.Forms.Form1)
	End Sub
	Dim conet(1) As Byte
	Dim rec_data(1024) As Byte
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents GetSetting As System.Windows.Forms.Button
	Public WithEvents Baud As System.Windows.Forms.ComboBox
	Public WithEvents Comm As System.Windows.Forms.ComboBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Save As System.Windows.Forms.Button
	Public WithEvents LoadFile As System.Windows.Forms.Button
	Public WithEvents Download As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents CharacterSet As System.Windows.Forms.ComboBox
	Public WithEvents CommandMode As System.Windows.Forms.ComboBox
	Public WithEvents BaudRate As System.Windows.Forms.ComboBox
	Public WithEvents Passthru As System.Windows.Forms.ComboBox
	Public WithEvents standby As System.Windows.Forms.ComboBox
	Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents Scrollupline As System.Windows.Forms.CheckBox
	Public WithEvents CLR_MSG1 As System.Windows.Forms.Button
	Public WithEvents _L1H_20 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_19 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_18 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_17 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_16 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_15 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_14 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_13 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_12 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_11 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_10 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_9 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_8 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_7 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_6 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_5 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_4 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_3 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_2 As System.Windows.Forms.TextBox
	Public WithEvents _L1H_1 As System.Windows.Forms.TextBox
	Public WithEvents Op_L1H As System.Windows.Forms.RadioButton
	Public WithEvents Op_L1A As System.Windows.Forms.RadioButton
	Public WithEvents _L1A_20 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_19 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_18 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_17 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_16 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_15 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_14 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_13 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_12 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_11 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_10 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_9 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_8 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_7 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_6 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_5 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_4 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_3 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_2 As System.Windows.Forms.TextBox
	Public WithEvents _L1A_1 As System.Windows.Forms.TextBox
	Public WithEvents _Label_L1H1_4 As System.Windows.Forms.Label
	Public WithEvents _Label_L1H1_3 As System.Windows.Forms.Label
	Public WithEvents _Label_L1H1_2 As System.Windows.Forms.Label
	Public WithEvents _Label_L1H1_1 As System.Windows.Forms.Label
	Public WithEvents _Label_L1A1_4 As System.Windows.Forms.Label
	Public WithEvents _Label_L1A1_3 As System.Windows.Forms.Label
	Public WithEvents _Label_L1A1_2 As System.Windows.Forms.Label
	Public WithEvents _Label_L1A1_1 As System.Windows.Forms.Label
	Public WithEvents _Label_L1A1_0 As System.Windows.Forms.Label
	Public WithEvents _Label_L1H1_0 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Scrolllowline As System.Windows.Forms.CheckBox
	Public WithEvents CLR_MSG2 As System.Windows.Forms.Button
	Public WithEvents _L2H_40 As System.Windows.Forms.TextBox
	Public WithEvents _L2H_39 As System.Windows.Forms.TextBox
	Public WithEvents _L2H_38 As System.Windows.Forms.TextBox
	Public WithEvents _L2H_37 As System.Windows.Forms.TextBox
	Public WithEvents _L2H_36 As System.Windows.Forms.TextBox
	Public WithEvents _L2H_35 As System.Windows.Forms.TextBox
#End Region 
End Class
