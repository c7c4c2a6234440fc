' Partial class of the persistent case entity tPripad, stored through XPO; most properties write
' their backing fields through SetPropertyValue. The document collections follow one pattern: a
' non-persistent year string such as RokVE picks the unit of work (a per-year one from
' DatoveFunkcieEcosun.VytvorUOWPodlaRoka when set, otherwise the case's own Uow), and the
' collection getter then builds a new server-side collection filtered by this case's Oid. Callers
' must therefore set the year before reading the matching collection. Two read-only figures
' average Vynosy per related device and then per day of the case's open period. A self-association
' links a case to its parent and its sub-cases, and the note is kept as a delayed RTF value
' alongside a separately stored text value.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw
Imports DevExpress.Utils
Imports saxon_he_api_10_9.Saxon.Api
Imports System.Web
Imports DevExpress.Xpo
Imports System.ComponentModel

Partial Public Class tPripad
    Inherits XpoEcoSun
    Implements iOpravnenia
    Implements iBilancia
    Implements iSpravy

    ''' <summary>
    ''' SetPropertyValue stores the value in the backing field and raises XPO's change notification
    ''' so the object is marked modified; writing the field directly would skip that, and the change
    ''' would not be saved.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pro_tPripad_ZiskalOsoba_ZiskalOsoba_Caption", "Získal - osoba")>
    Public Property ZiskalOsoba As tOsoba
        Get
            Return _ziskalOsoba
        End Get
        Set
            SetPropertyValue("ZiskalOsoba", _ziskalOsoba, Value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed makes XPO create a database index on the column, which speeds lookups and filters on
    ''' the responsible user.
    ''' </summary>
    <Indexed()>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    <HromadnaZmenaPovolena("LoginMeno")>
    Public Property Zodpovedny As tUzivatel
        Get
            Return _Zodpovedny
        End Get
        Set
            SetPropertyValue("Zodpovedny", _Zodpovedny, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size makes XPO map the string to an unbounded text column instead of the default
    ''' fixed length; the value is hidden from grids.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Nie)>
    Public Property DalsiZodpovedni As String
        Get
            Return _dalsiZodpovedni
        End Get
        Set
            SetPropertyValue("DalsiZodpovedni", _dalsiZodpovedni, Value)
        End Set
    End Property
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DalsiZodpovedniText", "Ďalší zodpovední (multipole)")>
    Public Property DalsiZodpovedniText As String
        Get
            Return _dalsiZodpovedniText
        End Get
        Set
            SetPropertyValue("DalsiZodpovedniText", _dalsiZodpovedniText, Value)
        End Set
    End Property

    ''' <summary>
    ''' Unbounded text hidden from grids; nothing here parses or checks its content.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Nie)>
    Public Property SledujuOid As String
        Get
            Return _SledujuOid
        End Get
        Set
            SetPropertyValue("SledujuOid", _SledujuOid, Value)
        End Set
    End Property


    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Sleduje", "Sleduje")>
    Public Property Sleduje As String
        Get
            Return _Sleduje
        End Get
        Set
            SetPropertyValue("Sleduje", _Sleduje, Value)
        End Set
    End Property

    ''' <summary>
    ''' The setter does not clamp the value, so anything outside 0 to 100 is stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "HotovePercent", "Hotové %")>
    <ShowInGrid(InGrid.JeMIESTNE)>
    <HromadnaZmenaPovolena("")>
    Public Property HotovePercent As Integer
        Get
            Return _HotovePercent
        End Get
        Set
            SetPropertyValue("HotovePercent", _HotovePercent, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "tPripadDokoncene", "Dokončený")>
    <ShowInGrid(InGrid.JeMIESTNE)>
    <HromadnaZmenaPovolena("")>
    Public Property Dokoncene As Boolean
        Get
            Return _Dokoncene
        End Get
        Set
            SetPropertyValue("Dokoncene", _Dokoncene, Value)
        End Set
    End Property

    Private _VygenerovanaUloha As Boolean
    ''' <summary>
    ''' Written from its callers (Fields.VygenerovanaUloha; 014 KontrolaLicenciiElraRel sets it when it creates the
    ''' case's renewal task and filters on it, EditProjekt binds it): a task has been generated for the case.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "VygenerovanaUloha", "Vygenerovaná úloha")>
    Public Property VygenerovanaUloha As Boolean
        Get
            Return _VygenerovanaUloha
        End Get
        Set
            SetPropertyValue("VygenerovanaUloha", _VygenerovanaUloha, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.JeMIESTNE)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Uzavrete", "Uzavretý")>
    Public Property Uzavrete As Boolean
        Get
            Return _uzavrete
        End Get
        Set
            SetPropertyValue("Uzavrete", _uzavrete, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.JeMIESTNE)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Renewal", "Obnova")>
    Public Property Renewal As Boolean
        Get
            Return _renewal
        End Get
        Set
            SetPropertyValue("Renewal", _renewal, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.JeMIESTNE)>
    <GroupField("Doplnkové polia")>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "VygenerovaneOpakovanie", "Vygenerované opakovanie")>
    Public Property VygenerovaneOpakovanie As Boolean
        Get
            Return _VygenerovaneOpakovanie
        End Get
        Set
            SetPropertyValue("VygenerovaneOpakovanie", _VygenerovaneOpakovanie, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Stav", "Stav")>
    <GroupField("Kategorizácia")>
    <HromadnaZmenaPovolena("Stav")>
    Public Property Stav As tStavPripadu
        Get
            Return _Stav
        End Get
        Set
            SetPropertyValue("Stav", _Stav, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "StavUctovny", "Účt.stav")>
    <GroupField("Kategorizácia")>
    <ShowInGrid(InGrid.Nie)>
    Public Property StavUctovny As tStavUctovny
        Get
            Return _stavUctovny
        End Get
        Set(ByVal Value As tStavUctovny)
            SetPropertyValue("StavUctovny", _stavUctovny, Value)
        End Set
    End Property

#Region "Zmluvy"
    ''' <summary>
    ''' Each read builds a new collection in the case's Session, holding contracts whose Zakazka is
    ''' this case, so two reads give two independent collections.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Zmluvy", "Zmluvy")>
    Public ReadOnly Property Zmluvy() As XPCollectionSun(Of tZmluva)
        Get
            Return New XPCollectionSun(Of tZmluva)(Me.Session, CriteriaOperator.Parse("Zakazka.Oid = ?", Me.Oid))
        End Get
    End Property
#End Region

#Region "tabulkové časti podriadených dokladov"

    ''' <summary>
    ''' Not persisted; it only chooses which year's unit of work the VE getter below reads from, so
    ''' it must be set before VE is read.
    ''' </summary>
    <NonPersistent()>
    Public Property RokVE As String

    'Výdajky, nákupy, faktúry...etc
    <ServerCollectionTyp(GetType(tDokladVE))>
    Public ReadOnly Property VE() As XPServerCollectionSourceSun
        Get
            ' Starts from the case's own unit of work; a non-empty RokVE swaps in the unit of work
            ' for that year.
            Dim LS_uow As UnitOfWorkEcoSun
            LS_uow = Me.Uow
            If Not RokVE.IsEmpty Then LS_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, RokVE, eAplikaciaTyp.EcoSun, "1")
            Dim Krit1, krit2, kritsum As CriteriaOperator
            ' Matches documents whose header Zakazka is this case; NameOf keeps the Oid part tied
            ' to the base class property.
            Krit1 = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zakazka", NameOf(XpoEcoSun.Oid)), Me.Oid)
            ' The bracket syntax is an XPO collection condition: true when at least one item in
            ' Polozky points to this case, even if the header points elsewhere.
            krit2 = CriteriaOperator.Parse("Polozky[Zakazka.Oid == ?]", Me.Oid)
            ' With Or, a document qualifies through its header or through any of its items, so one
            ' listed through both appears once.
            kritsum = GroupOperator.Combine(GroupOperatorType.Or, Krit1, krit2)
            ' The filter uses this case's Oid even in another year's unit of work, so it matches
            ' documents there whose Zakazka holds the same Oid.
            Dim coll As New XPServerCollectionSourceSun(LS_uow, GetType(tDokladVE), kritsum, True)

            Return coll
        End Get
    End Property


    ''' <summary>
    ''' Not persisted; selects the year for VI in the same way RokVE does for VE.
    ''' </summary>
    <NonPersistent()>
    Public Property RokVI As String
    <ServerCollectionTyp(GetType(tDokladVI))>
    Public ReadOnly Property VI() As XPServerCollectionSourceSun
        Get
            Dim LS_uow As UnitOfWorkEcoSun
            LS_uow = Me.Uow
            ' The year lookup passes the case's AplikaciaData, so the per-year unit of work
            ' belongs to the same application data.
            If Not RokVI.IsEmpty Then LS_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokVI, eAplikaciaTyp.EcoSun, "1")
            Dim Krit1, krit2, kritsum As CriteriaOperator
            Krit1 = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zakazka", NameOf(XpoEcoSun.Oid)), Me.Oid)
            ' Same header-or-any-item rule as VE, applied to tDokladVI.
            krit2 = CriteriaOperator.Parse("Polozky[Zakazka.Oid == ?]", Me.Oid)
            kritsum = GroupOperator.Combine(GroupOperatorType.Or, Krit1, krit2)
            Return New XPServerCollectionSourceSun(LS_uow, GetType(tDokladVI), kritsum, True)
        End Get
    End Property

    ''' <summary>
    ''' Not persisted; selects the year for PE.
    ''' </summary>
    <NonPersistent()>
    Public Property RokPE As String
    <ServerCollectionTyp(GetType(tDokladPE))>
    Public ReadOnly Property PE() As XPServerCollectionSourceSun
        Get
            Dim LS_uow As UnitOfWorkEcoSun
            LS_uow = Me.Uow
            If Not RokPE.IsEmpty Then LS_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokPE, eAplikaciaTyp.EcoSun, "1")

            Dim Krit1, krit2, kritsum As CriteriaOperator
            Krit1 = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zakazka", NameOf(XpoEcoSun.Oid)), Me.Oid)
            krit2 = CriteriaOperator.Parse("Polozky[Zakazka.Oid == ?]", Me.Oid)
            ' Header-or-any-item filter, as in VE.
            kritsum = GroupOperator.Combine(GroupOperatorType.Or, Krit1, krit2)
            Return New XPServerCollectionSourceSun(LS_uow, GetType(tDokladPE), kritsum, True)
        End Get
    End Property

    ''' <summary>
    ''' Not persisted; selects the year for PI.
    ''' </summary>
    <NonPersistent()>
    Public Property RokPI As String
    <ServerCollectionTyp(GetType(tDokladPI))>
    Public ReadOnly Property PI() As XPServerCollectionSourceSun
        Get
            Dim LI_uow As UnitOfWorkEcoSun
            LI_uow = Me.Uow
            If Not RokPI.IsEmpty Then LI_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokPI, eAplikaciaTyp.EcoSun, "1")

            Dim Krit1, krit2, kritsum As CriteriaOperator
            Krit1 = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zakazka", NameOf(XpoEcoSun.Oid)), Me.Oid)
            krit2 = CriteriaOperator.Parse("Polozky[Zakazka.Oid == ?]", Me.Oid)
            kritsum = GroupOperator.Combine(GroupOperatorType.Or, Krit1, krit2)
            ' Same combined filter as VE, applied to tDokladPI through the chosen unit of work.
            Return New XPServerCollectionSourceSun(LI_uow, GetType(tDokladPI), kritsum, True)

        End Get
    End Property

    ''' <summary>
    ''' Not persisted; selects the year for Pol.
    ''' </summary>
    <NonPersistent()>
    Public Property RokPol As String
    <ServerCollectionTyp(GetType(tPolFS))>
    Public ReadOnly Property Pol() As XPServerCollectionSourceSun
        Get
            Dim lp_uow As UnitOfWorkEcoSun = Uow
            If Not RokPol.IsEmpty Then
                lp_uow = DirectCast(DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokPol, eAplikaciaTyp.EcoSun, "1"), UnitOfWorkEcoSun)
                ' Falls back to the case's own unit of work when the year lookup returns Nothing,
                ' so the collection is always built on some unit of work.
                If lp_uow Is Nothing Then lp_uow = Uow
            End If
            ' Item rows are filtered directly on their own Zakazka, with no header condition;
            ' NameOf keeps the criterion valid if the property is renamed.
            Return New XPServerCollectionSourceSun(lp_uow, GetType(tPolFS), CriteriaOperator.Parse($"{NameOf(tPolFS.Zakazka)} = ?", Me.Oid), False)
        End Get
    End Property

    ''' <summary>
    ''' Not persisted; selects the year for PolOPF.
    ''' </summary>
    <NonPersistent()>
    Public Property RokPolOPF As String
    <ServerCollectionTyp(GetType(tPolOPF))>
    Public ReadOnly Property PolOPF() As XPServerCollectionSourceSun
        Get
            Dim lp_uow As UnitOfWorkEcoSun = Uow
            If Not RokPolOPF.IsEmpty Then
                lp_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokPolOPF, eAplikaciaTyp.EcoSun, "1")
                ' Same fallback as in Pol when no unit of work comes back for the year.
                If lp_uow Is Nothing Then lp_uow = Uow
            End If
            ' Direct Zakazka filter on tPolOPF items, as in Pol.
            Return New XPServerCollectionSourceSun(lp_uow, GetType(tPolOPF), CriteriaOperator.Parse($"{NameOf(tPolOPF.Zakazka)} = ?", Me.Oid), False)
        End Get
    End Property


    ''' <summary>
    ''' Not persisted; selects the year for ODPFV.
    ''' </summary>
    <NonPersistent()>
    Public Property RokODPFV As String
    <ServerCollectionTyp(GetType(tDokladODPFV))>
    Public ReadOnly Property ODPFV() As XPServerCollectionSourceSun
        Get
            Dim LS_uow As UnitOfWorkEcoSun
            LS_uow = Uow
            If Not RokODPFV.IsEmpty Then LS_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokODPFV, eAplikaciaTyp.EcoSun, "1")

            Dim Krit1, krit2, kritsum As CriteriaOperator
            Krit1 = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zakazka", NameOf(XpoEcoSun.Oid)), Me.Oid)
            krit2 = CriteriaOperator.Parse("Polozky[Zakazka.Oid == ?]", Me.Oid)
            ' Header-or-any-item filter, as in VE.
            kritsum = GroupOperator.Combine(GroupOperatorType.Or, Krit1, krit2)
            Return New XPServerCollectionSourceSun(LS_uow, GetType(tDokladODPFV), kritsum, True)
        End Get
    End Property

    ''' <summary>
    ''' Not persisted; selects the year for OVPFD.
    ''' </summary>
    <NonPersistent()>
    Public Property RokOVPFD As String
    <ServerCollectionTyp(GetType(tDokladOVPFD))>
    Public ReadOnly Property OVPFD() As XPServerCollectionSourceSun
        Get
            Dim LS_uow As UnitOfWorkEcoSun
            LS_uow = Uow
            If Not RokOVPFD.IsEmpty Then LS_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokOVPFD, eAplikaciaTyp.EcoSun, "1")

            Dim Krit1, krit2, kritsum As CriteriaOperator
            Krit1 = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zakazka", NameOf(XpoEcoSun.Oid)), Me.Oid)
            krit2 = CriteriaOperator.Parse("Polozky[Zakazka.Oid == ?]", Me.Oid)
            ' Header-or-any-item filter, as in VE.
            kritsum = GroupOperator.Combine(GroupOperatorType.Or, Krit1, krit2)
            Return New XPServerCollectionSourceSun(LS_uow, GetType(tDokladOVPFD), kritsum, True)
        End Get
    End Property

    'cisp prijemka
    <NonPersistent()>
    Public Property RokCP As String
    ''' <summary>
    ''' Unlike VE, only the document header's Zakazka is checked; items are not searched.
    ''' </summary>
    <ServerCollectionTyp(GetType(tDokladCP))>
    Public ReadOnly Property CP() As XPServerCollectionSourceSun
        Get
            'request #2062 - vkladanie dokladov s webu
            Dim LS_uow As UnitOfWorkEcoSun
            LS_uow = Me.Uow
            If Not RokCP.IsEmpty Then LS_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokCP, eAplikaciaTyp.EcoSun, "1")
            ' A document linked to this case only through its items is not listed here.
            Return New XPServerCollectionSourceSun(LS_uow, GetType(tDokladCP), CriteriaOperator.Parse("Zakazka.Oid = ?", Me.Oid), True)

        End Get
    End Property

    'cisp dodlhy listok
    <NonPersistent()>
    Public Property RokCD As String
    ''' <summary>
    ''' Header-only filter, as in CP.
    ''' </summary>
    <ServerCollectionTyp(GetType(tDokladCD))>
    Public ReadOnly Property CD() As XPServerCollectionSourceSun
        Get
            Dim LS_uow As UnitOfWorkEcoSun
            LS_uow = Me.Uow
            If Not RokCD.IsEmpty Then LS_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokCD, eAplikaciaTyp.EcoSun, "1")
            ' Documents whose Zakazka is this case, in the chosen year's unit of work.
            Return New XPServerCollectionSourceSun(LS_uow, GetType(tDokladCD), CriteriaOperator.Parse("Zakazka.Oid = ?", Me.Oid), True)

        End Get
    End Property

    'Stavy karty
    <NonPersistent()>
    Public Property RokStavyKariet As String
    ''' <summary>
    ''' Card state rows are linked through their Pripad property, not Zakazka.
    ''' </summary>
    <ServerCollectionTyp(GetType(tKartaStavPripad))>
    Public ReadOnly Property StavyKariet() As XPServerCollectionSourceSun
        Get
            Dim LS_uow As UnitOfWorkEcoSun
            LS_uow = Me.Uow
            If Not RokStavyKariet.IsEmpty Then LS_uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokStavyKariet, eAplikaciaTyp.EcoSun, "1")
            ' Filters on Pripad.Oid, so only rows pointing at this case are returned.
            Return New XPServerCollectionSourceSun(LS_uow, GetType(tKartaStavPripad), CriteriaOperator.Parse("Pripad.Oid = ?", Me.Oid), False)
        End Get
    End Property


#End Region

    ''' <summary>
    ''' Computed on every read and never stored, so it reflects the current device count and Vynosy.
    ''' </summary>
    <NonPersistent()>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PriemernyVynos", "Priemerný výnos na 1 obrazovku")>
    <GroupField("Brarotor")>
    <ShowInGrid(InGrid.JeMIESTNE)>
    Public ReadOnly Property PriemernyVynos As Decimal
        Get
            ' Nothing for a Decimal is zero, so both variables start at 0.
            Dim lp_priemer, lp_pocobr As Decimal
            lp_priemer = Nothing
            lp_pocobr = Nothing
            lp_pocobr = SuvisiaceZariadenia.Count
            ' Comparing with Nothing tests for zero: with no related devices the whole Vynosy is
            ' returned, which avoids dividing by zero.
            If lp_pocobr = Nothing Then
                lp_priemer = Vynosy
            Else
                ' For example, Vynosy 1200 with 3 related devices gives 400.
                lp_priemer = Vynosy / lp_pocobr
            End If
            Return lp_priemer
        End Get
    End Property

    ''' <summary>
    ''' Derived from PriemernyVynos and the open and close dates; it stays 0 when the dates are
    ''' unusable.
    ''' </summary>
    <NonPersistent()>
    <ShowInGrid(InGrid.JeMIESTNE)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PriemernyVynosDen", "Priemerný výnos na 1 deň")>
    <GroupField("Brarotor")>
    Public ReadOnly Property PriemernyVynosDen As Decimal
        Get
            Dim lp_priemer As Decimal
            lp_priemer = Nothing


            ' Nothing for a Date is the default value, so both dates must be set and the close
            ' must not precede the open; otherwise the result is 0.
            If DatumOtvorenia <> Nothing AndAlso DatumUzavretia <> Nothing AndAlso DatumOtvorenia <= DatumUzavretia Then

                ' The + 1 counts both the opening and the closing day, so a case opened and closed
                ' on the same day counts as 1 day.
                Dim lp_pocDni As Long = DateAndTime.DateDiff(DateInterval.Day, DatumOtvorenia, DatumUzavretia) + 1

                ' PriemernyVynos is read again here, which recounts the devices. Example: average
                ' 400, opened on the 1st and closed on the 10th, gives 9 + 1 = 10 days and 40 per
                ' day; a zero or negative average leaves 0.
                If PriemernyVynos > 0 AndAlso lp_pocDni > 0 Then lp_priemer = PriemernyVynos / lp_pocDni
            End If


            Return lp_priemer
        End Get
    End Property
    'enumPriorita

    <ShowInGrid(InGrid.JeMIESTNE)>
    <GroupField("Kategorizácia")>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Priorita", "Priorita")>
    Public Property Priorita As EnumPriorita
        Get
            Return _Priorita
        End Get
        Set
            SetPropertyValue("Priorita", _Priorita, Value)
        End Set

    End Property


    '#2007 Schvaľovanie > STAV -BODY 01-13
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "StavSchvalovania", "Stav schvaľovania")>
    <GroupField("Schvaľovanie")>
    Public Property StavSchvalovania As eStavSchvalovania
        Get
            Return _StavSchvalovania
        End Get
        Set(ByVal Value As eStavSchvalovania)
            SetPropertyValue("StavSchvalovania", _StavSchvalovania, Value)
        End Set
    End Property


    <ShowInGrid(InGrid.JeMIESTNE)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "SchvalovanieDatum", "Dátum schválenia")>
    <GroupField("Schvaľovanie")>
    Public Property SchvalovanieDatum As Date
        Get
            Return _SchvalovanieDatum
        End Get
        Set
            SetPropertyValue("SchvalovanieDatum", _SchvalovanieDatum, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PoslednySchvalovatel", "Posledný schvaľovateľ")>
    <GroupField("Schvaľovanie")>
    Public Property PoslednySchvalovatel As tUzivatel
        Get
            Return _PoslednySchvalovatel
        End Get
        Set
            SetPropertyValue("PoslednySchvalovatel", _PoslednySchvalovatel, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "AktualnySchvalovatel", "Aktuálny schvaľovateľ")>
    <GroupField("Schvaľovanie")>
    Public Property AktualnySchvalovatel As tUzivatel
        Get
            Return _AktualnySchvalovatel
        End Get
        Set
            SetPropertyValue("AktualnySchvalovatel", _AktualnySchvalovatel, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Partner", "Partner")>
    <GroupField("Kategorizácia")>
    Public Property Partner As tOrganizacia
        Get
            Return _Partner
        End Get
        Set(ByVal Value As tOrganizacia)
            SetPropertyValue("Partner", _Partner, Value)
        End Set
    End Property
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "SuvisiacaOrganizacia", "Súvisiaca Organizácia")>
    <GroupField("Kategorizácia")>
    Public Property SuvisiacaOrganizacia As tSuvisiacaOrganizacia
        Get
            Return _SuvisiacaOrganizacia
        End Get
        Set(ByVal Value As tSuvisiacaOrganizacia)
            SetPropertyValue("SuvisiacaOrganizacia", _SuvisiacaOrganizacia, Value)
        End Set
    End Property


    'Výberová podmienka prípad
    ''' <summary>
    ''' Both ends of this link use the association name "Pripad-Pripad", and XPO pairs them by
    ''' that name, so renaming one end breaks the link. Setting Pripad on a case places it in
    ''' the parent's PodPripady.
    ''' </summary>
    <Association("Pripad-Pripad", GetType(tPripad))>
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Pripad", "Projekt")>
    <GroupField("Kategorizácia")>
    Public Property Pripad As tPripad
        Get
            Return _Pripad
        End Get
        Set
            SetPropertyValue("Pripad", _Pripad, Value)
        End Set
    End Property

    'Výberová podmienka pod prípady
    <Association("Pripad-Pripad", GetType(tPripad))>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PodPripady", "Pod prípady")>
    Public ReadOnly Property PodPripady() As XPCollectionSun
        Get
            ' GetCollection takes the property name and returns the collection XPO keeps for the
            ' "Pripad-Pripad" association, that is, the cases whose Pripad is this one.
            Return GetCollection("PodPripady")
        End Get
    End Property

    '#2499 Poznámka v tPripad

    <DelayedAttribute("PoznamkaData")>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <RtfObsah>
    Public Property Poznamka() As String
        Get
            ' The note lives in the delayed holder PoznamkaData, which XPO loads only on first
            ' access; Convert.ToString turns a missing value into an empty string, never Nothing.
            Return Convert.ToString(PoznamkaData.Value)
        End Get
        Set(ByVal Value As String)
            PoznamkaData.Value = Value
            ' Setting Poznamka also passes the same value to SetRtfText with the PoznamkaText
            ' name, so both notes change together; setting PoznamkaText alone leaves Poznamka
            ' untouched.
            SetRtfText("PoznamkaText", Value)
        End Set
    End Property

    <DelayedAttribute("PoznamkaDataText")>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText() As String
        Get
            ' Unlike Poznamka, this cast returns Nothing when no text has been stored.
            Return CType(PoznamkaDataText.Value, String)
        End Get
        Set(ByVal Value As String)
            PoznamkaDataText.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain enum property stored through SetPropertyValue, grouped under Kategorizácia.
    ''' </summary>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DruhVtz", "Druh Vtz")>
    <GroupField("Kategorizácia")>
    Public Property DruhVtz As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set
            SetPropertyValue("DruhVtz", _druhVtz, Value)
        End Set
    End Property
End Class
