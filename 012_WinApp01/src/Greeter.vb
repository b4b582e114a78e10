' Keeps a name and shows it in a message box. Each constructor stores the name before calling
' hello, so building a Greeter shows the message at once.
Imports System
Public Class Greeter
	Property Name() As String
		Get
			Return p_name
		End Get
		Set(ByVal Value As String)
			p_name = Value
		End Set
	End Property
	Public Sub New()
		MyBase.New()
		' With no name given, the message still appears, ending right after the colon.
		p_name = ""
		hello()
	End Sub

	Public Sub New(ByVal str As String)
		MyBase.New()
		p_name = str
		hello()
	End Sub
	Public Sub hello()
		MsgBox("My name is :" & Name)
	End Sub
	Private p_name As String
End Class
