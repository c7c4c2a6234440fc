' Stores one employee absence as an XPO object tied to an employment relationship and, after each
' save, keeps a matching registration list (tPamRegistracnyListFO) in step with it. OnSaved uses
' the absence kind, the hourly flag, the hours and the date range to decide whether a list is
' needed. It then finds the unsent list whose Identifikator equals this Oid, and creates, updates
' or deletes it. It fills the shared fields through SpolocneUdajePreRLFO and the kind-specific
' interruption fields through PrevedNepritomnostNaPrerusenie and DajDatNarNajmlDietata, then
' commits the unit of work. OnDeleting removes the unsent list with the same Identifikator, and
' FieldsClass supplies criteria operands for building queries.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace SelneRix.Data.Pam
<NazovTabulky("Neprítomnosť", "Neprítomnosti"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ekonomicky),
 Aplikacia(eAplikaciaTyp.PAM)>
Public Class tPamNepritomnost
    Inherits XpoSelneRix

    ''' <summary>
    ''' Group caption shared by every GroupField attribute on the ePN properties below, so the grid
    ''' shows them together under one heading.
    ''' </summary>
    Private Const STR_ePN As String = "Údaje z ePN" 'Constanta použitá v rámci skupinovania v grid-u

    ''' <summary>
    ''' Shared across all instances and marked NonPersistent, so XPO maps no column for it; this
    ''' class itself never reads either form type.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type
    ''' <summary>
    ''' Each construction passes a new tPamNepritomnostValidator to ValidatorGlobal.PridajValidator
    ''' and hands the validator it returns to InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSelneRix)
        MyBase.New(session)
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tPamNepritomnostValidator)
        InitValidator(lValidator)
    End Sub

    ''' <summary>
    ''' Indexed asks XPO for a database index on the column; the kind is the value that OnSaved and
    ''' PrevedNepritomnostNaPrerusenie branch on.
    ''' </summary>
    <Indexed> <ShowInGrid> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "DruhNepritomnosti", "Druh neprítomnosti")>
    Public Property DruhNepritomnosti As enumDruhNepritomnosti
        Get
            Return _druhNepritomnosti
        End Get
        Set(ByVal value As enumDruhNepritomnosti)
            ' SetPropertyValue assigns the backing field and raises XPO change notification, which
            ' marks the object modified so the change is saved.
            SetPropertyValue("DruhNepritomnosti", _druhNepritomnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Start of the absence; OnSaved copies it into the registration list and also uses it to match
    ''' an already sent list by ObdobieOd.
    ''' </summary>
    <Indexed> <ShowInGrid> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "ObdobieOd", "Od")>
    Public Property ObdobieOd As Date
        Get
            Return _od
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(ObdobieOd), _od, value)
        End Set
    End Property

    ''' <summary>
    ''' End of the absence; OnSaved treats the default Date (Nothing) as an open end, which blocks
    ''' list creation for the three Ošetrovné kinds.
    ''' </summary>
    <ShowInGrid> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "ObdobieDo", "Do")>
    Public Property ObdobieDo As Date
        Get
            Return _do
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(ObdobieDo), _do, value)
        End Set
    End Property

    <ShowInGrid> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' When True, OnSaved creates a list only for a few kind codes and only when PocetHodin reaches
    ''' one fifth of the weekly hours, and PrevedNepritomnostNaPrerusenie uses its shorter mapping
    ''' table.
    ''' </summary>
    <ShowInGrid> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "HodinovaNepritomnost", "Hodinová neprítomnosť")>
    Public Property HodinovaNepritomnost As Boolean
        Get
            Return _hodinovaNepritomnost
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(HodinovaNepritomnost), _hodinovaNepritomnost, value)
        End Set
    End Property

    ''' <summary>
    ''' Compared in OnSaved with PracPomer.Parametre.UvazokHodin / 5; for example, with 40 hours the
    ''' threshold is 8, so 4 hours produce no list.
    ''' </summary>
    <ShowInGrid> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "PocetHodinNeprit", "Počet hodín")>
    Public Property PocetHodin As Decimal
        Get
            Return _pocetHodin
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PocetHodin), _pocetHodin, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "ImportWinPAM", "Import WinPAM")>
    Public Property ImportWinPAM As Boolean
        Get
            Return _importWinPAM
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ImportWinPAM), _importWinPAM, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "ImportDochadzky", "Import z dochádzky")>
    Public Property ImportDochadzky As Boolean
        Get
            Return _importDochadzky
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ImportDochadzky), _importDochadzky, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "NarokMaterskej", "Nárok dlžky materskej")>
    Public Property NarokMaterskej As enumDlzkaMaterskej
        Get
            Return _narokMaterskej
        End Get
        Set(value As enumDlzkaMaterskej)
            SetPropertyValue(NameOf(NarokMaterskej), _narokMaterskej, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "SposobZadania", "Spôsob zadania")>
    Public Property SposobZadania As enumSposobZadania
        Get
            Return _sposobZadania
        End Get
        Set(value As enumSposobZadania)
            SetPropertyValue(NameOf(SposobZadania), _sposobZadania, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "MesiacZadania", "Mesiac zadania")>
    Public Property MesiacZadania As Integer
        Get
            Return _mesiacZadania
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(MesiacZadania), _mesiacZadania, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "RokZadania", "Rok zadania")>
    Public Property RokZadania As Integer
        Get
            Return _rokZadania
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(RokZadania), _rokZadania, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "DatumNarodeniaDietata", "Dátum narodenia dieťaťa")>
    Public Property DatumNarodeniaDietata As Date
        Get
            Return _datumNarodeniaDietata
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumNarodeniaDietata), _datumNarodeniaDietata, value)
        End Set
    End Property

    ''' <summary>
    ''' This property and the ePN properties after it are stored for display only; no code in this
    ''' class reads them.
    ''' </summary>
    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "IdentifikatorPN", "Identifikator ePN v SP")>
    Public Property IdentifikatorPN As String
        Get
            Return _identifikatorPN
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(IdentifikatorPN), _identifikatorPN, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "RodneCislo_ePN", "Rodné číslo ePN v SP")>
    Public Property RodneCislo_ePN As String
        Get
            Return _rodneCislo_ePN
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RodneCislo_ePN), _rodneCislo_ePN, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Dovod", "Dôvod")>
    Public Property Dovod As String
        Get
            Return _dovod
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Dovod), _dovod, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Stav", "Stav ePN")>
    Public Property Stav As String
        Get
            Return _stav
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Stav), _stav, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "PraceSchopnyOd", "Práce schopný OD")>
    Public Property PraceSchopnyOd As Date
        Get
            Return _praceSchopnyOd
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(PraceSchopnyOd), _praceSchopnyOd, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Rola", "Rola")>
    Public Property Rola As String
        Get
            Return _rola
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Rola), _rola, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "DatumPodaniaOzn", "Dátum podania oznámenia")>
    Public Property DatumPodaniaOzn As Date
        Get
            Return _datumPodaniaOzn
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumPodaniaOzn), _datumPodaniaOzn, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "DatumKontroly", "Dátum kontroly")>
    Public Property DatumKontroly As Date
        Get
            Return _datumKontroly
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumKontroly), _datumKontroly, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "PriznakPN", "Prísnak ePN")>
    Public Property PriznakPN As String
        Get
            Return _priznakPN
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PriznakPN), _priznakPN, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Krajina", "Krajina")>
    Public Property Krajina As String
        Get
            Return _krajina
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Krajina), _krajina, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Obec", "Obec")>
    Public Property Obec As String
        Get
            Return _obec
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Obec), _obec, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Ulica", "Ulica")>
    Public Property Ulica As String
        Get
            Return _ulica
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Ulica), _ulica, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Supisne", "Súpisné")>
    Public Property Supisne As String
        Get
            Return _supisne
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Supisne), _supisne, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Orientacne", "Orientačné")>
    Public Property Orientacne As String
        Get
            Return _orientacne
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Orientacne), _orientacne, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "Poschodie", "Poschodie")>
    Public Property Poschodie As String
        Get
            Return _poschodie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poschodie), _poschodie, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Moznost)> <GroupField(STR_ePN)> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "CisloBytu", "Číslo bytu")>
    Public Property CisloBytu As String
        Get
            Return _cisloBytu
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(CisloBytu), _cisloBytu, value)
        End Set
    End Property

    ''' <summary>
    ''' Log text is the enum member name of the absence kind, not its numeric code.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return DruhNepritomnosti.ToString
        End Get
    End Property

    ''' <summary>
    ''' The association name must match the one declared on tPamPracovnyPomer, and Persistent fixes
    ''' the column name as PracPomer; OnSaved does nothing while this is Nothing.
    ''' </summary>
    <Association("PracPomer-PamNepritomnost", GetType(tPamPracovnyPomer))> <Persistent("PracPomer")> <DXDisplayName(GetType(tPamNepritomnost), "SelneRixDataRes", "PracPomer", "Prac.pomer")>
    Public Property PracPomer As tPamPracovnyPomer
        Get
            Return _pracPomer
        End Get
        Set(value As tPamPracovnyPomer)
            SetPropertyValue(NameOf(PracPomer), _pracPomer, value)
        End Set
    End Property

    ''' <summary>
    ''' Runs after XPO has written this object and keeps the registration list in line with the
    ''' absence. Every path that calls BeginEdit later ends with EndEdit, whether it returns early
    ''' or commits.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        ' Returns when application logic is switched off, so bulk operations save the absence
        ' without touching any registration list.
        If AplikacnaLogikaVypnuta Then Return

        ' A delete also passes through a save, and list cleanup for deletes is handled by
        ' OnDeleting.
        If IsDeleted = True Then Return 'pri mazani neriadit

        If PracPomer Is Nothing Then Return

        Dim lRegListFO As tPamRegistracnyListFO = Nothing
        ' Kind codes are checked by wrapping the code in pipes and searching a pipe-delimited
        ' string, so code 14 looks for "|14|" and does not match inside "|1014|". Unset kinds (0
        ' or less) and code 2 are skipped here.
        If DruhNepritomnosti > 0 AndAlso Not "|2|".Contains($"|{CInt(DruhNepritomnosti).ToString}|") Then
            Dim lPocetHodin As Decimal = 0
            'zistenie ci vytvaram pre danu neritomnost registracny list
            Dim lVytvaratRL As Boolean
            ' For an hourly absence, a list is wanted only when the code is one of the four in the
            ' short list. For a daily absence, it is wanted only when the code appears in the long
            ' list. Any other combination leaves lVytvaratRL False.
            If HodinovaNepritomnost = True OrElse Not "|4|6|1|514|590|2|3|4|5|17|18|61|221|1014|1015|1017|1086|".Contains($"|{CInt(DruhNepritomnosti).ToString}|") Then
                If HodinovaNepritomnost = True Then
                    lVytvaratRL = "|1014|1015|1017|1086|".Contains($"|{CInt(DruhNepritomnosti).ToString}|")
                Else
                    lVytvaratRL = False
                End If
            Else
                lVytvaratRL = True
            End If

            If lVytvaratRL = True Then
                ' BeginEdit here is paired with the EndEdit calls on every exit path below.
                BeginEdit()

                ' Looks only for a list linked to this absence by Oid that has not yet been sent
                ' (DatumOdoslania is null); a sent list is never edited here.
                lRegListFO = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.Identifikator)}=? And IsNull({NameOf(tPamRegistracnyListFO.DatumOdoslania)})", Oid)), tPamRegistracnyListFO)
                'ak uz este nie je registraci list vygenerovany, tak v ReadOnly objektoch nemozem nie co REAL meni, tak je potrebne(inak sa nevykona Save na back. DB(napr ak nie je nic enumerovane objekt je v ReadOnly stave), vygenerovat lebo nebude co updatovat
                If IsNothing(lRegListFO) Then
                    ' With no unsent list, a list already sent for the same Oid and the same start
                    ' date means this absence has already been reported, so nothing new is
                    ' created.
                    Dim lCriteria As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPamRegistracnyListFO.Identifikator)}=? And Not IsNull({NameOf(tPamRegistracnyListFO.DatumOdoslania)}) And {NameOf(tPamRegistracnyListFO.ObdobieOd)}=?", Oid, ObdobieOd)
                    lRegListFO = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), lCriteria), tPamRegistracnyListFO)
                    If lRegListFO IsNot Nothing Then
                        'existuje registraci list pre tuto neritomnost, ktora je uz v priebehu odoslania z PORTAL-u
                        EndEdit()
                        Return
                    End If
                    ' A short hourly absence produces no list; the threshold is one fifth of the
                    ' contract's weekly hours, for example 7.5 hours on a 37.5-hour contract.
                    If HodinovaNepritomnost = True AndAlso PocetHodin < PracPomer.Parametre.UvazokHodin / 5 Then
                        'nevytvaram reg list
                        EndEdit()
                        Return
                    End If
                    ' The three checks below stop creation while an Ošetrovné kind has no end date
                    ' yet, because the interruption dates computed later depend on ObdobieDo.
                    If ObdobieDo = Nothing AndAlso DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
                        EndEdit()
                        Return
                    End If
                    If ObdobieDo = Nothing AndAlso DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then
                        EndEdit()
                        Return
                    End If
                    If ObdobieDo = Nothing AndAlso DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
                        EndEdit()
                        Return
                    End If
                    ' Ošetrovné needs a span of at least 11 days counted by DateDiff. For example,
                    ' the 1st to the 10th gives 9, so no list is made, while the 1st to the 15th
                    ' gives 14 and the interruption later starts on day 11.
                    If DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné AndAlso DateDiff(Microsoft.VisualBasic.DateInterval.Day, ObdobieOd, ObdobieDo) < 11 Then
                        EndEdit()
                        Return
                    End If
                    ' Ošetrovné14d needs a span of at least 15 days; its interruption later starts
                    ' 14 days after ObdobieOd.
                    If DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d AndAlso DateDiff(Microsoft.VisualBasic.DateInterval.Day, ObdobieOd, ObdobieDo) < 15 Then
                        EndEdit()
                        Return
                    End If
                    ' For Ošetrovné90d, the value from DatoveFunkciePAM.DajMiPredosleOCR90 is
                    ' added to this absence's days. An open end is replaced by the last day of the
                    ' current ROT period month: the first of that month, plus one month, minus one
                    ' day.
                    If DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
                        lPocetHodin = DatoveFunkciePAM.DajMiPredosleOCR90(Uow, Me)
                        Dim lDatumDo As Date = If(ObdobieDo <> Nothing, ObdobieDo, New Date(CInt(Uow.AplikaciaDataSelneRix.ROT.AppRok.Rok), Uow.AplikaciaDataSelneRix.ROT.Obdobie, 1).AddMonths(1).AddDays(-1))
                        ' The list is made only once the total reaches 91. For example, 60 days
                        ' here plus 30 earlier gives 90, so no list is made.
                        If DateDiff(Microsoft.VisualBasic.DateInterval.Day, ObdobieOd, lDatumDo) + lPocetHodin < 91 Then
                            EndEdit()
                            Return
                        End If
                    End If
                    ' From the year-month threshold in ROT.ObdobieRokMesiac onward, Materské for a
                    ' female employee creates no new list.
                    If Uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202101 AndAlso PracPomer?.Zamestnanec.Pohlavie = enumPohlavie.Zena AndAlso DruhNepritomnosti = enumDruhNepritomnosti.Materské Then
                        EndEdit()
                        Return
                    End If

                    lRegListFO = New tPamRegistracnyListFO(Uow)
                    ' PorCis is the count of all existing registration lists plus one, so with 7
                    ' lists stored the new one gets 8.
                    lRegListFO.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
                    lRegListFO.DatumVvytvorenia = Now
                    lRegListFO.ObdobieOd = ObdobieOd
                    lRegListFO.ObdobieDo = ObdobieDo
                Else
                    ' An existing unsent list for an hourly absence that dropped below the
                    ' threshold is deleted and committed right away.
                    If HodinovaNepritomnost = True AndAlso PocetHodin < PracPomer.Parametre.UvazokHodin / 5 Then
                        lRegListFO.Delete()
                        EndEdit()
                        Uow.CommitChanges()
                        Return
                    End If
                    'registraci list uz existuje
                    If lRegListFO.DruhNepritomnosti = DruhNepritomnosti AndAlso lRegListFO.ObdobieOd = ObdobieOd AndAlso lRegListFO.ObdobieDo = ObdobieDo Then
                        EndEdit()
                        Return
                    End If
                    lRegListFO.ObdobieOd = ObdobieOd
                    ' A finished Výkon_funkcie clears ObdobieOd on the old list and on this
                    ' absence, then starts a new list carrying only the end date. Because
                    ' ObdobieOd is now the default Date, the shared fields filled next (iMesiac,
                    ' iRok, DatumVznikuZmeny) take that value.
                    If DruhNepritomnosti = enumDruhNepritomnosti.Výkon_funkcie AndAlso ObdobieDo <> Nothing Then
                        'ak vykon funkcie konci a zacina dalsi DruhNepritomnosti, tak ide o prerusenie
                        lRegListFO.ObdobieOd = Nothing
                        ObdobieOd = Nothing
                        lRegListFO = New tPamRegistracnyListFO(Uow)
                        lRegListFO.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
                        lRegListFO.DatumVvytvorenia = Now
                        lRegListFO.ObdobieDo = ObdobieDo
                    End If
                End If

                'format RLFO je spolocny co sa tyka DatumVznikuPrac, IdentPP, IdentZam
                lRegListFO = SpolocneUdajePreRLFO(lRegListFO)

                ' Materské is always sent as a change (Zmena). For a female employee, the change
                ' carries the maternity start date and the youngest child's birth date.
                If DruhNepritomnosti = enumDruhNepritomnosti.Materské Then
                    'TypRLFO zmena (TYP=(1 NOVÝ, 3 ZÁNIK, 4 ZMENA)) pôjde vždy o (4 ZMENU) DátumZaciatkuMD
                    lRegListFO.TypRLFO = enumTypRLFO.Zmena
                    'identifikáciu a zmenu ude robit personalista
                    If PracPomer.Zamestnanec.Pohlavie = enumPohlavie.Zena Then
                        lRegListFO.DatumZaciatkuMD = ObdobieOd
                        'datum narodenia najmladsieho dietata
                        lRegListFO.DatumNarodeniaDietata = DajDatNarNajmlDietata(PracPomer.Zamestnanec.Oid)
                    Else
                        ' For other employees, a start on or after the fixed cutoff date becomes
                        ' an interruption with reason code "6"; an earlier start sets
                        ' DatumZaciatkuRD and keeps the Zmena type.
                        If ObdobieOd.Date >= New Date(2021, 3, 1) Then
                            lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
                            lRegListFO.DatumVznikuPrerusenia = ObdobieOd
                            lRegListFO.DovodPrerusenia = CType(Uow.FindObject(GetType(tCisDovodPrerusenia), CriteriaOperator.Parse("Kod=? ", "6")), tCisDovodPrerusenia)
                        Else
                            lRegListFO.DatumZaciatkuRD = ObdobieOd
                        End If
                    End If
                ElseIf DruhNepritomnosti = enumDruhNepritomnosti.Rodičovská_dovolenka Then
                    'Program predpokladá, že nová rodičovská prepojí tú predchádzajúcu, v takom prípade 
                    'zmena (TYP=(1 NOVÝ, 3 ZÁNIK, 4 ZMENA)) pôjde vždy o (4 ZMENU) v ostatných prípadoch o (1 NOVÝ).

                    If Not lRegListFO.NovyZaznam AndAlso ObdobieOd < New Date(ObdobieDo.Year, ObdobieDo.Month, 1) Then
                        lRegListFO = New tPamRegistracnyListFO(Uow)
                        lRegListFO.PorCis = CInt(Uow.Evaluate(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Sum(1)"), Nothing)) + 1
                        lRegListFO.DatumVvytvorenia = Now
                        lRegListFO = SpolocneUdajePreRLFO(lRegListFO)
                        lRegListFO.ObdobieOd = ObdobieOd
                        lRegListFO.ObdobieDo = ObdobieDo
                        lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
                        lRegListFO.DatumZanikuPrerusenia = ObdobieDo
                    Else
                        'prerusenie
                        lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
                        If lRegListFO.TypRLFO = enumTypRLFO.Zmena Then
                            'prerusenie zaciatok DatumZaciatkuRD a DatumVznikuPrerusenia
                            lRegListFO.DatumZaciatkuRD = ObdobieOd
                            lRegListFO.DatumVznikuPrerusenia = ObdobieOd
                            'datum narodenia najmladsieho dietata
                            lRegListFO.DatumNarodeniaDietata = DajDatNarNajmlDietata(PracPomer.Zamestnanec.Oid)
                        Else
                            lRegListFO.DatumVznikuPrerusenia = ObdobieOd
                        End If
                    End If

                    ' Rodičovská_dovolenka always gets interruption reason code "6", whichever
                    ' branch above produced the list.
                    lRegListFO.DovodPrerusenia = CType(Uow.FindObject(GetType(tCisDovodPrerusenia), CriteriaOperator.Parse("Kod=? ", "6")), tCisDovodPrerusenia)
                Else
                    ' Each Ošetrovné kind shifts the start of the interruption past the days it
                    ' does not cover, then ends it on ObdobieDo; the reason code comes from
                    ' PrevedNepritomnostNaPrerusenie.
                    If DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné Then
                        lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
                        lRegListFO.DovodPrerusenia = CType(Uow.FindObject(GetType(tCisDovodPrerusenia), CriteriaOperator.Parse("Kod=? ", PrevedNepritomnostNaPrerusenie(DruhNepritomnosti))), tCisDovodPrerusenia)

                        ' Ten days after ObdobieOd, so an absence starting on the 1st is reported
                        ' as interrupted from the 11th.
                        lRegListFO.DatumVznikuPrerusenia = ObdobieOd.AddDays(10)
                        lRegListFO.DatumZanikuPrerusenia = ObdobieDo
                    ElseIf DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné14d Then
                        lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
                        lRegListFO.DovodPrerusenia = CType(Uow.FindObject(GetType(tCisDovodPrerusenia), CriteriaOperator.Parse("Kod=? ", PrevedNepritomnostNaPrerusenie(DruhNepritomnosti))), tCisDovodPrerusenia)

                        lRegListFO.DatumVznikuPrerusenia = ObdobieOd.AddDays(14)
                        lRegListFO.DatumZanikuPrerusenia = ObdobieDo
                    ElseIf DruhNepritomnosti = enumDruhNepritomnosti.Ošetrovné90d Then
                        lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
                        lRegListFO.DovodPrerusenia = CType(Uow.FindObject(GetType(tCisDovodPrerusenia), CriteriaOperator.Parse("Kod=? ", PrevedNepritomnostNaPrerusenie(DruhNepritomnosti))), tCisDovodPrerusenia)

                        ' The offset is 90 minus the earlier total from DajMiPredosleOCR90; for
                        ' example, 30 earlier gives ObdobieOd plus 60 days. When an unsent list
                        ' already existed, lPocetHodin was never computed and stays 0, so the full
                        ' 90 days apply.
                        lRegListFO.DatumVznikuPrerusenia = ObdobieOd.AddDays(CDec(90) - lPocetHodin)
                        lRegListFO.DatumZanikuPrerusenia = ObdobieDo
                    Else
                        ' All remaining kinds report the interruption over exactly the absence's
                        ' own date range.
                        lRegListFO.TypRLFO = enumTypRLFO.Prerušenie
                        lRegListFO.DatumVznikuPrerusenia = ObdobieOd
                        lRegListFO.DatumZanikuPrerusenia = ObdobieDo
                        lRegListFO.DovodPrerusenia = CType(Uow.FindObject(GetType(tCisDovodPrerusenia), CriteriaOperator.Parse("Kod=? ", PrevedNepritomnostNaPrerusenie(DruhNepritomnosti))), tCisDovodPrerusenia)
                    End If
                End If
                ' The list is saved in this object's unit of work, and the commit runs after
                ' EndEdit so the absence and its list are written together.
                Uow.Save(lRegListFO)
                EndEdit()
                Uow.CommitChanges()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the fields that every registration list shares, taken from this absence and its
    ''' employment relationship, and returns the same instance it received. PracPomer must not be
    ''' Nothing here, which OnSaved checks before calling.
    ''' </summary>
    Private Function SpolocneUdajePreRLFO(lRegListFO As tPamRegistracnyListFO) As tPamRegistracnyListFO
        lRegListFO.iMesiac = ObdobieOd.Month
        lRegListFO.iRok = ObdobieOd.Year
        lRegListFO.Zamestnanec = PracPomer.Zamestnanec
        lRegListFO.PracovnyPomer = PracPomer
        ' Identifikator holds this absence's Oid, and it is the only link OnSaved and OnDeleting
        ' use to find the list again.
        lRegListFO.Identifikator = Oid
        ' The current user from this unit of work is recorded as the personnel officer on every
        ' list written.
        lRegListFO.Personalista = Uow.AplikaciaData.AktualnyUzivatelFromUnit(Uow)
        lRegListFO.DatumVznikuPoistenia = PracPomer.Zaciatok
        lRegListFO.DatumZanikuPoistenia = PracPomer.Koniec
        lRegListFO.DatumVznikuPravnehoVztahu = PracPomer.Zaciatok
        lRegListFO.DatumVznikuZmeny = ObdobieOd
        lRegListFO.DruhNepritomnosti = DruhNepritomnosti
        Return lRegListFO
    End Function
    ''' <summary>
    ''' Before the absence is deleted, looks up its list by Identifikator and removes it only when
    ''' DatumOdoslania is still empty; a sent list stays in place.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        Dim lRegListFO As tPamRegistracnyListFO = CType(Uow.FindObject(GetType(tPamRegistracnyListFO), CriteriaOperator.Parse("Identifikator=?", Oid)), tPamRegistracnyListFO)
        If Not IsNothing(lRegListFO) Then
            If lRegListFO.DatumOdoslania = Nothing Then
                Uow.Delete(lRegListFO)
                Uow.CommitChanges()
                EndEdit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps an absence kind to the Kod of a tCisDovodPrerusenia interruption reason. Daily and
    ''' hourly absences use separate tables, and kinds not listed keep the initial String.Empty.
    ''' </summary>
    Private Function PrevedNepritomnostNaPrerusenie(in_Nepritomnost As enumDruhNepritomnosti) As String
        Dim out_Prerusenie As String = String.Empty
        If HodinovaNepritomnost = False Then
            ' Both Ošetrovné and Ošetrovné14d map to "4", while Ošetrovné90d has its own code
            ' "12".
            Select Case in_Nepritomnost
                Case enumDruhNepritomnosti.Ošetrovné
                    out_Prerusenie = "4"
                Case enumDruhNepritomnosti.Ošetrovné14d
                    out_Prerusenie = "4"
                Case enumDruhNepritomnosti.Ošetrovné90d
                    out_Prerusenie = "12"
                Case enumDruhNepritomnosti.Nepracovný_úraz, enumDruhNepritomnosti.Pracovný_úraz, enumDruhNepritomnosti.Zánik_podporného_obdobia
                    out_Prerusenie = "8"
                Case enumDruhNepritomnosti.Neplatené_voľno, enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady
                    out_Prerusenie = "1"
                Case enumDruhNepritomnosti.Absencia_bez_krátenia_dovolenky, enumDruhNepritomnosti.Absencia_krátenie_dovolenky_2_dni, enumDruhNepritomnosti.Absencia
                    out_Prerusenie = "3"
                Case enumDruhNepritomnosti.Štrajk
                    out_Prerusenie = "9"
                Case enumDruhNepritomnosti.Výkon_funkcie
                    out_Prerusenie = "2"
                Case enumDruhNepritomnosti.Väzba_a_odňatie_slobody
                    out_Prerusenie = "5"
            End Select
        Else
            'hodinova
            Select Case in_Nepritomnost
                Case enumDruhNepritomnosti.Neplatené_voľno, enumDruhNepritomnosti.Pracovné_voľno_bez_náhrady
                    out_Prerusenie = "1"
                Case enumDruhNepritomnosti.Absencia
                    out_Prerusenie = "3"
                Case enumDruhNepritomnosti.Štrajk
                    out_Prerusenie = "9"
                Case enumDruhNepritomnosti.PV_s_náhradou_nesledované
            End Select
        End If
        Return out_Prerusenie
    End Function

    ''' <summary>
    ''' Returns the latest birth date among the employee's family members of type Dietata, which is
    ''' the youngest child. With no child it returns Nothing, which is the default Date.
    ''' </summary>
    Private Function DajDatNarNajmlDietata(in_ZamestnanecOid As Guid) As Date
        Dim lDatNaroden As Date
        Dim Par1 As Guid = in_ZamestnanecOid
        ' Sorting descending and taking one row lets the database return just the newest date
        ' instead of loading all children.
        Dim lZoz As List(Of Date) = (From a As tPamRodina In New XPQuery(Of tPamRodina)(Uow) Where a.PamKmen.Oid = Par1 AndAlso a.TypOsoby = JRodinnyPrislusnik.Dietata Order By a.DatumNarodenia Descending Select a.DatumNarodenia Take 1).ToList
        If lZoz.Count > 0 Then
            lDatNaroden = lZoz.Item(0)
        Else
            Return Nothing
        End If
        Return lDatNaroden
    End Function
#Region "Inicializacia Fields"
    ''' <summary>
    ''' Created on first access and then reused by every caller for the lifetime of the type.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property


    ''' <summary>
    ''' Builds typed OperandProperty values for criteria. Each getter passes its column name through
    ''' GetNestedName, so an instance made with a property name yields nested paths below that
    ''' property.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ''' <summary>
        ''' Fixed column names used by the operand properties below; DoFieldName holds the name of
        ''' ObdobieDo.
        ''' </summary>
        Public Const DruhNepritomnostiFieldName As String = "DruhNepritomnosti"
        Public Const DruhHodinovejNepritomnostiFieldName As String = "DruhHodinovejNepritomnosti"
        Public Const ObdobieOdFieldName As String = "ObdobieOd"
        Public Const DoFieldName As String = "ObdobieDo"
        Public Const PopisFieldName As String = "Popis"
        Public Const PracPomerFieldName As String = "PracPomer"
#Disable Warning BC42355
        Public Const NazovNepritomnostiFieldName As String = "NazovNepritomnosti"
#Enable Warning BC42355
        ''' <summary>
        ''' Unlike the constants around them, these two are instance fields, and their operand
        ''' properties take the name from NameOf instead.
        ''' </summary>
        Public HodinovaNepritomnostFieldName As String = "HodinovaNepritomnost"
        Public PocetHodinFieldName As String = "PocetHodin"
        Public Const ImportWinPAMFieldName As String = "ImportWinPAM"
        Public Const ImportDochadzkyFieldName As String = "ImportDochadzky"

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The property name passed here becomes the prefix GetNestedName adds to each column name.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property DruhNepritomnosti As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhNepritomnostiFieldName))
            End Get
        End Property
        Public ReadOnly Property DruhHodinovejNepritomnosti As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhHodinovejNepritomnostiFieldName))
            End Get
        End Property
        Public ReadOnly Property ObdobieOd As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ObdobieOdFieldName))
            End Get
        End Property
        Public ReadOnly Property ObdobieDo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DoFieldName))
            End Get
        End Property
        Public ReadOnly Property Popis As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property
        Public ReadOnly Property Archiv As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PracPomerFieldName))
            End Get
        End Property
#Disable Warning BC42355
        Public ReadOnly Property NazovNepritomnosti As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NazovNepritomnostiFieldName))
            End Get
        End Property
#Enable Warning BC42355
        Public ReadOnly Property HodinovaNepritomnost As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(HodinovaNepritomnost)))
            End Get
        End Property
        Public ReadOnly Property PocetHodin As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(PocetHodin)))
            End Get
        End Property
        Public ReadOnly Property ImportWinPAM As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ImportWinPAMFieldName))
            End Get
        End Property
        Public ReadOnly Property ImportDochadzky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ImportDochadzkyFieldName))
            End Get
        End Property

    End Class
#End Region

    ''' <summary>
    ''' Backing fields for the persistent properties above, written only through SetPropertyValue so
    ''' XPO tracks every change.
    ''' </summary>
    Private _druhNepritomnosti As enumDruhNepritomnosti
    Private _od As Date
    Private _do As Date
    Private _popis As String
    Private _hodinovaNepritomnost As Boolean
    Private _pocetHodin As Decimal
    Private _importWinPAM As Boolean
    Private _importDochadzky As Boolean
    Private _narokMaterskej As enumDlzkaMaterskej
    Private _sposobZadania As enumSposobZadania
    Private _mesiacZadania As Integer
    Private _rokZadania As Integer
    Private _datumNarodeniaDietata As Date
    Private _identifikatorPN As String
    Private _rodneCislo_ePN As String
    Private _dovod As String
    Private _stav As String
    Private _praceSchopnyOd As Date
    Private _rola As String
    Private _datumPodaniaOzn As Date
    Private _datumKontroly As Date
    Private _priznakPN As String
    Private _krajina As String
    Private _obec As String
    Private _ulica As String
    Private _supisne As String
    Private _orientacne As String
    Private _poschodie As String
    Private _cisloBytu As String
    Private _pracPomer As tPamPracovnyPomer
End Class
End Namespace
