''' <summary>
''' What a window's layout manager keeps in its "Spravca_*.XML" file: the chosen layout (VybranaHodnota), the
''' export folder and the colour of the bar strip. It is read and written by the settings base (Subor, Nacitaj, Uloz).
''' </summary>
Public Class OdkladaciObjektOkna
    Inherits Nastavenia
    Implements IDisposable

    Public Property VybranaHodnota As String = ""
    Public Property ExportPath As String = ""
    Public Property PruhBackColor As Integer

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
