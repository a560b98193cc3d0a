' Stand-in for the VB6 control arrays of Microsoft.VisualBasic.Compatibility (TextBoxArray,
' LabelArray, ButtonArray), which is not to be had here: only the members VFD Setup uses.
Option Strict Off
Option Explicit On
Namespace Microsoft.VisualBasic.Compatibility.VB6
	''' <summary>
	''' Holds the controls that InitializeComponent gives an index, each reachable by its index.
	''' </summary>
	Public Class ControlArray(Of T As System.Windows.Forms.Control)
		Inherits System.ComponentModel.Component
		Private ReadOnly Controls As New System.Collections.Generic.Dictionary(Of Short, T)
		Private ReadOnly Indexes As New System.Collections.Generic.Dictionary(Of T, Short)
		
		Public Sub New(ByVal Container As System.ComponentModel.IContainer)
			MyBase.New()
			Container.Add(Me)
		End Sub
		
		Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
			Controls(Index) = o
			Indexes(o) = Index
			HookUpControl(o)
		End Sub
		
		Public Function GetIndex(ByVal o As T) As Short
			Return Indexes(o)
		End Function
		
		Default Public ReadOnly Property Item(ByVal Index As Short) As T
			Get
				Return Controls(Index)
			End Get
		End Property
		
		Protected Overridable Sub HookUpControl(ByVal o As T)
		End Sub
	End Class
	
	Public Class TextBoxArray
		Inherits ControlArray(Of System.Windows.Forms.TextBox)
		Public Sub New(ByVal Container As System.ComponentModel.IContainer)
			MyBase.New(Container)
		End Sub
	End Class
	
	Public Class LabelArray
		Inherits ControlArray(Of System.Windows.Forms.Label)
		Public Sub New(ByVal Container As System.ComponentModel.IContainer)
			MyBase.New(Container)
		End Sub
	End Class
	
	''' <summary>
	''' Raises Click with the clicked button as sender, for every button given an index.
	''' </summary>
	Public Class ButtonArray
		Inherits ControlArray(Of System.Windows.Forms.Button)
		Public Event Click As System.EventHandler
		
		Public Sub New(ByVal Container As System.ComponentModel.IContainer)
			MyBase.New(Container)
		End Sub
		
		Protected Overrides Sub HookUpControl(ByVal o As System.Windows.Forms.Button)
			AddHandler o.Click, AddressOf Button_Click
		End Sub
		
		Private Sub Button_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
			RaiseEvent Click(eventSender, eventArgs)
		End Sub
	End Class
End Namespace
