' Public-field data holders with no logic for warehouse card editing. PomocnyObjektKarty keeps the
' current warehouse, the last entered VAT rate and unit, and an ObjectKartaSklad that describes
' the card to open and how to create it.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class PomocnyObjektKarty
    Public AktualnySklad As tSklad = Nothing
    Public VybraneOidSklad As Guid
    Public ObjectKartaSklad As ObjectKartaSklad
    Public PoslednaDphSadzbaOid As Guid ' aktualna zadana sadzba
    Public PoslednaMJOid As Guid ' aktualna zadana mj
End Class
Public Class ObjectKartaSklad
    Public KartaKatalog As Guid
    Public Sklad As Guid
    Public MJ As tMJ
    Public DphSadzba As tDphSadzba
    ''' <summary>
    ''' Holds the form's Type, not a form instance.
    ''' </summary>
    Public EditForm As Type
    Public IDKarty As eCharakterKarty
    Public NovyKatalog As Boolean
    Public KopiaKatalog As Boolean
    Public NoveCislo As String
    Public NepouzitPamatanuHodnotu As Boolean
End Class
