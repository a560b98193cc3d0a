Partial Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents _Label_L2A1_3 As System.Windows.Forms.Label
	Public WithEvents _Label_L2A1_2 As System.Windows.Forms.Label
	Public WithEvents _Label_L2A1_1 As System.Windows.Forms.Label
	Public WithEvents _Label_L2H1_0 As System.Windows.Forms.Label
	Public WithEvents _Label_L2A1_0 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents UDC_label As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents _map1_1 As System.Windows.Forms.Button
	Public WithEvents _map2_1 As System.Windows.Forms.Button
	Public WithEvents _map3_1 As System.Windows.Forms.Button
	Public WithEvents _map4_1 As System.Windows.Forms.Button
	Public WithEvents _map5_1 As System.Windows.Forms.Button
	Public WithEvents _map1_2 As System.Windows.Forms.Button
	Public WithEvents _map2_2 As System.Windows.Forms.Button
	Public WithEvents _map3_2 As System.Windows.Forms.Button
	Public WithEvents _map4_2 As System.Windows.Forms.Button
	Public WithEvents _map5_2 As System.Windows.Forms.Button
	Public WithEvents _map1_3 As System.Windows.Forms.Button
	Public WithEvents _map2_3 As System.Windows.Forms.Button
	Public WithEvents _map3_3 As System.Windows.Forms.Button
	Public WithEvents _map4_3 As System.Windows.Forms.Button
	Public WithEvents _map5_3 As System.Windows.Forms.Button
	Public WithEvents _map1_4 As System.Windows.Forms.Button
	Public WithEvents _map2_4 As System.Windows.Forms.Button
	Public WithEvents _map3_4 As System.Windows.Forms.Button
	Public WithEvents _map4_4 As System.Windows.Forms.Button
	Public WithEvents _map5_4 As System.Windows.Forms.Button
	Public WithEvents _map1_5 As System.Windows.Forms.Button
	Public WithEvents _map2_5 As System.Windows.Forms.Button
	Public WithEvents _map3_5 As System.Windows.Forms.Button
	Public WithEvents _map4_5 As System.Windows.Forms.Button
	Public WithEvents _map5_5 As System.Windows.Forms.Button
	Public WithEvents _map1_6 As System.Windows.Forms.Button
	Public WithEvents _map2_6 As System.Windows.Forms.Button
	Public WithEvents _map3_6 As System.Windows.Forms.Button
	Public WithEvents _map4_6 As System.Windows.Forms.Button
	Public WithEvents _map5_6 As System.Windows.Forms.Button
	Public WithEvents UDC_UP As System.Windows.Forms.Button
	Public WithEvents UDC_NEXT As System.Windows.Forms.Button
	Public WithEvents UDC_TEXT As System.Windows.Forms.TextBox
	Public WithEvents _map5_0 As System.Windows.Forms.Button
	Public WithEvents _map4_0 As System.Windows.Forms.Button
	Public WithEvents _map3_0 As System.Windows.Forms.Button
	Public WithEvents _map2_0 As System.Windows.Forms.Button
	Public WithEvents _map1_0 As System.Windows.Forms.Button
	Public WithEvents MAP_Clear As System.Windows.Forms.Button
	Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl
	Public WithEvents SetAllDefault As System.Windows.Forms.Button
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents L1A As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents L1H As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents L2A As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents L2H As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents Label_L1A1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label_L1H1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label_L2A1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label_L2H1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents map1 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents map2 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents map3 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents map4 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	Public WithEvents map5 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim N As Short
		Dim C As Short
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
		Me.OpenFileOpen = New System.Windows.Forms.OpenFileDialog
		Me.OpenFileSave = New System.Windows.Forms.SaveFileDialog
		Me.SSTab1 = New System.Windows.Forms.TabControl
		Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage
		Me.SetAllDefault = New System.Windows.Forms.Button
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Comm = New System.Windows.Forms.ComboBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Baud = New System.Windows.Forms.ComboBox
		Me.GetSetting = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.CharacterSet = New System.Windows.Forms.ComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.CommandMode = New System.Windows.Forms.ComboBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.BaudRate = New System.Windows.Forms.ComboBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Passthru = New System.Windows.Forms.ComboBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.standby = New System.Windows.Forms.ComboBox
		Me.Save = New System.Windows.Forms.Button
		Me.LoadFile = New System.Windows.Forms.Button
		Me.Download = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Op_L1A = New System.Windows.Forms.RadioButton
		Me.Op_L1H = New System.Windows.Forms.RadioButton
		Me.Scrollupline = New System.Windows.Forms.CheckBox
		Me.CLR_MSG1 = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.Op_L2A = New System.Windows.Forms.RadioButton
		Me.Op_L2H = New System.Windows.Forms.RadioButton
		Me.Scrolllowline = New System.Windows.Forms.CheckBox
		Me.CLR_MSG2 = New System.Windows.Forms.Button
		Me.UDC_label = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.UDC_TEXT = New System.Windows.Forms.TextBox
		Me.UDC_UP = New System.Windows.Forms.Button
		Me.UDC_NEXT = New System.Windows.Forms.Button
		Me.MAP_Clear = New System.Windows.Forms.Button
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me._L1A_1 = New System.Windows.Forms.TextBox
		Me._L1A_2 = New System.Windows.Forms.TextBox
		Me._L1A_3 = New System.Windows.Forms.TextBox
		Me._L1A_4 = New System.Windows.Forms.TextBox
		Me._L1A_5 = New System.Windows.Forms.TextBox
		Me._L1A_6 = New System.Windows.Forms.TextBox
		Me._L1A_7 = New System.Windows.Forms.TextBox
		Me._L1A_8 = New System.Windows.Forms.TextBox
		Me._L1A_9 = New System.Windows.Forms.TextBox
		Me._L1A_10 = New System.Windows.Forms.TextBox
		Me._L1A_11 = New System.Windows.Forms.TextBox
		Me._L1A_12 = New System.Windows.Forms.TextBox
		Me._L1A_13 = New System.Windows.Forms.TextBox
		Me._L1A_14 = New System.Windows.Forms.TextBox
		Me._L1A_15 = New System.Windows.Forms.TextBox
		Me._L1A_16 = New System.Windows.Forms.TextBox
		Me._L1A_17 = New System.Windows.Forms.TextBox
		Me._L1A_18 = New System.Windows.Forms.TextBox
		Me._L1A_19 = New System.Windows.Forms.TextBox
		Me._L1A_20 = New System.Windows.Forms.TextBox
		Me._L1H_1 = New System.Windows.Forms.TextBox
		Me._L1H_2 = New System.Windows.Forms.TextBox
		Me._L1H_3 = New System.Windows.Forms.TextBox
		Me._L1H_4 = New System.Windows.Forms.TextBox
		Me._L1H_5 = New System.Windows.Forms.TextBox
		Me._L1H_6 = New System.Windows.Forms.TextBox
		Me._L1H_7 = New System.Windows.Forms.TextBox
		Me._L1H_8 = New System.Windows.Forms.TextBox
		Me._L1H_9 = New System.Windows.Forms.TextBox
		Me._L1H_10 = New System.Windows.Forms.TextBox
		Me._L1H_11 = New System.Windows.Forms.TextBox
		Me._L1H_12 = New System.Windows.Forms.TextBox
		Me._L1H_13 = New System.Windows.Forms.TextBox
		Me._L1H_14 = New System.Windows.Forms.TextBox
		Me._L1H_15 = New System.Windows.Forms.TextBox
		Me._L1H_16 = New System.Windows.Forms.TextBox
		Me._L1H_17 = New System.Windows.Forms.TextBox
		Me._L1H_18 = New System.Windows.Forms.TextBox
		Me._L1H_19 = New System.Windows.Forms.TextBox
		Me._L1H_20 = New System.Windows.Forms.TextBox
		Me._L2A_1 = New System.Windows.Forms.TextBox
		Me._L2A_2 = New System.Windows.Forms.TextBox
		Me._L2A_3 = New System.Windows.Forms.TextBox
		Me._L2A_4 = New System.Windows.Forms.TextBox
		Me._L2A_5 = New System.Windows.Forms.TextBox
		Me._L2A_6 = New System.Windows.Forms.TextBox
		Me._L2A_7 = New System.Windows.Forms.TextBox
		Me._L2A_8 = New System.Windows.Forms.TextBox
		Me._L2A_9 = New System.Windows.Forms.TextBox
		Me._L2A_10 = New System.Windows.Forms.TextBox
		Me._L2A_11 = New System.Windows.Forms.TextBox
		Me._L2A_12 = New System.Windows.Forms.TextBox
		Me._L2A_13 = New System.Windows.Forms.TextBox
		Me._L2A_14 = New System.Windows.Forms.TextBox
		Me._L2A_15 = New System.Windows.Forms.TextBox
		Me._L2A_16 = New System.Windows.Forms.TextBox
		Me._L2A_17 = New System.Windows.Forms.TextBox
		Me._L2A_18 = New System.Windows.Forms.TextBox
		Me._L2A_19 = New System.Windows.Forms.TextBox
		Me._L2A_20 = New System.Windows.Forms.TextBox
		Me._L2A_21 = New System.Windows.Forms.TextBox
		Me._L2A_22 = New System.Windows.Forms.TextBox
		Me._L2A_23 = New System.Windows.Forms.TextBox
		Me._L2A_24 = New System.Windows.Forms.TextBox
		Me._L2A_25 = New System.Windows.Forms.TextBox
		Me._L2A_26 = New System.Windows.Forms.TextBox
		Me._L2A_27 = New System.Windows.Forms.TextBox
		Me._L2A_28 = New System.Windows.Forms.TextBox
		Me._L2A_29 = New System.Windows.Forms.TextBox
		Me._L2A_30 = New System.Windows.Forms.TextBox
		Me._L2A_31 = New System.Windows.Forms.TextBox
		Me._L2A_32 = New System.Windows.Forms.TextBox
		Me._L2A_33 = New System.Windows.Forms.TextBox
		Me._L2A_34 = New System.Windows.Forms.TextBox
		Me._L2A_35 = New System.Windows.Forms.TextBox
		Me._L2A_36 = New System.Windows.Forms.TextBox
		Me._L2A_37 = New System.Windows.Forms.TextBox
		Me._L2A_38 = New System.Windows.Forms.TextBox
		Me._L2A_39 = New System.Windows.Forms.TextBox
		Me._L2A_40 = New System.Windows.Forms.TextBox
		Me._L2H_1 = New System.Windows.Forms.TextBox
		Me._L2H_2 = New System.Windows.Forms.TextBox
		Me._L2H_3 = New System.Windows.Forms.TextBox
		Me._L2H_4 = New System.Windows.Forms.TextBox
		Me._L2H_5 = New System.Windows.Forms.TextBox
		Me._L2H_6 = New System.Windows.Forms.TextBox
		Me._L2H_7 = New System.Windows.Forms.TextBox
		Me._L2H_8 = New System.Windows.Forms.TextBox
		Me._L2H_9 = New System.Windows.Forms.TextBox
		Me._L2H_10 = New System.Windows.Forms.TextBox
		Me._L2H_11 = New System.Windows.Forms.TextBox
		Me._L2H_12 = New System.Windows.Forms.TextBox
		Me._L2H_13 = New System.Windows.Forms.TextBox
		Me._L2H_14 = New System.Windows.Forms.TextBox
		Me._L2H_15 = New System.Windows.Forms.TextBox
		Me._L2H_16 = New System.Windows.Forms.TextBox
		Me._L2H_17 = New System.Windows.Forms.TextBox
		Me._L2H_18 = New System.Windows.Forms.TextBox
		Me._L2H_19 = New System.Windows.Forms.TextBox
		Me._L2H_20 = New System.Windows.Forms.TextBox
		Me._L2H_21 = New System.Windows.Forms.TextBox
		Me._L2H_22 = New System.Windows.Forms.TextBox
		Me._L2H_23 = New System.Windows.Forms.TextBox
		Me._L2H_24 = New System.Windows.Forms.TextBox
		Me._L2H_25 = New System.Windows.Forms.TextBox
		Me._L2H_26 = New System.Windows.Forms.TextBox
		Me._L2H_27 = New System.Windows.Forms.TextBox
		Me._L2H_28 = New System.Windows.Forms.TextBox
		Me._L2H_29 = New System.Windows.Forms.TextBox
		Me._L2H_30 = New System.Windows.Forms.TextBox
		Me._L2H_31 = New System.Windows.Forms.TextBox
		Me._L2H_32 = New System.Windows.Forms.TextBox
		Me._L2H_33 = New System.Windows.Forms.TextBox
		Me._L2H_34 = New System.Windows.Forms.TextBox
		Me._L2H_35 = New System.Windows.Forms.TextBox
		Me._L2H_36 = New System.Windows.Forms.TextBox
		Me._L2H_37 = New System.Windows.Forms.TextBox
		Me._L2H_38 = New System.Windows.Forms.TextBox
		Me._L2H_39 = New System.Windows.Forms.TextBox
		Me._L2H_40 = New System.Windows.Forms.TextBox
		Me._Label_L1A1_0 = New System.Windows.Forms.Label
		Me._Label_L1A1_1 = New System.Windows.Forms.Label
		Me._Label_L1A1_2 = New System.Windows.Forms.Label
		Me._Label_L1A1_3 = New System.Windows.Forms.Label
		Me._Label_L1A1_4 = New System.Windows.Forms.Label
		Me._Label_L1H1_0 = New System.Windows.Forms.Label
		Me._Label_L1H1_1 = New System.Windows.Forms.Label
		Me._Label_L1H1_2 = New System.Windows.Forms.Label
		Me._Label_L1H1_3 = New System.Windows.Forms.Label
		Me._Label_L1H1_4 = New System.Windows.Forms.Label
		Me._Label_L2A1_0 = New System.Windows.Forms.Label
		Me._Label_L2A1_1 = New System.Windows.Forms.Label
		Me._Label_L2A1_2 = New System.Windows.Forms.Label
		Me._Label_L2A1_3 = New System.Windows.Forms.Label
		Me._Label_L2A1_4 = New System.Windows.Forms.Label
		Me._Label_L2A1_5 = New System.Windows.Forms.Label
		Me._Label_L2A1_6 = New System.Windows.Forms.Label
		Me._Label_L2A1_7 = New System.Windows.Forms.Label
		Me._Label_L2A1_8 = New System.Windows.Forms.Label
		Me._Label_L2A1_9 = New System.Windows.Forms.Label
		Me._Label_L2H1_0 = New System.Windows.Forms.Label
		Me._Label_L2H1_1 = New System.Windows.Forms.Label
		Me._Label_L2H1_2 = New System.Windows.Forms.Label
		Me._Label_L2H1_3 = New System.Windows.Forms.Label
		Me._Label_L2H1_4 = New System.Windows.Forms.Label
		Me._Label_L2H1_5 = New System.Windows.Forms.Label
		Me._Label_L2H1_6 = New System.Windows.Forms.Label
		Me._Label_L2H1_7 = New System.Windows.Forms.Label
		Me._Label_L2H1_8 = New System.Windows.Forms.Label
		Me._Label_L2H1_9 = New System.Windows.Forms.Label
		Me._map1_0 = New System.Windows.Forms.Button
		Me._map1_1 = New System.Windows.Forms.Button
		Me._map1_2 = New System.Windows.Forms.Button
		Me._map1_3 = New System.Windows.Forms.Button
		Me._map1_4 = New System.Windows.Forms.Button
		Me._map1_5 = New System.Windows.Forms.Button
		Me._map1_6 = New System.Windows.Forms.Button
		Me._map2_0 = New System.Windows.Forms.Button
		Me._map2_1 = New System.Windows.Forms.Button
		Me._map2_2 = New System.Windows.Forms.Button
		Me._map2_3 = New System.Windows.Forms.Button
		Me._map2_4 = New System.Windows.Forms.Button
		Me._map2_5 = New System.Windows.Forms.Button
		Me._map2_6 = New System.Windows.Forms.Button
		Me._map3_0 = New System.Windows.Forms.Button
		Me._map3_1 = New System.Windows.Forms.Button
		Me._map3_2 = New System.Windows.Forms.Button
		Me._map3_3 = New System.Windows.Forms.Button
		Me._map3_4 = New System.Windows.Forms.Button
		Me._map3_5 = New System.Windows.Forms.Button
		Me._map3_6 = New System.Windows.Forms.Button
		Me._map4_0 = New System.Windows.Forms.Button
		Me._map4_1 = New System.Windows.Forms.Button
		Me._map4_2 = New System.Windows.Forms.Button
		Me._map4_3 = New System.Windows.Forms.Button
		Me._map4_4 = New System.Windows.Forms.Button
		Me._map4_5 = New System.Windows.Forms.Button
		Me._map4_6 = New System.Windows.Forms.Button
		Me._map5_0 = New System.Windows.Forms.Button
		Me._map5_1 = New System.Windows.Forms.Button
		Me._map5_2 = New System.Windows.Forms.Button
		Me._map5_3 = New System.Windows.Forms.Button
		Me._map5_4 = New System.Windows.Forms.Button
		Me._map5_5 = New System.Windows.Forms.Button
		Me._map5_6 = New System.Windows.Forms.Button
		Me.L1A = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.L1H = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.L2A = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.L2H = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
		Me.Label_L1A1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label_L1H1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label_L2A1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Label_L2H1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.map1 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.map2 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.map3 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.map4 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.map5 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
		Me.SSTab1.Location = New System.Drawing.Point(8, 8)
		Me.SSTab1.Size = New System.Drawing.Size(864, 352)
		Me.Controls.Add(Me.SSTab1)
		Me._SSTab1_TabPage0.Text = "Settings"
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
		Me._SSTab1_TabPage1.Text = "Message"
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
		Me._SSTab1_TabPage2.Text = "User Defined Character"
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
		Me.SetAllDefault.Location = New System.Drawing.Point(8, 368)
		Me.SetAllDefault.Size = New System.Drawing.Size(120, 28)
		Me.SetAllDefault.Text = "Set All Default"
		Me.Controls.Add(Me.SetAllDefault)
		Me.Label13.Location = New System.Drawing.Point(140, 366)
		Me.Label13.Size = New System.Drawing.Size(360, 16)
		Me.Label13.Text = "Get Setting reads the settings of the display."
		Me.Controls.Add(Me.Label13)
		Me.Label14.Location = New System.Drawing.Point(140, 384)
		Me.Label14.Size = New System.Drawing.Size(360, 16)
		Me.Label14.Text = "Download writes these settings into the display."
		Me.Controls.Add(Me.Label14)
		Me.Label15.Location = New System.Drawing.Point(510, 366)
		Me.Label15.Size = New System.Drawing.Size(360, 16)
		Me.Label15.Text = "Save and Load keep the settings in a .vfd file."
		Me.Controls.Add(Me.Label15)
		Me.Label16.Location = New System.Drawing.Point(510, 384)
		Me.Label16.Size = New System.Drawing.Size(360, 16)
		Me.Label16.Text = "Set All Default puts back the default settings."
		Me.Controls.Add(Me.Label16)
		Me.Frame3.Location = New System.Drawing.Point(12, 12)
		Me.Frame3.Size = New System.Drawing.Size(260, 136)
		Me.Frame3.Text = "Port"
		Me._SSTab1_TabPage0.Controls.Add(Me.Frame3)
		Me.Label6.Location = New System.Drawing.Point(12, 26)
		Me.Label6.Size = New System.Drawing.Size(76, 20)
		Me.Label6.Text = "COM Port"
		Me.Frame3.Controls.Add(Me.Label6)
		Me.Comm.Location = New System.Drawing.Point(90, 24)
		Me.Comm.Size = New System.Drawing.Size(150, 21)
		Me.Comm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Frame3.Controls.Add(Me.Comm)
		Me.Label7.Location = New System.Drawing.Point(12, 58)
		Me.Label7.Size = New System.Drawing.Size(76, 20)
		Me.Label7.Text = "Baud Rate"
		Me.Frame3.Controls.Add(Me.Label7)
		Me.Baud.Location = New System.Drawing.Point(90, 56)
		Me.Baud.Size = New System.Drawing.Size(150, 21)
		Me.Baud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Frame3.Controls.Add(Me.Baud)
		Me.GetSetting.Location = New System.Drawing.Point(90, 90)
		Me.GetSetting.Size = New System.Drawing.Size(150, 28)
		Me.GetSetting.Text = "Get Setting"
		Me.Frame3.Controls.Add(Me.GetSetting)
		Me.Label1.Location = New System.Drawing.Point(300, 22)
		Me.Label1.Size = New System.Drawing.Size(136, 20)
		Me.Label1.Text = "Character Set"
		Me._SSTab1_TabPage0.Controls.Add(Me.Label1)
		Me.CharacterSet.Location = New System.Drawing.Point(440, 20)
		Me.CharacterSet.Size = New System.Drawing.Size(220, 21)
		Me.CharacterSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._SSTab1_TabPage0.Controls.Add(Me.CharacterSet)
		Me.Label2.Location = New System.Drawing.Point(300, 54)
		Me.Label2.Size = New System.Drawing.Size(136, 20)
		Me.Label2.Text = "Command Mode"
		Me._SSTab1_TabPage0.Controls.Add(Me.Label2)
		Me.CommandMode.Location = New System.Drawing.Point(440, 52)
		Me.CommandMode.Size = New System.Drawing.Size(220, 21)
		Me.CommandMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._SSTab1_TabPage0.Controls.Add(Me.CommandMode)
		Me.Label3.Location = New System.Drawing.Point(300, 86)
		Me.Label3.Size = New System.Drawing.Size(136, 20)
		Me.Label3.Text = "Display Baud Rate"
		Me._SSTab1_TabPage0.Controls.Add(Me.Label3)
		Me.BaudRate.Location = New System.Drawing.Point(440, 84)
		Me.BaudRate.Size = New System.Drawing.Size(220, 21)
		Me.BaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._SSTab1_TabPage0.Controls.Add(Me.BaudRate)
		Me.Label4.Location = New System.Drawing.Point(300, 118)
		Me.Label4.Size = New System.Drawing.Size(136, 20)
		Me.Label4.Text = "Pass-through"
		Me._SSTab1_TabPage0.Controls.Add(Me.Label4)
		Me.Passthru.Location = New System.Drawing.Point(440, 116)
		Me.Passthru.Size = New System.Drawing.Size(220, 21)
		Me.Passthru.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._SSTab1_TabPage0.Controls.Add(Me.Passthru)
		Me.Label11.Location = New System.Drawing.Point(300, 150)
		Me.Label11.Size = New System.Drawing.Size(136, 20)
		Me.Label11.Text = "Stand-by"
		Me._SSTab1_TabPage0.Controls.Add(Me.Label11)
		Me.standby.Location = New System.Drawing.Point(440, 148)
		Me.standby.Size = New System.Drawing.Size(220, 21)
		Me.standby.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._SSTab1_TabPage0.Controls.Add(Me.standby)
		Me.Save.Location = New System.Drawing.Point(12, 168)
		Me.Save.Size = New System.Drawing.Size(120, 28)
		Me.Save.Text = "Save to File"
		Me._SSTab1_TabPage0.Controls.Add(Me.Save)
		Me.LoadFile.Location = New System.Drawing.Point(12, 204)
		Me.LoadFile.Size = New System.Drawing.Size(120, 28)
		Me.LoadFile.Text = "Load from File"
		Me._SSTab1_TabPage0.Controls.Add(Me.LoadFile)
		Me.Download.Location = New System.Drawing.Point(12, 240)
		Me.Download.Size = New System.Drawing.Size(120, 28)
		Me.Download.Text = "Download"
		Me._SSTab1_TabPage0.Controls.Add(Me.Download)
		Me.Frame1.Location = New System.Drawing.Point(8, 8)
		Me.Frame1.Size = New System.Drawing.Size(836, 150)
		Me.Frame1.Text = "Upper Line (20 characters)"
		Me._SSTab1_TabPage1.Controls.Add(Me.Frame1)
		Me.Op_L1A.Location = New System.Drawing.Point(12, 20)
		Me.Op_L1A.Size = New System.Drawing.Size(70, 20)
		Me.Op_L1A.Text = "ASCII"
		Me.Frame1.Controls.Add(Me.Op_L1A)
		Me.Op_L1H.Location = New System.Drawing.Point(90, 20)
		Me.Op_L1H.Size = New System.Drawing.Size(70, 20)
		Me.Op_L1H.Text = "Hex"
		Me.Frame1.Controls.Add(Me.Op_L1H)
		Me.Scrollupline.Location = New System.Drawing.Point(12, 100)
		Me.Scrollupline.Size = New System.Drawing.Size(150, 20)
		Me.Scrollupline.Text = "Welcome Scroll"
		Me.Frame1.Controls.Add(Me.Scrollupline)
		Me.CLR_MSG1.Location = New System.Drawing.Point(180, 96)
		Me.CLR_MSG1.Size = New System.Drawing.Size(80, 26)
		Me.CLR_MSG1.Text = "Clear"
		Me.Frame1.Controls.Add(Me.CLR_MSG1)
		Me.Frame2.Location = New System.Drawing.Point(8, 166)
		Me.Frame2.Size = New System.Drawing.Size(836, 150)
		Me.Frame2.Text = "Lower Line (40 characters)"
		Me._SSTab1_TabPage1.Controls.Add(Me.Frame2)
		Me.Op_L2A.Location = New System.Drawing.Point(12, 20)
		Me.Op_L2A.Size = New System.Drawing.Size(70, 20)
		Me.Op_L2A.Text = "ASCII"
		Me.Frame2.Controls.Add(Me.Op_L2A)
		Me.Op_L2H.Location = New System.Drawing.Point(90, 20)
		Me.Op_L2H.Size = New System.Drawing.Size(70, 20)
		Me.Op_L2H.Text = "Hex"
		Me.Frame2.Controls.Add(Me.Op_L2H)
		Me.Scrolllowline.Location = New System.Drawing.Point(12, 100)
		Me.Scrolllowline.Size = New System.Drawing.Size(150, 20)
		Me.Scrolllowline.Text = "Welcome Scroll"
		Me.Frame2.Controls.Add(Me.Scrolllowline)
		Me.CLR_MSG2.Location = New System.Drawing.Point(180, 96)
		Me.CLR_MSG2.Size = New System.Drawing.Size(80, 26)
		Me.CLR_MSG2.Text = "Clear"
		Me.Frame2.Controls.Add(Me.CLR_MSG2)
		Me.UDC_label.Location = New System.Drawing.Point(200, 24)
		Me.UDC_label.Size = New System.Drawing.Size(240, 20)
		Me.UDC_label.Text = "User Defined Character  1"
		Me._SSTab1_TabPage2.Controls.Add(Me.UDC_label)
		Me.Label5.Location = New System.Drawing.Point(200, 58)
		Me.Label5.Size = New System.Drawing.Size(86, 20)
		Me.Label5.Text = "Code (hex)"
		Me._SSTab1_TabPage2.Controls.Add(Me.Label5)
		Me.UDC_TEXT.Location = New System.Drawing.Point(290, 56)
		Me.UDC_TEXT.Size = New System.Drawing.Size(40, 20)
		Me._SSTab1_TabPage2.Controls.Add(Me.UDC_TEXT)
		Me.UDC_UP.Location = New System.Drawing.Point(200, 92)
		Me.UDC_UP.Size = New System.Drawing.Size(70, 26)
		Me.UDC_UP.Text = "Up"
		Me._SSTab1_TabPage2.Controls.Add(Me.UDC_UP)
		Me.UDC_NEXT.Location = New System.Drawing.Point(280, 92)
		Me.UDC_NEXT.Size = New System.Drawing.Size(70, 26)
		Me.UDC_NEXT.Text = "Next"
		Me._SSTab1_TabPage2.Controls.Add(Me.UDC_NEXT)
		Me.MAP_Clear.Location = New System.Drawing.Point(24, 230)
		Me.MAP_Clear.Size = New System.Drawing.Size(80, 26)
		Me.MAP_Clear.Text = "Clear"
		Me._SSTab1_TabPage2.Controls.Add(Me.MAP_Clear)
		Me.Label8.Location = New System.Drawing.Point(200, 136)
		Me.Label8.Size = New System.Drawing.Size(420, 20)
		Me.Label8.Text = "Click a dot to turn it on or off."
		Me._SSTab1_TabPage2.Controls.Add(Me.Label8)
		Me.Label9.Location = New System.Drawing.Point(200, 160)
		Me.Label9.Size = New System.Drawing.Size(420, 20)
		Me.Label9.Text = "The code ranges from 20 to 7E."
		Me._SSTab1_TabPage2.Controls.Add(Me.Label9)
		Me.Label10.Location = New System.Drawing.Point(200, 184)
		Me.Label10.Size = New System.Drawing.Size(420, 20)
		Me.Label10.Text = "Next and Up store the character and move to another one."
		Me._SSTab1_TabPage2.Controls.Add(Me.Label10)
		Me.Label12.Location = New System.Drawing.Point(200, 208)
		Me.Label12.Size = New System.Drawing.Size(420, 20)
		Me.Label12.Text = "Nine characters can be defined."
		Me._SSTab1_TabPage2.Controls.Add(Me.Label12)
		Me.L1A.SetIndex(Me._L1A_1, 1)
		Me.L1A.SetIndex(Me._L1A_2, 2)
		Me.L1A.SetIndex(Me._L1A_3, 3)
		Me.L1A.SetIndex(Me._L1A_4, 4)
		Me.L1A.SetIndex(Me._L1A_5, 5)
		Me.L1A.SetIndex(Me._L1A_6, 6)
		Me.L1A.SetIndex(Me._L1A_7, 7)
		Me.L1A.SetIndex(Me._L1A_8, 8)
		Me.L1A.SetIndex(Me._L1A_9, 9)
		Me.L1A.SetIndex(Me._L1A_10, 10)
		Me.L1A.SetIndex(Me._L1A_11, 11)
		Me.L1A.SetIndex(Me._L1A_12, 12)
		Me.L1A.SetIndex(Me._L1A_13, 13)
		Me.L1A.SetIndex(Me._L1A_14, 14)
		Me.L1A.SetIndex(Me._L1A_15, 15)
		Me.L1A.SetIndex(Me._L1A_16, 16)
		Me.L1A.SetIndex(Me._L1A_17, 17)
		Me.L1A.SetIndex(Me._L1A_18, 18)
		Me.L1A.SetIndex(Me._L1A_19, 19)
		Me.L1A.SetIndex(Me._L1A_20, 20)
		Me.L1H.SetIndex(Me._L1H_1, 1)
		Me.L1H.SetIndex(Me._L1H_2, 2)
		Me.L1H.SetIndex(Me._L1H_3, 3)
		Me.L1H.SetIndex(Me._L1H_4, 4)
		Me.L1H.SetIndex(Me._L1H_5, 5)
		Me.L1H.SetIndex(Me._L1H_6, 6)
		Me.L1H.SetIndex(Me._L1H_7, 7)
		Me.L1H.SetIndex(Me._L1H_8, 8)
		Me.L1H.SetIndex(Me._L1H_9, 9)
		Me.L1H.SetIndex(Me._L1H_10, 10)
		Me.L1H.SetIndex(Me._L1H_11, 11)
		Me.L1H.SetIndex(Me._L1H_12, 12)
		Me.L1H.SetIndex(Me._L1H_13, 13)
		Me.L1H.SetIndex(Me._L1H_14, 14)
		Me.L1H.SetIndex(Me._L1H_15, 15)
		Me.L1H.SetIndex(Me._L1H_16, 16)
		Me.L1H.SetIndex(Me._L1H_17, 17)
		Me.L1H.SetIndex(Me._L1H_18, 18)
		Me.L1H.SetIndex(Me._L1H_19, 19)
		Me.L1H.SetIndex(Me._L1H_20, 20)
		Me.L2A.SetIndex(Me._L2A_1, 1)
		Me.L2A.SetIndex(Me._L2A_2, 2)
		Me.L2A.SetIndex(Me._L2A_3, 3)
		Me.L2A.SetIndex(Me._L2A_4, 4)
		Me.L2A.SetIndex(Me._L2A_5, 5)
		Me.L2A.SetIndex(Me._L2A_6, 6)
		Me.L2A.SetIndex(Me._L2A_7, 7)
		Me.L2A.SetIndex(Me._L2A_8, 8)
		Me.L2A.SetIndex(Me._L2A_9, 9)
		Me.L2A.SetIndex(Me._L2A_10, 10)
		Me.L2A.SetIndex(Me._L2A_11, 11)
		Me.L2A.SetIndex(Me._L2A_12, 12)
		Me.L2A.SetIndex(Me._L2A_13, 13)
		Me.L2A.SetIndex(Me._L2A_14, 14)
		Me.L2A.SetIndex(Me._L2A_15, 15)
		Me.L2A.SetIndex(Me._L2A_16, 16)
		Me.L2A.SetIndex(Me._L2A_17, 17)
		Me.L2A.SetIndex(Me._L2A_18, 18)
		Me.L2A.SetIndex(Me._L2A_19, 19)
		Me.L2A.SetIndex(Me._L2A_20, 20)
		Me.L2A.SetIndex(Me._L2A_21, 21)
		Me.L2A.SetIndex(Me._L2A_22, 22)
		Me.L2A.SetIndex(Me._L2A_23, 23)
		Me.L2A.SetIndex(Me._L2A_24, 24)
		Me.L2A.SetIndex(Me._L2A_25, 25)
		Me.L2A.SetIndex(Me._L2A_26, 26)
		Me.L2A.SetIndex(Me._L2A_27, 27)
		Me.L2A.SetIndex(Me._L2A_28, 28)
		Me.L2A.SetIndex(Me._L2A_29, 29)
		Me.L2A.SetIndex(Me._L2A_30, 30)
		Me.L2A.SetIndex(Me._L2A_31, 31)
		Me.L2A.SetIndex(Me._L2A_32, 32)
		Me.L2A.SetIndex(Me._L2A_33, 33)
		Me.L2A.SetIndex(Me._L2A_34, 34)
		Me.L2A.SetIndex(Me._L2A_35, 35)
		Me.L2A.SetIndex(Me._L2A_36, 36)
		Me.L2A.SetIndex(Me._L2A_37, 37)
		Me.L2A.SetIndex(Me._L2A_38, 38)
		Me.L2A.SetIndex(Me._L2A_39, 39)
		Me.L2A.SetIndex(Me._L2A_40, 40)
		Me.L2H.SetIndex(Me._L2H_1, 1)
		Me.L2H.SetIndex(Me._L2H_2, 2)
		Me.L2H.SetIndex(Me._L2H_3, 3)
		Me.L2H.SetIndex(Me._L2H_4, 4)
		Me.L2H.SetIndex(Me._L2H_5, 5)
		Me.L2H.SetIndex(Me._L2H_6, 6)
		Me.L2H.SetIndex(Me._L2H_7, 7)
		Me.L2H.SetIndex(Me._L2H_8, 8)
		Me.L2H.SetIndex(Me._L2H_9, 9)
		Me.L2H.SetIndex(Me._L2H_10, 10)
		Me.L2H.SetIndex(Me._L2H_11, 11)
		Me.L2H.SetIndex(Me._L2H_12, 12)
		Me.L2H.SetIndex(Me._L2H_13, 13)
		Me.L2H.SetIndex(Me._L2H_14, 14)
		Me.L2H.SetIndex(Me._L2H_15, 15)
		Me.L2H.SetIndex(Me._L2H_16, 16)
		Me.L2H.SetIndex(Me._L2H_17, 17)
		Me.L2H.SetIndex(Me._L2H_18, 18)
		Me.L2H.SetIndex(Me._L2H_19, 19)
		Me.L2H.SetIndex(Me._L2H_20, 20)
		Me.L2H.SetIndex(Me._L2H_21, 21)
		Me.L2H.SetIndex(Me._L2H_22, 22)
		Me.L2H.SetIndex(Me._L2H_23, 23)
		Me.L2H.SetIndex(Me._L2H_24, 24)
		Me.L2H.SetIndex(Me._L2H_25, 25)
		Me.L2H.SetIndex(Me._L2H_26, 26)
		Me.L2H.SetIndex(Me._L2H_27, 27)
		Me.L2H.SetIndex(Me._L2H_28, 28)
		Me.L2H.SetIndex(Me._L2H_29, 29)
		Me.L2H.SetIndex(Me._L2H_30, 30)
		Me.L2H.SetIndex(Me._L2H_31, 31)
		Me.L2H.SetIndex(Me._L2H_32, 32)
		Me.L2H.SetIndex(Me._L2H_33, 33)
		Me.L2H.SetIndex(Me._L2H_34, 34)
		Me.L2H.SetIndex(Me._L2H_35, 35)
		Me.L2H.SetIndex(Me._L2H_36, 36)
		Me.L2H.SetIndex(Me._L2H_37, 37)
		Me.L2H.SetIndex(Me._L2H_38, 38)
		Me.L2H.SetIndex(Me._L2H_39, 39)
		Me.L2H.SetIndex(Me._L2H_40, 40)
		Me.Label_L1A1.SetIndex(Me._Label_L1A1_0, 0)
		Me.Label_L1A1.SetIndex(Me._Label_L1A1_1, 1)
		Me.Label_L1A1.SetIndex(Me._Label_L1A1_2, 2)
		Me.Label_L1A1.SetIndex(Me._Label_L1A1_3, 3)
		Me.Label_L1A1.SetIndex(Me._Label_L1A1_4, 4)
		Me.Label_L1H1.SetIndex(Me._Label_L1H1_0, 0)
		Me.Label_L1H1.SetIndex(Me._Label_L1H1_1, 1)
		Me.Label_L1H1.SetIndex(Me._Label_L1H1_2, 2)
		Me.Label_L1H1.SetIndex(Me._Label_L1H1_3, 3)
		Me.Label_L1H1.SetIndex(Me._Label_L1H1_4, 4)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_0, 0)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_1, 1)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_2, 2)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_3, 3)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_4, 4)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_5, 5)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_6, 6)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_7, 7)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_8, 8)
		Me.Label_L2A1.SetIndex(Me._Label_L2A1_9, 9)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_0, 0)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_1, 1)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_2, 2)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_3, 3)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_4, 4)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_5, 5)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_6, 6)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_7, 7)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_8, 8)
		Me.Label_L2H1.SetIndex(Me._Label_L2H1_9, 9)
		Me.map1.SetIndex(Me._map1_0, 0)
		Me.map1.SetIndex(Me._map1_1, 1)
		Me.map1.SetIndex(Me._map1_2, 2)
		Me.map1.SetIndex(Me._map1_3, 3)
		Me.map1.SetIndex(Me._map1_4, 4)
		Me.map1.SetIndex(Me._map1_5, 5)
		Me.map1.SetIndex(Me._map1_6, 6)
		Me.map2.SetIndex(Me._map2_0, 0)
		Me.map2.SetIndex(Me._map2_1, 1)
		Me.map2.SetIndex(Me._map2_2, 2)
		Me.map2.SetIndex(Me._map2_3, 3)
		Me.map2.SetIndex(Me._map2_4, 4)
		Me.map2.SetIndex(Me._map2_5, 5)
		Me.map2.SetIndex(Me._map2_6, 6)
		Me.map3.SetIndex(Me._map3_0, 0)
		Me.map3.SetIndex(Me._map3_1, 1)
		Me.map3.SetIndex(Me._map3_2, 2)
		Me.map3.SetIndex(Me._map3_3, 3)
		Me.map3.SetIndex(Me._map3_4, 4)
		Me.map3.SetIndex(Me._map3_5, 5)
		Me.map3.SetIndex(Me._map3_6, 6)
		Me.map4.SetIndex(Me._map4_0, 0)
		Me.map4.SetIndex(Me._map4_1, 1)
		Me.map4.SetIndex(Me._map4_2, 2)
		Me.map4.SetIndex(Me._map4_3, 3)
		Me.map4.SetIndex(Me._map4_4, 4)
		Me.map4.SetIndex(Me._map4_5, 5)
		Me.map4.SetIndex(Me._map4_6, 6)
		Me.map5.SetIndex(Me._map5_0, 0)
		Me.map5.SetIndex(Me._map5_1, 1)
		Me.map5.SetIndex(Me._map5_2, 2)
		Me.map5.SetIndex(Me._map5_3, 3)
		Me.map5.SetIndex(Me._map5_4, 4)
		Me.map5.SetIndex(Me._map5_5, 5)
		Me.map5.SetIndex(Me._map5_6, 6)
		For N = 1 To 40
			If N <= 20 Then
				Me.L1A(N).SetBounds(N * 20 - 8, 64, 20, 20)
				Me.L1H(N).SetBounds(N * 20 - 8, 64, 20, 20)
				Me.Frame1.Controls.Add(Me.L1A(N))
				Me.Frame1.Controls.Add(Me.L1H(N))
			End If
			Me.L2A(N).SetBounds(N * 20 - 8, 64, 20, 20)
			Me.L2H(N).SetBounds(N * 20 - 8, 64, 20, 20)
			Me.Frame2.Controls.Add(Me.L2A(N))
			Me.Frame2.Controls.Add(Me.L2H(N))
		Next N
		' Column markers over every fourth box: 1, 5, 9, ...
		For N = 0 To 9
			If N <= 4 Then
				Me.Label_L1A1(N).SetBounds(N * 80 + 12, 46, 24, 16)
				Me.Label_L1H1(N).SetBounds(N * 80 + 12, 46, 24, 16)
				Me.Label_L1A1(N).Text = CStr(N * 4 + 1)
				Me.Label_L1H1(N).Text = CStr(N * 4 + 1)
				Me.Frame1.Controls.Add(Me.Label_L1A1(N))
				Me.Frame1.Controls.Add(Me.Label_L1H1(N))
			End If
			Me.Label_L2A1(N).SetBounds(N * 80 + 12, 46, 24, 16)
			Me.Label_L2H1(N).SetBounds(N * 80 + 12, 46, 24, 16)
			Me.Label_L2A1(N).Text = CStr(N * 4 + 1)
			Me.Label_L2H1(N).Text = CStr(N * 4 + 1)
			Me.Frame2.Controls.Add(Me.Label_L2A1(N))
			Me.Frame2.Controls.Add(Me.Label_L2H1(N))
		Next N
		' The dot map: column C is map1 to map5, row N (0 at the top) is bit 2^N of the column's byte.
		Dim maps() As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray = {Me.map1, Me.map2, Me.map3, Me.map4, Me.map5}
		For C = 0 To 4
			For N = 0 To 6
				maps(C)(N).SetBounds(C * 28 + 24, N * 28 + 24, 26, 26)
				Me._SSTab1_TabPage2.Controls.Add(maps(C)(N))
			Next N
		Next C
		Me.ClientSize = New System.Drawing.Size(880, 404)
		Me.Text = "VFD Setup"
	End Sub
#End Region 
End Class
