Option Strict Off
Option Explicit On
Module Module1
	''' <summary>
	''' Milliseconds since the system started, the count that kernel32's GetTickCount gives.
	''' </summary>
	Public Function GetTickCount() As Integer
		Return System.Environment.TickCount
	End Function
    ''' <summary>
    ''' Waits DT milliseconds while still handling window events.
    ''' </summary>
    Sub TimeDelay(ByRef DT As Integer)
        Dim Const_GetTickCount As Integer
        Const_GetTickCount = GetTickCount()
        Do
            System.Windows.Forms.Application.DoEvents()
            ' A negative difference restarts the wait from the current count.
            If GetTickCount() - Const_GetTickCount < 0 Then
                Const_GetTickCount = GetTickCount()
            End If
        Loop While GetTickCount() - Const_GetTickCount < DT
    End Sub
End Module
