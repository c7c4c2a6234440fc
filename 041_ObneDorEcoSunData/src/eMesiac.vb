''' <summary>
''' Month names valued 1 to 12, matching DateTime.Month numbers directly.
''' </summary>
Public Enum eMesiac

	Január = 1
	Február = 2
	Marec = 3
	Apríl = 4
	Máj = 5
	Jún = 6
	Júl = 7
	August = 8
	Spetember = 9
	Október = 10
	November = 11
	December = 12

End Enum
