' Written from its callers: the lifting equipment (zdvíhacie zariadenie) that the inspections, inspection
' definitions, pictures and attachments of the VTZ classes point to, and whose lifting parameters 041's
' ImportVTZ reads. Built like its siblings ZariadenieDraha and ZariadenieElektricke.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
''' <summary>
''' Persistent lifting equipment that adds lifting figures, links to a ZariadenieElektricke and a
''' ZariadenieDraha, and four aggregated collections to what Zariadenie provides.
''' </summary>
Public Class ZariadenieZdvihacie
    Inherits Zariadenie

    ''' <summary>
    ''' XPO fills this key with a new Guid for each new object, so callers never set it.
    ''' </summary>
    <KeyAttribute(AutoGenerate:=True)> Public Oid As Guid

    <ShowInGrid, DisplayName("Nosnosť")> Public ZdvihNosnost As Decimal = 0
    <ShowInGrid, DisplayName("Zdvih")> Public Zdvih As Decimal = 0
    <ShowInGrid, DisplayName("Rýchlosť zdvihu")> Public ZdvihRychlost As Decimal = 0
    <ShowInGrid, DisplayName("Rozpätie")> Public ZdvihRozpatie As Decimal = 0
    ''' <summary>
    ''' Size(50) caps the column at 50 characters, and the "" default keeps a new object's text from
    ''' being Nothing.
    ''' </summary>
    <ShowInGrid, DisplayName("Ovládanie"), Size(50), Persistent> Public ZdvihOvladanie As String = ""
    <ShowInGrid, DisplayName("Popis zariadenia"), Size(30), Persistent> Public PopisZariadenia As String = ""

    ''' <summary>
    ''' Only a reference is stored; Nothing means the equipment has no linked electrical device.
    ''' </summary>
    <Size(15), DisplayName("Zariadenie elektrické"), Persistent, ShowInGrid> Public ZariadenieElektricke As ZariadenieElektricke
    <Size(15), DisplayName("Žeriavová dráha"), Persistent, ShowInGrid> Public ZariadenieDraha As ZariadenieDraha

    ''' <summary>
    ''' Computed on each read and never stored: True as soon as one inspection is past its planned
    ''' date without an actual date.
    ''' </summary>
    <ShowInGrid, DisplayName("Nutná prehliadka")> Public ReadOnly Property TrebaPrehliadku() As Boolean
        Get
            Dim Pom As Boolean = False
            For Each FPrehliadka As Prehliadka In Prehliadky
                ' Now carries the time of day, so an inspection planned for 10 March at midnight
                ' already counts as overdue at 08:00 that day.
                If FPrehliadka.DatumPlan < Now And FPrehliadka.DatumSkut = Nothing Then
                    Pom = True
                    Exit For
                End If
            Next
            Return Pom
        End Get
    End Property

    ''' <summary>
    ''' Prehliadka's reference side must carry the same association name, and Aggregated makes XPO
    ''' delete the inspections together with the equipment.
    ''' </summary>
    <Association("ZariadenieZdvihacie-Prehliadka", GetType(Prehliadka)), Aggregated> Public ReadOnly Property Prehliadky() As XPCollectionSun
        Get
            Return CType(GetCollection("Prehliadky"), XPCollectionSun)
        End Get
    End Property
    <Association("ZariadenieZdvihacie-Obrazky", GetType(Obrazok)), Aggregated> Public ReadOnly Property Obrazky() As XPCollectionSun
        Get
            Return CType(GetCollection("Obrazky"), XPCollectionSun)
        End Get
    End Property
    <Association("ZariadenieZdvihacie-Prilohy", GetType(Priloha)), Aggregated> Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property
    ''' <summary>
    ''' The association name differs from the property name, so DefiniciaPrehliadky's side has to
    ''' use "ZariadenieZdvihacie-Periodicita".
    ''' </summary>
    <Association("ZariadenieZdvihacie-Periodicita", GetType(DefiniciaPrehliadky)), Aggregated> Public ReadOnly Property DefiniciePrehliadok() As XPCollectionSun
        Get
            Return CType(GetCollection("DefiniciePrehliadok"), XPCollectionSun)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' XPO builds stored objects through this constructor when it loads them.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

End Class
End Namespace
