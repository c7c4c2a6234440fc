Imports ObneDor.Fw.Base

''' <summary>
''' Definuje objekt ktorý nám bude nápĺňať formulár vo formulári EditEsc
''' </summary>
Public Class OdkladaciObjektEditEscSC
    Inherits Nastavenia

    Public Property IdTypSC As Guid
    Public Property IdZamestnanec As Guid
    Public Property IdSposobCestovania As Guid
    Public Property IdNastupSC As Guid
    Public Property IdUkoncenieSC As Guid
    Public Property IdUcelSC As Guid
    ''' <summary>
    ''' Stored as String, unlike the other Id properties, which are Guids.
    ''' </summary>
    Public Property IdNadriadeny As String

End Class
