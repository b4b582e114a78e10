''' <summary>
''' Returns price times tax rate inside a sentence; the price's declared type picks the overload. A
''' string price goes through CDec first, so text it can't convert throws, while "10" at rate 0.5
''' gives "Tax is $5".
''' </summary>
Public Class TaxClass
	Public Function TaxAmount(ByVal decPrice As Decimal, ByVal TaxRate As Single) As String
		Return "Price is a Decimal. Tax is $" & decPrice * TaxRate
	End Function

	Public Function TaxAmount(ByVal strPrice As String, ByVal TaxRate As Single) _
	As String
		Return "Price is a String. Tax is $" & CDec(strPrice) * TaxRate
	End Function
End Class
