''' <summary>
''' Extends Base.Nastavenia with a mamNacitane flag starting False, an integer akyReport and a
''' boolean lenOzna.
''' </summary>
Public Class OdkladaciObjektSnapUni
    Inherits Base.Nastavenia

    Public mamNacitane As Boolean = False
    Public Property akyReport As Integer
    Public Property lenOzna As Boolean
End Class
