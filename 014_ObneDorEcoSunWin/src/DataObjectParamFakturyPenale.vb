' Two parameter holders with no logic of their own; callers fill them in and pass them on.
Imports ObneDor.EcoSun.Data

Public Class DataObjectParamVypoctuPenale

    Public Property VybraneOrganizacie As String
    Public Property DniPoSplatnosti As Integer

    ''' <summary>
    ''' Defaults to 0.01, not zero, when left unset.
    ''' </summary>
    Public Property NadVyskuPenale As Decimal = 0.01D

    Public Property PercentoPenale As Decimal

    Public Property SposobNapoctuPenale As eSposobPenalizacieSaldo

    ''' <summary>
    ''' Date.Now is read at construction, so the default keeps the time of day.
    ''' </summary>
    Public Property DatumPoLehote As Date = Date.Now

End Class

Public Class DataObjectParamPenalFaktury

    ''' <summary>
    ''' Each date reads Date.Now separately, so the three defaults can differ slightly.
    ''' </summary>
    Public Property DatumUctPlnenia As Date = Date.Now
    Public Property DatumDanPlnenia As Date = Date.Now
    Public Property DatumVyhotovenia As Date = Date.Now

    Public Property TypFaktury As tDokladTyp
    Public Property Mena As tMena

    Public Property NeskladovaPolozka As tKarta

End Class
