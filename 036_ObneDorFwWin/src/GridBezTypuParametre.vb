' Groups public, mutable settings with no behaviour of their own; callers set the fields directly
' and nothing checks them.
Imports ObneDor.Fw.Data
Public Class GridBezTypuParametre
    Public Nadpis As String
    Public Kolekcia As XPCollectionSunDisplay
    Public TypKolekcie As Type
    Public ZobrazovaneStlpce() As String
    Public DC_Postfix As String
    Public TypLayoutu As String
    ''' <summary>
    ''' Only this field has an initializer; every other field starts as Nothing.
    ''' </summary>
    Public ZobrazitButtonHistoriaZmien As Boolean = False
    Public NedavajTypObjektuDoNazvuDCSuboru As Tuple(Of Boolean, String)
End Class
