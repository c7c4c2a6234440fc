''' <summary>
''' Settings object derived from Base.Nastavenia that adds an integer TypGraf.
''' </summary>
Public Class OdkladaciObjektDashBoard
    Inherits Base.Nastavenia
    Public Property TypGraf As Int32

End Class
