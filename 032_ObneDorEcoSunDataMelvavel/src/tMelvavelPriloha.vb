' Maps a MELVAVEL attachment record to its own table beneath tPrilohaBase. Named XPO associations
' tie it to a planned ceremony, a recorded ceremony and an organisation permission, and it carries
' the three rights strings that iOpravnenia requires. Every setter goes through SetPropertyValue,
' so the session tracks each change and writes it when the unit of work commits.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.Drawing
Imports System.ComponentModel
Imports ObneDor.Fw.Base

<NazovTabulkyAttribute("Príloha MELVAVEL", "Prílohy MELVAVEL")> _
<MapInheritance(MapInheritanceType.OwnTable)> _
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Neciselnikova)> _
<AplikaciaAttribute(eAplikaciaTyp.MELVAVEL)> _
Public Class tMelvavelPriloha
    Inherits tPrilohaBase
    Implements iOpravnenia

    ''' <summary>
    ''' The given session owns the object, and the object is loaded and saved only through it.
    ''' </summary>
    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

#Region "Relacie"

    ''' <summary>
    ''' This association name must match the one on the tMelvavelPlanKazualii collection side, or
    ''' XPO cannot pair the two ends.
    ''' </summary>
    <DevExpress.Xpo.Association("PlanKazualia-Prilohy")> _
    <DXDisplayName(GetType(tMelvavelPriloha), "EcoSunDataRes", "Kazualia", "Kazuália")> _
  Public Property PlanKazualia() As tMelvavelPlanKazualii
        Get
            Return _PlanKazualia
        End Get
        Set(ByVal value As tMelvavelPlanKazualii)
            SetPropertyValue("PlanKazualia", _PlanKazualia, value)
        End Set
    End Property
    Private _PlanKazualia As tMelvavelPlanKazualii

    ''' <summary>
    ''' This link does not depend on PlanKazualia, so a record may point at a planned ceremony, a
    ''' recorded one, both or neither.
    ''' </summary>
    <DevExpress.Xpo.Association("Kazualia-Prilohy")> _
    <DXDisplayName(GetType(tMelvavelPriloha), "EcoSunDataRes", "Kazualia", "Kazuália")> _
  Public Property Kazualia() As tMelvavelKazualia
        Get
            Return _Kazualia
        End Get
        Set(ByVal value As tMelvavelKazualia)
            SetPropertyValue("Kazualia", _Kazualia, value)
        End Set
    End Property
    Private _Kazualia As tMelvavelKazualia

#End Region



    ''' <summary>
    ''' Each rights column holds at most 40 characters.
    ''' </summary>
    <Size(40)> _
<DXDisplayName(GetType(tMelvavelPriloha), "EcoSunDataRes", "PravaWrite", "Práva vymazanie")> _
   Public Property iPravaDelete() As String Implements ObneDor.Fw.Data.iOpravnenia.iPravaDelete

        Get
            Return _PravaDelete
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PravaDelete", _PravaDelete, value)
        End Set
    End Property
    Private _PravaDelete As String


    ''' <summary>
    ''' Of the three rights columns, only the read-rights column is indexed, which helps queries
    ''' that filter by read access.
    ''' </summary>
    <Size(40)> _
        <Indexed()> _
    <DXDisplayName(GetType(tMelvavelPriloha), "EcoSunDataRes", "PravaWrite", "Práva čítanie")> _
  Public Property iPravaRead() As String Implements ObneDor.Fw.Data.iOpravnenia.iPravaRead

        Get
            Return _PravaRead
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PravaRead", _PravaRead, value)
        End Set
    End Property
    Private _PravaRead As String

    <Size(40)> _
<DXDisplayName(GetType(tMelvavelPriloha), "EcoSunDataRes", "PravaWrite", "Práva zápis")> _
    Public Property iPravaWrite() As String Implements ObneDor.Fw.Data.iOpravnenia.iPravaWrite

        Get
            Return _PravaWrite
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PravaWrite", _PravaWrite, value)
        End Set
    End Property
    Private _PravaWrite As String


    ''' <summary>
    ''' LogText stores nothing. EvaluateAlias returns the NazovSuboru value, and criteria and
    ''' sorting can use LogText as well.
    ''' </summary>
    <PersistentAlias("NazovSuboru")> _
    <ShowInGridAttribute(InGrid.Auto)> _
<DXDisplayName(GetType(tMelvavelPriloha), "EcoSunDataRes", "LogText", "LogText")> _
   Public ReadOnly Property LogText() As String
        Get
            Return CStr(EvaluateAlias("LogText"))
        End Get
    End Property

    <DevExpress.Xpo.Association("Opravnenie-Prilohy")> _
<DXDisplayName(GetType(tMelvavelPriloha), "EcoSunDataRes", "Opravnenie", "Oprávnenie")> _
  Public Property Opravnenie() As tOpravneniaOrganizacie
        Get
            Return _Opravnenie
        End Get
        Set(ByVal value As tOpravneniaOrganizacie)
            SetPropertyValue("Opravnenie", _Opravnenie, value)
        End Set
    End Property
    Private _Opravnenie As tOpravneniaOrganizacie

End Class
