' Holds plain settings properties (one Integer TypGraf, one String Adresar and five Boolean flags)
' added to whatever Nastavenia already carries.
Imports ObneDor.Fw.Base
Imports DevExpress.XtraPivotGrid

Public Class OdkladaciObjektPivot
    Inherits Nastavenia

    Public Property SatrySposob As Boolean
    Public Property TypGraf As Integer
    Public Property Adresar As String
    Public Property Check1 As Boolean
    Public Property Check2 As Boolean
    Public Property Check3 As Boolean
    Public Property Check4 As Boolean

End Class
