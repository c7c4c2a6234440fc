' Records one participant of a training session: the person, two validity dates and a link to a
' certificate. Its Skolenie reference is the many side of the Ucastnici collection on
' tSkolenieNove, joined by a shared association name.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.My.Resources
Imports Fw = ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel


<Fw.Data.Aplikacia(eAplikaciaTyp.FwEcoSun),
    Fw.Data.NazovTabulky("Účastník školenia", "Účastníci školení")>
Public Class tSkolenieUcastnik
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

#Region "members"

    <DXDisplayName(GetType(tSkolenieUcastnik), "EcoSunDataRes", "Ucastnik", "Účastník")>
    Public Property Ucastnik As tOsoba

    <DXDisplayName(GetType(tSkolenieUcastnik), "EcoSunDataRes", "PlatneOdvCaseSkolenia", "Platné od v čase školenia")>
    Public Property PlatneOd As Date

    <DXDisplayName(GetType(tSkolenieUcastnik), "EcoSunDataRes", "PlatneDovCaseSkolenia", "Platné do v čase školenia")>
    Public Property PlatneDo As Date

    <ShowInGrid(InGrid.Nezobraz)>
    Public Property Osvedcenie As tOsvedcenie

    ''' <summary>
    ''' Logs by the parent session's name, so Skolenie must be set before this is read, or a
    ''' NullReferenceException follows.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Skolenie.Nazov
        End Get
    End Property

    <Association("SkolenieUcastnici-SkolenieNove", GetType(tSkolenieNove))>
    Public Property Skolenie As tSkolenieNove
#End Region


    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

End Class
