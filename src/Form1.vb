' Declares the fields of a Windows form that owns a serial port, an open and a save file dialog,
' and form-level working values, with Option Strict Off allowing implicit narrowing conversions
' between them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
#End Region 
	Public OpenFileOpen As System.Windows.Forms.OpenFileDialog
	Public OpenFileSave As System.Windows.Forms.SaveFileDialog
	''' <summary>
	''' WithEvents lets this form's methods handle the serial port's events through Handles clauses.
	''' </summary>
	Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
	
	Dim Port As Integer
	Dim setBuad As String
	Dim length As Integer
	Dim file_name As String
	Dim str2 As String
	Dim str1 As String
	Dim str3 As String
	Dim c_data As Byte
	Dim setting As String
	Dim Rcont As Byte
	
	Dim udc_addr As Byte
	Dim udc_cont As Byte
	''' <summary>
	''' Short holds only -32768 to 32767.
	''' </summary>
	Dim k, I, j, q As Short
	Dim T As Integer
	Dim x2, x1, x3 As Byte
	Dim welcom_scroll As Byte
	
End Class
