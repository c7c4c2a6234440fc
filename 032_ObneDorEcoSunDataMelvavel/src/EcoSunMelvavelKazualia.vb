' Two persisted XPO business objects, each carrying shared EditForm and GridForm types for the UI.
' tMelvavelKazualia is a record with yearly and register numbers, archive data and notes kept in
' rich and plain form. It also links to a plan, people and attachments, and has helpers that copy
' person and address data into separate info objects. tMelvavelDeti links a child to a parent. On
' save it writes that parent into the child's father or mother reference, and on delete it clears
' it. Non-persistent flags on both sides let one pass of that propagation be skipped.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

<Aplikacia(eAplikaciaTyp.tKazualia)>
Public Class tMelvavelKazualia
    Inherits XpoEcoSun

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The base constructor must run first so the session is attached. A new validator built
        ' from the session's application data is then registered in the global registry, and the
        ' returned instance is passed to InitValidator.
        Dim validator = Fw.Data.ValidatorGlobal.PridajValidator(New tMelvavelKazualiaValidator(session.AplikaciaData))
        InitValidator(validator)
    End Sub

    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Always empty, so these records contribute no text to the log.
            Return ""
        End Get
    End Property


    Private _jeVArchive As Boolean

    Private _cisloVArchive As String

    Private _typKazualie As EnumTypKazualie

    ''' <summary>
    ''' Shared across all instances and not stored. Code outside this class assigns the form types
    ''' used to edit or list these records.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Private _ChramKazualie As String
    <ShowInGrid(InGrid.Area)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "ChramKazualie", "Chrám kazuálie")>
    Public Property ChramKazualie() As String
        Get
            Return _ChramKazualie
        End Get
        Set(ByVal value As String)
            ' XPO's SetPropertyValue stores the value and raises the change notification, so the
            ' object is marked modified and saved with the unit of work.
            SetPropertyValue(Of String)("ChramKazualie", _ChramKazualie, value)
        End Set
    End Property

    Private _Rok As Integer
    <ShowInGrid(InGrid.Area)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok() As Integer
        Get
            Return _Rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Rok", _Rok, value)
        End Set
    End Property

    ''' <summary>
    ''' An integer number within the year. It is independent of the string EVidCislo below, and
    ''' nothing here keeps the two in sync.
    ''' </summary>
    Private _EvidencneCislo As Integer
    <ShowInGrid(InGrid.Area)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "EvidencneCislo", "Porad.číslo v roku.")>
    Public Property EvidencneCislo() As Integer
        Get
            Return _EvidencneCislo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("EvidencneCislo", _EvidencneCislo, value)
        End Set
    End Property

    Private _eVidCislo As String
    ''' <summary>
    ''' The display-name resource is looked up under tMelvavelOsoba, not this class.
    ''' </summary>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "EVidCislo", "Evidenčné číslo")>
    Public Property EVidCislo() As String
        Get
            Return _eVidCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("EVidCislo", _eVidCislo, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Area)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "TypKazualie", "Typ kazuálie")>
    Public Property TypKazualie() As EnumTypKazualie
        Get
            Return _typKazualie
        End Get
        Set(ByVal value As EnumTypKazualie)
            SetPropertyValue(Of EnumTypKazualie)("TypKazualie", _typKazualie, value)
        End Set
    End Property


    Private _Poznamka As String


    ''' <summary>
    ''' Rich text of unlimited length. Its plain-text form lives in PoznamkaText.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <RtfObsah()>
    Public Property Poznamka() As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka", _Poznamka, value)
            ' After the rich text is stored, SetRtfText derives plain text and writes it to
            ' PoznamkaText. The two stay aligned only when Poznamka is set through this setter.
            SetRtfText("PoznamkaText", value)
        End Set
    End Property

    ''' <summary>
    ''' XPO delayed storage: the value is fetched on first access, so the large plain-text column is
    ''' not loaded with every row.
    ''' </summary>
    Dim PoznamkaDataText As New XPDelayedProperty
    <Delayed("PoznamkaDataText")>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText() As String
        Get
            Return PoznamkaDataText.Value
        End Get
        Set(ByVal value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property

    Private _Poznamka2 As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Poznamka2", "Poznámka2")>
    Public Property Poznamka2() As String
        Get
            Return _Poznamka2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka2", _Poznamka2, value)
        End Set
    End Property

    Private _DatumZapisu As Date
    <ShowInGrid(InGrid.Area)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "DatumZapisu", "Dátum zápisu")>
    Public Property DatumZapisu() As Date
        Get
            Return _DatumZapisu
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumZapisu", _DatumZapisu, value)
        End Set
    End Property

    Private _DatumArchivu As Date
    <ShowInGrid(InGrid.Area)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "DatumArchivu", "Dátum zápisu do archivu")>
    Public Property DatumArchivu() As Date
        Get
            Return _DatumArchivu
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("DatumArchivu", _DatumArchivu, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Area)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "JeVArchive", "Je zapisane v archive")>
    Public Property JeVArchive As Boolean
        Get
            Return _jeVArchive
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("JeVArchive", _jeVArchive, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Area)>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "CisloVArchive", "Čislo v archive")>
    Public Property CisloVArchive As String
        Get
            Return _cisloVArchive
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloVArchive", _cisloVArchive, value)
        End Set
    End Property


    Private _CirkZbor As tCirkevnyZbor
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "CirkZbor", "CirkZbor")>
    Public Property CirkZbor() As tCirkevnyZbor
        Get
            Return _CirkZbor
        End Get
        Set(ByVal value As tCirkevnyZbor)
            SetPropertyValue(Of tCirkevnyZbor)("CirkZbor", _CirkZbor, value)
        End Set
    End Property

    Private _Zapisal As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Zapisal", "Zapísal")>
    Public Property Zapisal() As tMelvavelOsoba
        Get
            Return _Zapisal
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Zapisal", _Zapisal, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated means the attachments are saved and deleted together with this record.
    ''' GetCollection resolves the collection by the association's property name.
    ''' </summary>
    <Aggregated()>
    <Association("Kazualia-Prilohy", GetType(tMelvavelPriloha))>
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Prilohy", "Prílohy")>
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Copies each address field from odKoho onto komu. When odKoho is Nothing, komu is left
    ''' unchanged. Otherwise komu must not be Nothing.
    ''' </summary>
    Public Sub prelozUdajeoAdrese(ByVal odKoho As tAdresa, ByVal komu As tMelvavelInfoAdresa)
        If odKoho IsNot Nothing Then
            komu.Ulica = odKoho.Ulica
            komu.Mesto = odKoho.Mesto
            komu.PSC = odKoho.PSC
            komu.Supisne = odKoho.Supisne
            komu.Kraj = odKoho.Kraj
            komu.Okres = odKoho.Okres
            komu.Stat = odKoho.Stat
            komu.Popis = odKoho.Popis
        End If
    End Sub

    ''' <summary>
    ''' Deletes the temporary-residence address first, then the permanent-residence address, then
    ''' the info object itself. Each reference is cleared after its delete so the info object no
    ''' longer points at a deleted address. Passing Nothing does nothing.
    ''' </summary>
    Public Sub PomazInfoVeci(ByVal lOsobaInfo As tMelvavelInfoOsoba)
        If lOsobaInfo IsNot Nothing Then
            If lOsobaInfo.AdrseaPrechPobytu IsNot Nothing Then
                lOsobaInfo.AdrseaPrechPobytu.Delete()
                lOsobaInfo.AdrseaPrechPobytu = Nothing
            End If

            If lOsobaInfo.AdrseaTrvalPobytu IsNot Nothing Then
                lOsobaInfo.AdrseaTrvalPobytu.Delete()
                lOsobaInfo.AdrseaTrvalPobytu = Nothing
            End If

            lOsobaInfo.Delete()
            lOsobaInfo = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Neither argument is checked for Nothing. Identity and employment fields are copied
    ''' unconditionally. The three contact values are copied only when the matching contact object
    ''' exists, so a missing phone leaves komu's previous number in place.
    ''' </summary>
    Public Sub prelozUdajeoOsobe(ByVal odKoho As tMelvavelOsoba, ByVal komu As tMelvavelInfoOsoba)

        komu.Meno = odKoho.Meno
        komu.Meno2 = odKoho.Meno2
        komu.Priezvisko = odKoho.Priezvisko
        komu.RodnePriezvisko = odKoho.RodnePriezvisko
        komu.DatumNarodenia = odKoho.DatumNarodenia
        komu.MiestoNarodenia = odKoho.MiestoNarodenia
        komu.StavOsoby = odKoho.StavOsoby
        komu.Vierovyznanie = odKoho.Vierovyznanie
        komu.Pohlavie = odKoho.Pohlavie
        komu.Titul = odKoho.Titul
        komu.TitulZa = odKoho.TitulZa

        komu.CirkZbor = odKoho.CirkZbor
        komu.ZamestnavatelX = odKoho.ZamestnavatelX
        komu.Zamestnanie = odKoho.Zamestnanie
        komu.Zosnuly = odKoho.Zosnuly

        If odKoho.Telefon IsNot Nothing Then
            komu.TelefCislo = odKoho.Telefon.Cislo
        End If

        If odKoho.Mobil IsNot Nothing Then
            komu.TelefCislo2 = odKoho.Mobil.Cislo
        End If

        If odKoho.Mail IsNot Nothing Then
            komu.Email = odKoho.Mail.Cislo
        End If

    End Sub

    Private _Knaz As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelKazualia), "EcoSunDataRes", "Knaz", "Kňaz")>
    Public Property Knaz() As tMelvavelOsoba
        Get
            Return _Knaz
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Knaz", _Knaz, value)
        End Set
    End Property

    Private _Plan As tMelvavelPlanKazualii
    <Association("PlanKazualia-Kazualia")>
    <DXDisplayName(GetType(tMelvavelSumareOsob), "EcoSunDataRes", "Plan", "Plan")>
    Public Property Plan() As tMelvavelPlanKazualii
        Get
            Return _Plan
        End Get
        Set(ByVal value As tMelvavelPlanKazualii)
            SetPropertyValue(Of tMelvavelPlanKazualii)("Plan", _Plan, value)
        End Set
    End Property

    ''' <summary>
    ''' The default is the current local time. Subclasses can override it to supply their own date.
    ''' </summary>
    Public Overridable Function dajdatum() As Date
        Return Now
    End Function

    ''' <summary>
    ''' The default is an empty description for subclasses to override.
    ''' </summary>
    Public Overridable Function dajpopis() As String
        Return ""
    End Function

End Class

<Aplikacia(eAplikaciaTyp.tKazualia)>
Public Class tMelvavelDeti
    Inherits XPObjectObneDor

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Shared and not persisted: one value for every tMelvavelDeti.
    ''' </summary>
    <NonPersistent>
    Public Shared Platnost As Object



    Private _Dieta As tMelvavelOsoba
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Dieta", "Dieťa")>
    Public Property Dieta() As tMelvavelOsoba
        Get
            Return _Dieta
        End Get
        Set(ByVal value As tMelvavelOsoba)
            SetPropertyValue(Of tMelvavelOsoba)("Dieta", _Dieta, value)
        End Set
    End Property

    ''' <summary>
    ''' A stored copy of the parent's sex, filled by the Rodic setter. OnDeleting relies on it
    ''' instead of the parent's current value.
    ''' </summary>
    Private _PohlavieRodica As enumPohlavie
    <ShowInGrid(InGrid.Area), DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Pohlavie", "Pohlavie")>
    Public Property PohlavieRodica() As enumPohlavie
        Get
            Return _PohlavieRodica
        End Get
        Set(ByVal value As enumPohlavie)
            SetPropertyValue(Of enumPohlavie)("PohlavieRodica", _PohlavieRodica, value)
        End Set
    End Property

    Private _Rodic As tMelvavelOsoba
    <Association("Rodic-Dieta")>
    <DXDisplayName(GetType(tMelvavelOsoba), "EcoSunDataRes", "Rodic", "Rodič")>
    Public Property Rodic() As tMelvavelOsoba
        Get
            Return _Rodic
        End Get
        Set(ByVal value As tMelvavelOsoba)
            ' The stored sex is refreshed only when a parent is assigned. Setting Rodic to Nothing
            ' keeps the previous PohlavieRodica.
            SetPropertyValue(Of tMelvavelOsoba)("Rodic", _Rodic, value)
            If _Rodic IsNot Nothing Then
                PohlavieRodica = _Rodic.Pohlavie
            End If
        End Set
    End Property

    ''' <summary>
    ''' These flags are not stored, so they revert to False when the object is reloaded. When True,
    ''' setRodica skips propagation once and resets the flag.
    ''' </summary>
    <NonPersistent>
    Public NastvujemOtca As Boolean = False

    <NonPersistent>
    Public NastvujemMatku As Boolean = False


    ''' <summary>
    ''' The base OnSaving always runs first. setRodica then runs only while application logic is
    ''' enabled, since the flag is read again after the base call.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
        Else
            MyBase.OnSaving()

            If Not AplikacnaLogikaVypnuta Then
                setRodica()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Example: the parent is male, NastvujemOtca is False and a child is linked. The child's
    ''' NastvujemOtca is set to True and its Otec becomes the parent. If this record is new, the
    ''' parent has a Manzel, the child has no Matka and MatkaNeznama is False, then Matka becomes
    ''' that spouse. The female branch mirrors this with Matka, Otec and OtecNeznamy. A parent of
    ''' any other sex value changes nothing.
    ''' </summary>
    Private Sub setRodica()

        If _Rodic IsNot Nothing Then
            If _Rodic.Pohlavie = enumPohlavie.Muž Then
                If NastvujemOtca = False Then
                    If _Dieta IsNot Nothing Then
                        _Dieta.NastvujemOtca = True
                        _Dieta.Otec = _Rodic
                        If NovyZaznam = True Then
                            ' The spouse is filled in only for a new record, so editing an
                            ' existing link never overwrites the other parent.
                            If _Rodic.Manzel IsNot Nothing And _Dieta.Matka Is Nothing And _Dieta.MatkaNeznama = False Then
                                _Dieta.Matka = _Rodic.Manzel
                            End If
                        End If
                    End If
                Else
                    ' The skip is consumed here, so the next save propagates again.
                    NastvujemOtca = False
                End If


            ElseIf _Rodic.Pohlavie = enumPohlavie.Žena Then
                If NastvujemMatku = False Then
                    If _Dieta IsNot Nothing Then
                        _Dieta.NastvujemMatku = True
                        _Dieta.Matka = _Rodic
                        If NovyZaznam = True Then
                            If _Rodic.Manzel IsNot Nothing And _Dieta.Otec Is Nothing And _Dieta.OtecNeznamy = False Then
                                _Dieta.Otec = _Rodic.Manzel
                            End If
                        End If
                    End If
                Else
                    NastvujemMatku = False
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' With application logic enabled, the stored PohlavieRodica picks which slot on the child to
    ''' clear. Both flags on the child, and this record's own flag for that side, are raised before
    ''' Otec or Matka is set to Nothing. Nothing happens when there is no parent or no child.
    ''' </summary>
    Protected Overrides Sub OnDeleting()

        If Not AplikacnaLogikaVypnuta Then

            If Rodic IsNot Nothing Then
                If Me.PohlavieRodica = enumPohlavie.Muž Then
                    If Dieta IsNot Nothing Then
                        Dieta.NastvujemOtca = True
                        Dieta.NastvujemMatku = True
                        NastvujemOtca = True
                        Dieta.Otec = Nothing
                    End If
                ElseIf Me.PohlavieRodica = enumPohlavie.Žena Then
                    If Dieta IsNot Nothing Then
                        Dieta.NastvujemMatku = True
                        Dieta.NastvujemOtca = True
                        NastvujemMatku = True
                        Dieta.Matka = Nothing
                    End If
                End If
            End If
        End If

        ' The base deletion runs last, after the child's reference has been cleared.
        MyBase.OnDeleting()
    End Sub



End Class
