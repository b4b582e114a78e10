''' <summary>
''' Holds one string and eleven integers behind an overloaded Text property: plain Text reads or
''' sets the string, while Text(i) reads or sets integer slot i, which must be 0 to 10 or the array
''' access throws.
''' </summary>
Public Class DataHolder
	Public Property Text() As String
		Get
			Return dataA
		End Get
		Set(ByVal Value As String)
			dataA = Value
		End Set
	End Property
	Public Property Text(ByVal i As Integer) As Integer
		Get
			Return dataB(i)
		End Get
		Set(ByVal Value As Integer)
			dataB(i) = Value
		End Set
	End Property
	Private dataA As String
	Private dataB(10) As Integer
End Class
