' Declares a nested class with twelve public properties and no methods, each property holding an
' object of its own type, so other code fills and reads these properties directly.
Imports System.Data.SqlClient
Imports System.Xml.Serialization

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam.spapi
Partial Public Class SocPoist_B2B_API


	Partial Public Class Properties37
        ''' <summary>
        ''' Each property stays Nothing until assigned, since the class has no constructor or
        ''' initializers.
        ''' </summary>
        Public Property id As Id3

		Public Property ipNeplatiDB As Ipneplatidb

		Public Property ipZec As Ipzec

		Public Property ipZel As Ipzel

		Public Property npZec As Npzec

		Public Property npZel As Npzel

		Public Property pocetDeti As Pocetdeti

		Public Property pocetKalDni As Pocetkaldni

		Public Property poradoveCislo As Poradovecislo

		Public Property pvnZec As Pvnzec

		Public Property pvnZel As Pvnzel

		Public Property rodneCislo As Rodnecislo2
	End Class

End Class
End Namespace
