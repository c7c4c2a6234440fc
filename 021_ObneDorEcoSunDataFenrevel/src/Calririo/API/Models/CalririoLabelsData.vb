' Label request data: a position, a format and the shipping numbers covered.
Namespace Calririo.API.Models
	Public Class CalririoLabelsData
		Public Property Position As Integer
		Public Property Format As String
		Public Property ShippingNumbers As String()
	End Class
End Namespace
