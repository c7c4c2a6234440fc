' Defines persistent XPO records and one validator for the PAM application: a validator for
' accounting batches, job-evaluation factor rows, KurzArbeit statements and per-job wage splits.
' The validator registers two rules. One warns about a duplicate year and month while editing. The
' other blocks deletion of a batch whose accounting document is missing or already posted.
' NaplnFaktory creates fourteen evaluation factor rows, filling each row's weight, factor and
' maximum from shared lookup methods; the computed properties then read sibling rows under the
' same parent evaluation to derive the factor weight and weighted score.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
''' <summary>
''' Validation rules for tPamUctovnaDavka; each nested rule casts the business object it receives to
''' that type.
''' </summary>
Public Class tPamUctovnaDavkaValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Base initialisation runs first, then both rules are registered against this validator: the
    ''' duplicate-period rule on Mesiac and the delete rule on Deleted_FS.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaRokMesiac, Me)
        PridajPravidlo(New ValidaciaDeleteDoklad, Me)
    End Sub

    ''' <summary>
    ''' Warns when another batch already has the same combination of Rok and Mesiac.
    ''' </summary>
    Public Class ValidaciaRokMesiac
        Inherits ValidacnePravidlo

        Sub New()
            Me.PropertyName = NameOf(tPamUctovnaDavka.Mesiac)
        End Sub

        ''' <summary>
        ''' Called at the start of each validation so the message and severity of an earlier run do
        ''' not carry over.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Duplicitné obdobie"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' The rule starts in the failing state, a warning with the duplicate message, and only
            ' a passing check clears TypChyby to None below, so an early False return leaves the
            ' warning in place.
            Me.NastavDefaultChybu()
            Dim ctov As tPamUctovnaDavka = CType(BussinessObjekt, tPamUctovnaDavka)

            ' Records that are not in edit mode pass without any duplicate lookup.
            If BussinessObjekt.EditMod = False Then Return True
            ' Both column names are passed together, so only the pair must be unique: a second row
            ' with the same year and month fails, while the same year with another month passes.
            If BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tPamUctovnaDavka.Rok),
                                                        NameOf(tPamUctovnaDavka.Mesiac)) = False Then Return False

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Delete rule with Critical severity: a batch can be deleted only when it has an accounting
    ''' document that is not yet posted.
    ''' </summary>
    Public Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete

        Sub New()
            MyBase.PropertyName = "Deleted_FS"
            MyBase.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim ctov As tPamUctovnaDavka = CType(BussinessObjekt, tPamUctovnaDavka)

            ' A batch without a document is refused with a generic document error rather than
            ' treated as deletable.
            If ctov.UctDoklad Is Nothing Then
                MyBase.Sprava = "Chyba, doklad!"
                Return False
            End If

            ' Once the linked document is posted (Zauctovane), deletion is refused with the
            ' message that the batch was posted.
            If ctov.UctDoklad.Zauctovane Then
                MyBase.Sprava = "Účtovná dávka bola zaúčtovaná!"
                Return False
            End If

            Return True
        End Function
    End Class

End Class
''' <summary>
''' One row of a job evaluation: a subfactor with its own weight, its group factor, the chosen
''' codebook rating and values derived from these. Rows hang under a tPamHodnotenie through the
''' PamHodnotenie-HodnotenieFaktory association, and several computed values depend on the sibling
''' rows there.
''' </summary>
Public Class tPamHodnotenieFaktory
    Inherits XpoEcoSun

#Region "Lokalizovatelnost"

    ''' <summary>
    ''' Shared per type and marked NonPersistent so XPO maps no column for it; one form type applies
    ''' to all instances.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

#End Region

    Private _faktor As enumFaktor
    Private _subFaktor As enumSubFaktor
    ''' <summary>
    ''' The subfactor's own weight, set by NaplnFaktory through DajVahu; VahaFaktoru is derived from
    ''' these weights across sibling rows.
    ''' </summary>
    Private _vaha As Decimal
    Private _hodnotenie As tCisPamHodnotenie
    Private _maximalnaHodnota As Decimal
    Private _vazeneHodnotenieSpolu As Decimal
    Private _pamHodnotenie As tPamHodnotenie

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(Faktor), "Faktor"), ShowInGrid()>
    Public Property Faktor As enumFaktor
        Get
            Return _faktor
        End Get
        Set(value As enumFaktor)
            SetPropertyValue(NameOf(Faktor), _faktor, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(SubFaktor), "Subfaktor"), ShowInGrid()>
    Public Property SubFaktor As enumSubFaktor
        Get
            Return _subFaktor
        End Get
        Set(value As enumSubFaktor)
            SetPropertyValue(NameOf(SubFaktor), _subFaktor, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(Vaha), "Váha"), ShowInGrid()>
    Public Property Vaha As Decimal
        Get
            Return _vaha
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vaha), _vaha, value)
        End Set
    End Property

    ''' <summary>
    ''' Rating taken from the tCisPamHodnotenie codebook; its Uroven drives VazeneHodnotenie, and
    ''' NaplnFaktory preselects the entry with Uroven 0 for the row's subfactor.
    ''' </summary>
    <DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(tPamHodnotenieFaktory.Hodnotenie), "SK číselník-hodnotenie"), ShowInGrid()>
    Public Property Hodnotenie As tCisPamHodnotenie
        Get
            Return _hodnotenie
        End Get
        Set(value As tCisPamHodnotenie)
            SetPropertyValue(NameOf(Hodnotenie), _hodnotenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Not stored; each read queries the codebook again, so every grid refresh runs one query per
    ''' row that has a rating.
    ''' </summary>
    <DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(MaximalnaUroven), "Max. úroveň"), ShowInGrid()>
    Public ReadOnly Property MaximalnaUroven As Integer
        Get
            Return DajMaximalnuUroven(SubFaktor)
        End Get

    End Property

    ''' <summary>
    ''' Stored value that NaplnFaktory fills once as the weight times 10 (Vedomosti: 12 gives 120);
    ''' changing Vaha later does not update it.
    ''' </summary>
    <DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(MaximalnaHodnota), "Max. hodnota"), ShowInGrid()>
    Public Property MaximalnaHodnota As Decimal
        Get
            Return _maximalnaHodnota
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MaximalnaHodnota), _maximalnaHodnota, value)
        End Set
    End Property

    ''' <summary>
    ''' Not stored: ten times the sum of Vaha over all rows of the same parent that share this row's
    ''' Faktor.
    ''' </summary>
    <DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(VahaFaktoru), "Váha faktoru"), ShowInGrid()>
    Public ReadOnly Property VahaFaktoru As Decimal
        Get
            Return DajVahuFaktoru(Hodnotenie, Faktor)
        End Get
    End Property

    <DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(VazeneHodnotenie), "Vážené hodnotenie"), ShowInGrid()>
    Public ReadOnly Property VazeneHodnotenie As Decimal
        Get
            ' With a positive VahaFaktoru the expression equals Uroven times 10 in exact
            ' arithmetic, because the factor weight cancels out. After NaplnFaktory the three
            ' Pracovné_podmienky rows of weight 5 give VahaFaktoru 150, so Uroven 3 yields 3 / 15
            ' * 150 = 30.
            Dim retvel As Decimal
            If Hodnotenie Is Nothing = False AndAlso VahaFaktoru > 0 Then
                'ak neexistuje hodnotenie alebo vaha faktoru je 0 
                'tak vazene hodnotenie je tiez 0
                'takze je mozne eliminovat to delenie nulov priklad : 
                'ak vaha faktoru je 0 tak DajVahuFaktoru(Hodnotenie, Faktor) / 10 -> delenie nulov potom by bolo
                retvel = ((Hodnotenie.Uroven) / (VahaFaktoru / 10)) * VahaFaktoru
            Else
                retvel = 0
            End If

            Return retvel
        End Get
    End Property

    ''' <summary>
    ''' Persisted total; unlike VazeneHodnotenie, it is not computed anywhere in this class.
    ''' </summary>
    <DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(VazeneHodnotenieSpolu), "Váž. hodnotenie spolu"), ShowInGrid()>
    Public Property VazeneHodnotenieSpolu As Decimal
        Get
            Return _vazeneHodnotenieSpolu
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VazeneHodnotenieSpolu), _vazeneHodnotenieSpolu, value)
        End Set
    End Property

    ''' <summary>
    ''' Supplies an empty string as this row's log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Many-to-one side of the association; the parent's Faktory collection is the other end, which
    ''' DajVahuFaktoru sums over, so the row must be attached to a parent before VahaFaktoru or
    ''' VazeneHodnotenie is read.
    ''' </summary>
    <Association("PamHodnotenie-HodnotenieFaktory", GetType(tPamHodnotenie))><DXDisplayName(GetType(tPamHodnotenieFaktory), "EcoSunDataRes", NameOf(PamHodnotenie), "Hodnotenie")>
    Public Property PamHodnotenie As tPamHodnotenie
        Get
            Return _pamHodnotenie
        End Get
        Set(value As tPamHodnotenie)
            SetPropertyValue(NameOf(PamHodnotenie), _pamHodnotenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns the highest Uroven among codebook entries for the given subfactor, or 0 while no
    ''' rating is chosen on this row.
    ''' </summary>
    Private Function DajMaximalnuUroven(ByVal in_SubFaktor As enumSubFaktor) As Integer
        Dim maxUroven As Integer = 0

        If Me Is Nothing = False AndAlso Hodnotenie Is Nothing = False Then
            Dim qrHodnotenie As New List(Of tCisPamHodnotenie)

            ' Queries the codebook through this row's unit of work and keeps only entries of the
            ' requested subfactor before taking the maximum.
            qrHodnotenie = (From r In New XPQuery(Of tCisPamHodnotenie)(Me.Uow) Select r).Where(Function(x) x.SubFaktor = in_SubFaktor).ToList

            maxUroven = qrHodnotenie.Select(Function(d) d).Max(Function(s) s.Uroven)
        End If

        Return maxUroven
    End Function

    ''' <summary>
    ''' Sums Vaha over the parent's Faktory rows with the given factor and scales the sum by 10;
    ''' after NaplnFaktory the four Zložitosť rows give (12+7+7+7)*10 = 330.
    ''' </summary>
    Private Function DajVahuFaktoru(ByVal in_Hodnotenie As tCisPamHodnotenie, ByVal in_Faktor As enumFaktor) As Decimal
        Dim sucetVah As Decimal = PamHodnotenie.Faktory.Cast(Of tPamHodnotenieFaktory).Where(Function(x) x.Faktor = in_Faktor).Sum(Function(s) s.Vaha)
        Return sucetVah * 10
    End Function

    ''' <summary>
    ''' Creates one row for each subfactor value from 1 to 14 under the given evaluation in the
    ''' given unit of work; nothing is committed here. A null evaluation returns without creating
    ''' rows. Calling it twice for the same evaluation adds a second set of fourteen rows, which
    ''' doubles every VahaFaktoru for that parent.
    ''' </summary>
    Public Shared Sub NaplnFaktory(ByRef in_Uow As UnitOfWorkEcoSun, ByRef in_PamHodnotenie As tPamHodnotenie)
        If in_PamHodnotenie Is Nothing = True Then Exit Sub

        For infakt As Integer = 1 To 14
            Dim polozka As New tPamHodnotenieFaktory(in_Uow)
            polozka.PamHodnotenie = in_PamHodnotenie
            polozka.SubFaktor = CType(infakt, enumSubFaktor)
            polozka.Faktor = DajFaktor(CType(infakt, enumSubFaktor))
            polozka.Vaha = DajVahu(CType(infakt, enumSubFaktor))
            ' DajVahu is called again for the maximum, so MaximalnaHodnota on a new row is always
            ' ten times its Vaha.
            polozka.MaximalnaHodnota = dajMaximalnuHodnotu(DajVahu(CType(infakt, enumSubFaktor)))

            ' Looks up the codebook entry for this subfactor at level 0 as the starting rating; if
            ' none exists, the row keeps no rating and its VazeneHodnotenie stays 0.
            Dim cisHodnotenie As tCisPamHodnotenie = in_Uow.FindObject(Of tCisPamHodnotenie)(CriteriaOperator.Parse($"{NameOf(tCisPamHodnotenie.SubFaktor)}=? And {NameOf(tCisPamHodnotenie.Uroven)}=?", polozka.SubFaktor, 0))

            If cisHodnotenie Is Nothing = False Then
                polozka.Hodnotenie = cisHodnotenie
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fixed weight per subfactor. The fourteen listed weights add up to 100: 33 for the four skill
    ''' subfactors, then 21, 31 and 15 for the other groups. Any unlisted value returns 0.
    ''' </summary>
    Public Shared Function DajVahu(ByVal in_SubFaktor As enumSubFaktor) As Decimal
        Dim retVaha As Decimal = 0

        Select Case in_SubFaktor
            Case enumSubFaktor.Vedomosti : retVaha = 12
            Case enumSubFaktor.Komunikačné_zručnosti : retVaha = 7
            Case enumSubFaktor.Fyzické_zručnosti : retVaha = 7
            Case enumSubFaktor.Plánovacie_zručnosti : retVaha = 7

            Case enumSubFaktor.Fyzická_namáhavosť : retVaha = 7
            Case enumSubFaktor.Mentálna_namáhavosť : retVaha = 7
            Case enumSubFaktor.Emocionálna_namáhavosť : retVaha = 7

            Case enumSubFaktor.Zodpovednosť_ľudia_riadenie : retVaha = 9
            Case enumSubFaktor.Zodpovednosť_finančne_prostriedky : retVaha = 8
            Case enumSubFaktor.Zodpovednosť_hmotné_hodnoty : retVaha = 7
            Case enumSubFaktor.Zodpovednosť_informácie_dokumentáciu : retVaha = 7

            Case enumSubFaktor.Fyzické_prostredie : retVaha = 5
            Case enumSubFaktor.Organizačné_podmienky : retVaha = 5
            Case enumSubFaktor.Psychosociálne_riziká : retVaha = 5
        End Select

        Return retVaha
    End Function

    ''' <summary>
    ''' Groups the fourteen subfactors into four factors, taking 4, 3, 4 and 3 of them in the order
    ''' listed; any other value returns neuvedený.
    ''' </summary>
    Public Shared Function DajFaktor(ByVal in_SubFaktor As enumSubFaktor) As enumFaktor
        Dim retFaktor As enumFaktor = enumFaktor.neuvedený
        Select Case in_SubFaktor
            Case enumSubFaktor.Vedomosti, enumSubFaktor.Komunikačné_zručnosti, enumSubFaktor.Fyzické_zručnosti, enumSubFaktor.Plánovacie_zručnosti
                retFaktor = enumFaktor.Zložitosť
            Case enumSubFaktor.Fyzická_namáhavosť, enumSubFaktor.Mentálna_namáhavosť, enumSubFaktor.Emocionálna_namáhavosť
                retFaktor = enumFaktor.Úroveň_oblasť_zodpovednosti
            Case enumSubFaktor.Zodpovednosť_ľudia_riadenie, enumSubFaktor.Zodpovednosť_finančne_prostriedky, enumSubFaktor.Zodpovednosť_hmotné_hodnoty, enumSubFaktor.Zodpovednosť_informácie_dokumentáciu
                retFaktor = enumFaktor.Snaha_náročnosť_pozície
            Case enumSubFaktor.Fyzické_prostredie, enumSubFaktor.Organizačné_podmienky, enumSubFaktor.Psychosociálne_riziká
                retFaktor = enumFaktor.Pracovné_podmienky
        End Select

        Return retFaktor
    End Function

    ''' <summary>
    ''' Maximum attainable value of a subfactor, ten times its weight, on the same scale as
    ''' VahaFaktoru.
    ''' </summary>
    Public Shared Function dajMaximalnuHodnotu(ByVal in_Vaha As Decimal) As Decimal
        Return in_Vaha * 10
    End Function
End Class

''' <summary>
''' Monthly KurzArbeit statement for one employment relationship: obstacle, worked and restricted
''' hours, average hourly earnings, obstacle days and the compensation paid. Its attributes register
''' it as a codebook-type table of the PAM application.
''' </summary>
<NazovTabulky("Výkaz KurzArbeit", "Výkaz KurzArbeit")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<Aplikacia(eAplikaciaTyp.PAM)>
Public Class tPamVykazKurzArbeit
    Inherits XpoEcoSun
#Region "Lokalizovatelnost"

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

#End Region

    Private _pracovnyPomer As tPamPracovnyPomer
    Private _rok As Int32
    Private _mesiac As Int32
    Private _priemernyHodZarobok As Decimal
    Private _pocetHodPrekazky As Decimal
    Private _pocetHodOdpracovanych As Decimal
    Private _pocetHodObmedzenia As Decimal
    Private _obmedzeniaRozpis As String
    Private _vyplatenaNahrada As Decimal
    Private _pocetDniPrekazky As Int32
    Private _zamok As Boolean

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(PracovnyPomer), "Pracovný pomer")>
    Public Property PracovnyPomer As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue(NameOf(PracovnyPomer), _pracovnyPomer, value)
        End Set
    End Property

    ''' <summary>
    ''' Indexed so lookups by period use the index; Rok and Mesiac together identify the month, and
    ''' nothing in this class enforces one statement per employment and month.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(Rok), "Rok")>
    <Indexed>
    Public Property Rok As Int32
        Get
            Return _rok
        End Get
        Set(value As Int32)
            SetPropertyValue(NameOf(Rok), _rok, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(Mesiac), "Mesiac")>
    <Indexed>
    Public Property Mesiac As Int32
        Get
            Return _mesiac
        End Get
        Set(value As Int32)
            SetPropertyValue(NameOf(Mesiac), _mesiac, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(PriemernyHodZarobok), "Priemerný hod. zárobok")>
    Public Property PriemernyHodZarobok As Decimal
        Get
            Return _priemernyHodZarobok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PriemernyHodZarobok), _priemernyHodZarobok, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(PocetHodPrekazky), "Počet hod. prekážky")>
    Public Property PocetHodPrekazky As Decimal
        Get
            Return _pocetHodPrekazky
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PocetHodPrekazky), _pocetHodPrekazky, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(PocetHodOdpracovanych), "Počet odprac. hodín")>
    Public Property PocetHodOdpracovanych As Decimal
        Get
            Return _pocetHodOdpracovanych
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PocetHodOdpracovanych), _pocetHodOdpracovanych, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(PocetHodObmedzenia), "Počet hodín obmedzenia")>
    Public Property PocetHodObmedzenia As Decimal
        Get
            Return _pocetHodObmedzenia
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PocetHodObmedzenia), _pocetHodObmedzenia, value)
        End Set
    End Property

    ''' <summary>
    ''' Limited to 250 characters in the mapped column.
    ''' </summary>
    <Size(250), ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(ObmedzeniaRozpis), "Obmedzenia - rozpis")>
    Public Property ObmedzeniaRozpis As String
        Get
            Return _obmedzeniaRozpis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObmedzeniaRozpis), _obmedzeniaRozpis, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(VyplatenaNahrada), "Vyplatená náhrada")>
    Public Property VyplatenaNahrada As Decimal
        Get
            Return _vyplatenaNahrada
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VyplatenaNahrada), _vyplatenaNahrada, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(PocetDniPrekazky), "Počet dní prekážky")>
    Public Property PocetDniPrekazky As Int32
        Get
            Return _pocetDniPrekazky
        End Get
        Set(value As Int32)
            SetPropertyValue(NameOf(PocetDniPrekazky), _pocetDniPrekazky, value)
        End Set
    End Property

    ''' <summary>
    ''' The combined flags make this a default grid column that starts hidden.
    ''' </summary>
    <ShowInGrid(InGrid.Defaultne Or InGrid.Skryte)>
    <DXDisplayName(GetType(tPamVykazKurzArbeit), "EcoSunDataRes", NameOf(Zamok), "Zámok záznamu")>
    Public Property Zamok As Boolean
        Get
            Return _zamok
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Zamok), _zamok, value)
        End Set
    End Property

    ''' <summary>
    ''' Supplies an empty string as the log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
 
End Class

''' <summary>
''' Share of one employment's monthly wage assigned to a job (tPripad): hours, percent, wage and
''' employer contributions, plus their total. Implementing iObdobie lets period-generic code read
''' the year and month through the interface.
''' </summary>
<NazovTabulky("Zákazka - PAM", "Zákazky - PAM")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<Aplikacia(eAplikaciaTyp.PAM)>
Public Class tPamZakazka
    Inherits XpoEcoSun
    Implements iObdobie

#Region "Lokalizovatelnost"

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

#End Region

    Private _rok As Integer
    Private _mesiac As Integer
    Private _pracPomer As tPamPracovnyPomer
    Private _zakazka As tPripad
    Private _pocetHodin As Decimal
    Private _percent As Decimal
    Private _mzdaZakazka As Decimal
    Private _odvodyZamestnavatel As Decimal

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Exposes the year as the iObdobie interface member, so the property name differs from the
    ''' field's plain name.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZakazka), "EcoSunDataRes", "Rok", "Rok")>
    <Indexed>
    Public Property iRok As Integer Implements iObdobie.iRok
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue("Rok", _rok, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZakazka), "EcoSunDataRes", "Mesiac", "Mesiac")>
    <Indexed>
    Public Property iMesiac As Integer Implements iObdobie.iMesiac
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue("Mesiac", _mesiac, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZakazka), "EcoSunDataRes", NameOf(PracPomer), "Pracovný pomer")>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _pracPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue(NameOf(PracPomer), _pracPomer, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZakazka), "EcoSunDataRes", NameOf(Zakazka), "Zákazka")>
    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set(value As tPripad)
            SetPropertyValue(NameOf(Zakazka), _zakazka, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZakazka), "EcoSunDataRes", NameOf(PocetHodin), "Počet hodín")>
    Public Property PocetHodin As Decimal
        Get
            Return _pocetHodin
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PocetHodin), _pocetHodin, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZakazka), "EcoSunDataRes", NameOf(Percent), "Percent")>
    Public Property Percent As Decimal
        Get
            Return _percent
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Percent), _percent, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZakazka), "EcoSunDataRes", NameOf(MzdaZakazka), "Mzda na zákazku")>
    Public Property MzdaZakazka As Decimal
        Get
            Return _mzdaZakazka
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MzdaZakazka), _mzdaZakazka, value)
        End Set
    End Property

    <ShowInGrid()>
    <DXDisplayName(GetType(tPamZakazka), "EcoSunDataRes", NameOf(OdvodyZamestnavatel), "Odvody zamestnávateľ")>
    Public Property OdvodyZamestnavatel As Decimal
        Get
            Return _odvodyZamestnavatel
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(OdvodyZamestnavatel), _odvodyZamestnavatel, value)
        End Set
    End Property

    ''' <summary>
    ''' PersistentAlias lets XPO evaluate the sum inside queries, filters and sorting as well as in
    ''' memory. EvaluateAlias runs the same expression here, so a wage of 1000 plus contributions of
    ''' 352 reads as 1352, and CDec converts the returned object to Decimal.
    ''' </summary>
    <ShowInGrid()>
    <PersistentAlias("MzdaZakazka+OdvodyZamestnavatel")>
    <DXDisplayName(GetType(tPamZakazka), "EcoSunDataRes", NameOf(MzdaSpolu), "Mzda spolu")>
    Public ReadOnly Property MzdaSpolu As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(MzdaSpolu)))
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
