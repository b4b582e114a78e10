' Provides methods with the mouse-event handler signature, ready to attach to a control's mouse
' events. myWhereAreWe writes the pointer's X and Y into Label1; myMouseDown only tests for the
' right button.
Imports System
Imports System.Windows.Forms
'事件处理的方法
Public Class MyMouseEvent
	Protected Label1 As Label
	Public Sub New()
	End Sub
	Public Sub myMouseDown(ByVal sender As [Object], ByVal ex As MouseEventArgs)
		If ex.Button = MouseButtons.Right Then
		End If
	End Sub
	Public Sub myWhereAreWe(ByVal sender As [Object], ByVal ex As MouseEventArgs)
		Label1.Text = "Mouse is at X: " & ex.X & " Y: " & ex.Y
	End Sub
End Class
