' Persists a price quotation as a tDokladCPCD subtype kept in its parent's table, adding quotation
' text fields, links to a related tDokladFS and tDokladODPFV, and summary values. Margin totals
' come either from an XPO alias over Polozky or from summing loaded items, and MailCP and TlacCP
' check for tUdalostZaznam rows that point at this document. AfterConstruction sets Tpoh to CP.
' OnChanged calls NastavVlastnyBU when Organizacia or Typ changes, and on a Typ change it also
' resets the validity date. OnSaving copies parameters from a set-calculated stock card when the
' type is CPvlastna and none exist yet. AplikacnaLogikaVypnuta stops AfterConstruction and
' OnChanged but not OnSaving.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Utils

<Aplikacia(eAplikaciaTyp.eFaktury)>
<MapInheritance(MapInheritanceType.ParentTable)>
<VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.VychysliceneVX)>
<NazovTabulky("Cenová ponuka", "Cenové ponuky")>
Public Class tDokladCP
    Inherits tDokladCPCD

    <NonPersistent>
    Public Shared EditForm As Type

#Region " Konštruktor "

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


#End Region

#Region " Property "

    Private _vS_OBJ As String
    Private _CisloCD As String
    Private _specialnaCenaNazov As String
    Private _specialnaCena As Decimal
    Private _prenajomCenaNazov As String
    Private _prenajomCena As Decimal

    Private _platobnePodmienky1 As String
    Private _platobnePodmienky2 As String
    Private _platobnePodmienky3 As String
    Private _dodanie As String
    Private _platnostText As String
    Private _zaruka As String

#Region "Pôvodne mala byť používané len pri CPVlastná. Ale štandardne spolu s referenciou na CP, aj pre konverziu FA-CP. "


    <ClearReference>
    <NekopirovatAttribute>
    Public Property SuvisiacaODPF As tDokladODPFV
        Get
            Return _SuvisiacaODPF
        End Get
        Set(value As tDokladODPFV)
            ' The property name is passed as a literal here, unlike the NameOf used further down,
            ' so renaming the property means updating the string as well.
            SetPropertyValue(Of tDokladODPFV)("SuvisiacaODPF", _SuvisiacaODPF, value)
        End Set
    End Property
    Private _SuvisiacaODPF As tDokladODPFV

    <ClearReference>
    <NekopirovatAttribute>
    Public Property SuvisiacaFA As tDokladFS
        Get
            Return _SuvisiacaFA
        End Get
        Set(value As tDokladFS)
            SetPropertyValue(Of tDokladFS)("SuvisiacaFA", _SuvisiacaFA, value)
        End Set
    End Property
    Private _SuvisiacaFA As tDokladFS

#End Region

    <PersistentAlias("[Polozky].Sum(PredpokladMarza)")>
    <GroupField("Sumár"), OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MarzaFAzANcON", "Prepoklad marže")>
    Public ReadOnly Property PredpokladMarza As Decimal
        Get
            ' Evaluated from Polozky by the criteria engine; if the evaluation returns Nothing,
            ' CDec gives 0.
            Return CDec(EvaluateAlias("PredpokladMarza"))
        End Get
    End Property

    <GroupField("Sumár"), ShowInGrid(InGrid.Vsade), OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "MarzaFAzANcON", "Marža FA voči aktuálnej nákupnej cene s ON")>
    Public ReadOnly Property MarzaFAzANcON As Decimal
        Get
            ' Sums in memory rather than through an alias, so every item is loaded and each must
            ' be a tPol or Cast throws; with no items the sum is 0.
            Return Polozky.Cast(Of tPol).Sum(Function(x) x.MarzaFAzANcON)
        End Get
    End Property

    <GroupField("Sumár"), ShowInGrid(InGrid.Vsade), OpravnenieStlpca("VidietMarzu")>
    <DXDisplayName(GetType(tDokladVE), "EcoSunDataRes", "PercentoMarzeFAzANcON", "Percento marže FA voči aktuálnej nákupnej cene s ON")>
    Public ReadOnly Property PercentoMarzeFAzANcON As Decimal
        Get
            ' A Zaklad of 0 returns 0 instead of dividing by zero; otherwise a margin of 150 on a
            ' Zaklad of 1000 gives 150 / 1000 * 100 = 15.
            If Zaklad = 0 Then Return 0
            Return MarzaFAzANcON / Zaklad * 100
        End Get
    End Property

    ''' <summary>
    ''' True when at least one tUdalostZaznam row has this document's Oid (^.Oid) in DokladOid with
    ''' Udalost 1 and Typ 103; TlacCP below runs the same query with Udalost 2.
    ''' </summary>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=1 and Typ=103].Count()>0,True,False)")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "MailCP", "Mail CP")>
    Public ReadOnly Property MailCP As Boolean
        Get
            Return DirectCast(EvaluateAlias("MailCP"), Boolean)
        End Get
    End Property

    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2 and Typ=103].Count()>0,True,False)")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacCP", "Tlač CP")>
    Public ReadOnly Property TlacCP As Boolean
        Get
            Return DirectCast(EvaluateAlias("TlacCP"), Boolean)
        End Get
    End Property
#End Region

    <Size(50)>
    <GroupField("Čísla")>
    <DescriptionAttribute("Číslo objednávky odberateľa")>
    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "VS_OBJ", "VS OBJ")>
    Public Property VS_OBJ As String
        Get
            Return _vS_OBJ
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(VS_OBJ), _vs_obj, value)
        End Set
    End Property

    <Size(50)>
    <GroupField("Čísla")>
    <DescriptionAttribute("Číslo cenového dopytu odberateľa")>
    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "CisloCD", "Číslo cenového dopytu")>
    Public Property CisloCD As String
        Get
            Return _CisloCD
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloCD), _CisloCD, value)
        End Set
    End Property


    <Size(50)>
    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "SpecialnaCenaNazov", "Názov špeciálnej ceny")>
    Public Property SpecialnaCenaNazov As String
        Get
            Return _specialnaCenaNazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SpecialnaCenaNazov), _specialnaCenaNazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "SpecialnaCena", "Špeciálna cena")>
    Public Property SpecialnaCena As Decimal
        Get
            Return _specialnaCena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(SpecialnaCena), _specialnaCena, value)
        End Set
    End Property

    <Size(50)>
    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "PrenajomCenaNazov", "Názov ceny prenájmu")>
    Public Property PrenajomCenaNazov As String
        Get
            Return _prenajomCenaNazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PrenajomCenaNazov), _prenajomCenaNazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "PrenajomCena", "Cena prenájmu")>
    Public Property PrenajomCena As Decimal
        Get
            Return _prenajomCena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PrenajomCena), _prenajomCena, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "PlatobnePodmienky1", "Platobné podmienky 1")>
    Public Property PlatobnePodmienky1 As String
        Get
            Return _platobnePodmienky1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PlatobnePodmienky1), _platobnePodmienky1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "PlatobnePodmienky2", "Platobné podmienky 2")>
    Public Property PlatobnePodmienky2 As String
        Get
            Return _platobnePodmienky2
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PlatobnePodmienky2), _platobnePodmienky2, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "PlatobnePodmienky3", "Platobné podmienky 3")>
    Public Property PlatobnePodmienky3 As String
        Get
            Return _platobnePodmienky3
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PlatobnePodmienky3), _platobnePodmienky3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "Dodanie", "Dodanie")>
    Public Property Dodanie As String
        Get
            Return _dodanie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Dodanie), _dodanie, value)
        End Set
    End Property


    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "PlatnostText", "Platnosť text")>
    Public Property PlatnostText As String
        Get
            Return _platnostText
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PlatnostText), _platnostText, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladODPFV), "EcoSunDataRes", "Zaruka", "Záruka")>
    Public Property Zaruka As String
        Get
            Return _zaruka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zaruka), _zaruka, value)
        End Set
    End Property

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)

        ' With application logic switched off, dependent values are left unchanged; the base
        ' handler has still run.
        If AplikacnaLogikaVypnuta Then Exit Sub
        Select Case propertyName
            Case "Organizacia"
                Dim LOrganizacia As tOrganizacia = CType(newValue, tOrganizacia)
                ' Clearing the organization leaves the current BU as it was; a new organization
                ' recomputes it with the current Typ.
                If LOrganizacia Is Nothing Then Exit Sub
                Me.NastavVlastnyBU(Me.Organizacia, Me.Typ)

            Case "Typ"
                Dim ltyp As tDokladTyp = CType(newValue, tDokladTyp)
                ' A null type exits early, so neither BU nor DatumPlatnosti is touched. Otherwise
                ' both are recomputed from the new type, and this is the only branch that calls
                ' EndEdit.
                If ltyp Is Nothing Then Exit Sub

                Me.NastavVlastnyBU(Me.Organizacia, ltyp)
                Me.NastavPlatnostDni(ltyp)

                Me.EndEdit()
        End Select
    End Sub

    Public Sub NastavPlatnostDni(lTyp As tDokladTyp)
        ' When Typ is set and its Splatnost is positive, DatumPlatnosti becomes the current date
        ' and time plus lTyp.Splatnost days, so 14 gives exactly 14 days from now, time of day
        ' included. Otherwise it is reset to Nothing.
        If Typ IsNot Nothing AndAlso Typ.Splatnost > 0 Then
            DatumPlatnosti = Now.AddDays(lTyp.Splatnost)
        Else
            DatumPlatnosti = Nothing
        End If
    End Sub


    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

        ' AfterConstruction runs for newly created objects, not for ones loaded from the database.
        ' So only new documents get Tpoh CP here, and only when application logic is on.
        If AplikacnaLogikaVypnuta Then Exit Sub

        Tpoh = eTpoh.CP
    End Sub


    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()

        ' Typ?.CPvlastna is Nothing when Typ is Nothing, which If treats as False, so documents
        ' without a type skip the copy.
        If Typ?.CPvlastna Then
            ' Copying happens only while the document has no parameters, so later saves do not
            ' duplicate them.
            If Parametre.Count = 0 Then
                ' Picks the first item whose stock card is a tKartaSkladova with
                ' NaCpKalkulovatAkoSadu set; further such items are ignored.
                Dim Polozka As tPolCPCD = Polozky.Cast(Of tPolCPCD).FirstOrDefault(Function(p) TypeOf p.SkladKarta Is tKartaSkladova AndAlso CType(p.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu)
                If Polozka IsNot Nothing AndAlso (Polozka.SkladKarta.Parametre.Count <> 0) Then
                    ' Each parameter of that card is copied into a new tKatalogParameter in the
                    ' same unit of work. The copy is attached to this quotation through CenPon and
                    ' to no catalog, with its Parameter and Hodnota carried over.
                    For Each PKE As tKatalogParameter In Polozka.SkladKarta.Parametre
                        Dim NewPar As New tKatalogParameter(Uow)
                        NewPar.Katalog = Nothing
                        NewPar.CenPon = Me
                        NewPar.Parameter = CType(PKE.GetMemberValue("Parameter"), tParameterPolozka)
                        NewPar.Hodnota = PKE.Hodnota
                        Parametre.Add(NewPar)
                    Next
                End If
            End If
        End If
    End Sub

End Class
