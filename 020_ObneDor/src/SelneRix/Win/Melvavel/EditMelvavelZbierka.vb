' Edits one tMelvavelZbierky record and builds the payments that belong to it. InitProperties
' binds every editor to a property of the edited object and attaches the Informuj progress event
' to AplikaciaWin.AktualizujProgress. The Disposed handler detaches it again. One button runs
' VygenerujPlatby: it creates or reuses one tMelvavelPlatba per matching tMelvavelOsoba of the
' selected CirkZbor, copies the header fields onto it and picks its amount by age. It then calls
' PrepocitajPlatby, which another button also runs alone to rebuild the counts and totals from the
' existing payments.
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data.Melvavel
Imports ObneDor.fw.base
Imports ObneDor.fw.data
Imports ObneDor.fw.win

Namespace EcoSun.Win.Melvavel

Partial Public Class EditMelvavelZbierka
    Inherits ObneDor.fw.win._frmEditDetail


#Region "********************************************* Init Object Interface **********************************"

    ''' <summary>
    ''' DirectCast throws if EditObject is not a tMelvavelZbierky.
    ''' </summary>
    Public ReadOnly Property EditObjectMelvavelZbierka() As tMelvavelZbierky
        Get
            ' Every other member reaches the edited record through this property.
            Return DirectCast(EditObject, tMelvavelZbierky)
        End Get
    End Property

#End Region

#Region "********************************************* Init default *************************************"


    ''' <summary>
    ''' This overload does not call InitProperties, so the editors stay unbound and no progress
    ''' handler is attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' This must follow InitializeComponent because it binds the editors created there. It also
        ' needs EditObject and EditUnitOfWork, which are available after MyBase.New.
        InitProperties()

    End Sub

    Private Sub InitProperties()

        ' In each Bind call, the string names the property of the edited object that the editor
        ' reads and writes.
        BindXpoRtfPanel(RtFpanelPoznamka, "Poznamka")

        BindXpoTextEdit(BTextEditIDCislo, "EvidencneCislo")
        bindXpoDateEdit(bDateEditDatVytvZbierky, "DatumVytvoreniaZbierky")
        bindXpoDateEdit(BDateEditDatPovinnZaplat, "DatumPovinnostiZaplateniaCP")
        bindXpoCheckEdit(BCheckEditPovinnaPLatba, "PovinnaPLatba")
        bindXpoCheckEdit(BCheckEditUzGeneroval, "UzGeneroval")

        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditPopis, "Popis")

        ' NavrhHodnota and NavrhHodnota1 are the two amounts that VygenerujPlatby chooses between
        ' for each person.
        bindXpoTextEdit(BCalcEditVyskaPlatby, "NavrhHodnota")
        bindXpoTextEdit(BCalcEditVyskaPlatby1, "NavrhHodnota1")
        bindXpoTextEdit(BCalcEditZaplatenaSuma, "ZaplatenaHodnota")
        bindXpoTextEdit(BCalcEditPozadSuma, "PozadovaneSuma")
        bindXpoTextEdit(BCalcEditChybajuca, "ChybajucaHodnota")
        bindXpoTextEdit(BTextEditPocPlatiacich, "PocetPlatenychClenov")
        BindXpoTextEdit(BTextEditPocPlatiacich1, "PocetPlatenychClenov1")
        bindXpoTextEdit(BTextEditPoczaZaPlat, "pocetUzZapltenychClenov")
        BindXpoTextEdit(BTextEditVekovaHranica, "VekovaHranica")

        BindXpoDateEdit(BDateEditDatumPoslPlatby, "DatumPoslPlatby")
        BindXpoTextEdit(BTextEditRok, "Rok")
        BindXpoTextEdit(BTextEditZaRok, "ZaRok")

        ' The panel shares this form's unit of work and is created before the lookup bindings
        ' below, which take their data collections from it.
        luPanelInfoParametre = New uPanelInfoParametre(EditUnitOfWork, EditObjectMelvavelZbierka.Oid)
        bindXpoDateEdit(BDateEditDatumzapisu, "DatumZapisu")
        bindImageComboBoxEditEnum(BEnumGridLookUpEditTypPLatby, GetType(EnumTypPlatby), "TypPlatby")
        BindXpoLookup(BLookUpEditXpcCirkZbor, "Nazov", luPanelInfoParametre.lXPCollectionSunCirkZbor, "CirkZbor!", New String() {"Nazov", "Popis", "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce", "TypCirkZboru"})
        BindSearchLookUpEdit(BSearchLookUpEditKnaz, "CeleMeno", luPanelInfoParametre.lServerCollectionKnazi, "Knaz!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})
        bindSearchLookUpEdit(BSearchLookUpEditZapisal, "CeleMeno", luPanelInfoParametre.lServerCollectionZapisal, "Zapisal!", New String() {"Priezvisko", "Meno", "DatumNarodenia", "PostovaAdresa.CelaAdresa"})

        ' The attachment grid edits the Prilohy collection of this same record as a child list.
        UPanelGridFileEcoSun1.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)

        InitPanels()
        'udalosti progaresu
        AddHandler Informuj, AddressOf AplikaciaWin.AktualizujProgress
    End Sub

    Public Overrides Sub InitPanels()
        MyBase.InitPanels()
    End Sub

#End Region


    '''  ''udalost vytvorí platby, ktoré pripadajú ako povinné platby v období na zbierky
    Private Sub BSimpleButtonVyctSpisu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonVyctSpisu.Click
        vygenerujPlatby()
    End Sub

    ''' <summary>
    ''' Every payment is created or changed inside EditUnitOfWork; nothing is committed here.
    ''' </summary>
    Private Sub VygenerujPlatby()
        Dim tCriteria As CriteriaOperator

        ' Without a CirkZbor the method stops before changing anything, UzGeneroval included.
        If EditObjectMelvavelZbierka.CirkZbor IsNot Nothing Then
            ' This selects members of the chosen CirkZbor whose TypOsoby is not Kňaz and who are
            ' not marked Zosnuly.
            tCriteria = CriteriaOperator.Parse("ClenCirkvi=true and CirkZbor = ? and TypOsoby <> ? And Zosnuly = ?", EditObjectMelvavelZbierka.CirkZbor, tMelvavelOsoba.EnumKnaz.Kňaz, False)
        Else
            Info.Oznam("Zadajte cirkevny zbor")
            Exit Sub
        End If

        Dim tXPCollectionCPVstupy As New XPCollectionSun(EditUnitOfWork, GetType(tMelvavelOsoba), tCriteria)
        ' UzGeneroval is set before the loop, so it is true even when no person matches.
        EditObjectMelvavelZbierka.UzGeneroval = True

        Dim tPlatba As tMelvavelPlatba = Nothing
        Dim tPlatbaExistovala As Boolean = False
        Dim tPocetPoviZbierky As Integer = 0 'počet na ktoré väčšie predpokladnej povinnej výšky platby
        Dim tPocetPovinZbierky1 As Integer = 0 'počet na ktoré se vzťahmuje menšie suma predpokladnej povinnej výšky platby

        Dim pocetVstupov As Integer = tXPCollectionCPVstupy.Count
        Dim pocetVstupovCez As Integer = 0

        RaiseEvent Informuj(String.Format("Generujem zbierkove platby"), "", pocetVstupov.ToString, -1, False, False)

        For Each tMelvavelOsoba As tMelvavelOsoba In tXPCollectionCPVstupy
            tPlatba = Nothing
            tPlatbaExistovala = False
            pocetVstupovCez += 1
            ' The progress value is CInt(count/1000)+1. At person 500, CInt(0.5) rounds to even,
            ' giving 0+1 = 1. At person 1500, CInt(1.5) = 2, giving 3.
            RaiseEvent Informuj(String.Format("({0} / {1})", pocetVstupovCez.ToString, pocetVstupov.ToString), "", "", CInt(pocetVstupovCez / 1000) + 1, False, False)

            ' The search matches on the collection's Oid, so a repeated run reuses the existing
            ' payment instead of adding a second one.
            For Each itPlatba As tMelvavelPlatba In tMelvavelOsoba.Platby
                If itPlatba.Zbierka IsNot Nothing Then
                    If itPlatba.Zbierka.Oid.Equals(EditObjectMelvavelZbierka.Oid) Then
                        tPlatba = itPlatba
                        tPlatbaExistovala = True
                        Exit For
                    End If
                End If
            Next

            If tPlatba Is Nothing Then
                tPlatba = New tMelvavelPlatba(EditUnitOfWork)
                tPlatba.Osoba = tMelvavelOsoba
                tPlatba.Zbierka = EditObjectMelvavelZbierka
                tPlatba.Rok = EditObjectMelvavelZbierka.Rok
            End If

            If tPlatba IsNot Nothing Then
                tPlatba.Nazov = EditObjectMelvavelZbierka.Nazov
                tPlatba.Popis = EditObjectMelvavelZbierka.Popis
                tPlatba.DatumPovinnostiZaplateniaCP = EditObjectMelvavelZbierka.DatumPovinnostiZaplateniaCP
                tPlatba.DatumVytvoreniaCP = EditObjectMelvavelZbierka.DatumVytvoreniaZbierky

                tPlatba.TypPlatby = EditObjectMelvavelZbierka.TypPlatby

                tPlatba.ZaRok = EditObjectMelvavelZbierka.ZaRok
                ' For both new and reused payments, Rok ends up equal to ZaRok.
                tPlatba.Rok = EditObjectMelvavelZbierka.ZaRok
                tPlatba.Knaz = EditObjectMelvavelZbierka.Knaz
                tPlatba.CirkZbor = EditObjectMelvavelZbierka.CirkZbor

                tPlatba.DatumZapisu = EditObjectMelvavelZbierka.DatumZapisu
                tPlatba.Zapisal = EditObjectMelvavelZbierka.Zapisal

                tPlatba.PovinnaPLatba = EditObjectMelvavelZbierka.PovinnaPLatba

                ' Age is compared by year and month only; the day is ignored. For example, take a
                ' limit of 64 and a collection created in March 2024. A person born May 1960
                ' (difference 64, March < May) gets NavrhHodnota1. A person born February or March
                ' 1960 gets NavrhHodnota. Born 1961 (63) gives NavrhHodnota1, and born 1959 (65)
                ' gives NavrhHodnota.
                If EditObjectMelvavelZbierka.DatumVytvoreniaZbierky.Year - tPlatba.Osoba.DatumNarodenia.Year <= EditObjectMelvavelZbierka.VekovaHranica Then
                    If EditObjectMelvavelZbierka.DatumVytvoreniaZbierky.Year - tPlatba.Osoba.DatumNarodenia.Year = EditObjectMelvavelZbierka.VekovaHranica Then
                        If EditObjectMelvavelZbierka.DatumVytvoreniaZbierky.Month < tPlatba.Osoba.DatumNarodenia.Month Then
                            tPocetPovinZbierky1 = tPocetPovinZbierky1 + 1
                            tPlatba.NavrhHodnota = EditObjectMelvavelZbierka.NavrhHodnota1
                        Else
                            tPocetPoviZbierky = tPocetPoviZbierky + 1
                            tPlatba.NavrhHodnota = EditObjectMelvavelZbierka.NavrhHodnota
                        End If
                    Else
                        tPocetPovinZbierky1 = tPocetPovinZbierky1 + 1
                        tPlatba.NavrhHodnota = EditObjectMelvavelZbierka.NavrhHodnota1
                    End If
                Else
                    tPocetPoviZbierky = tPocetPoviZbierky + 1
                    tPlatba.NavrhHodnota = EditObjectMelvavelZbierka.NavrhHodnota
                End If
            End If
        Next

        ' This closes the progress sequence and the splash screen before the totals are
        ' recomputed.
        RaiseEvent Informuj("", "", "", -2, False, False)
        AplikaciaWin.SplashClose(False)

        ' PrepocitajPlatby overwrites both counts right away, recounting by amount across all
        ' payments of the collection, including older ones.
        EditObjectMelvavelZbierka.PocetPlatenychClenov = tPocetPoviZbierky
        EditObjectMelvavelZbierka.PocetPlatenychClenov1 = tPocetPovinZbierky1
        prepocitajPlatby()

    End Sub

    ''' <summary>
    ''' The signature matches the arguments passed in each Informuj raise: three texts, a value, and
    ''' two flags.
    ''' </summary>
    Public Delegate Sub InformujEventHandler(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)


    Private Sub EditMelvavelZbierka_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' This undoes the AddHandler in InitProperties. In VB, removing a handler that was never
        ' added raises no error.
        RemoveHandler Informuj, AddressOf AplikaciaWin.AktualizujProgress
    End Sub

    ''' <summary>
    ''' Rebuilds the collection's counts, paid total, last payment date and missing amount purely
    ''' from its current Platby.
    ''' </summary>
    Private Sub PrepocitajPlatby()
        Dim pocetUzZaplatenychClenovZbierky As Integer = 0
        Dim zaplatenaHodnotaZbierky As Decimal = 0
        Dim pocetPovinClenov As Integer = 0
        Dim pocetPovinClenov1 As Integer = 0
        ' If no payment has a nonzero paid amount, this stays at the Date default and is stored as
        ' DatumPoslPlatby.
        Dim datumPoslPlatby As Date
        Dim pocetPoviZbierky As Integer = 0
        Dim pocetPovinZbierky1 As Integer = 0
        Dim tZaplatenaSuma As Integer = 0
        Dim tZaplatenaSumaAKTU As Decimal = 0
        Dim tChybajucaSumaAKTU As Decimal = 0

        'preračutaj

        For Each tCP As tMelvavelPlatba In EditObjectMelvavelZbierka.Platby

            ' If the two proposed amounts are equal, the first Case wins and every payment counts
            ' toward PocetPlatenychClenov. Payments with any other amount are counted in neither
            ' total.
            Select Case tCP.NavrhHodnota
                Case EditObjectMelvavelZbierka.NavrhHodnota
                    pocetPovinClenov = pocetPovinClenov + 1
                Case EditObjectMelvavelZbierka.NavrhHodnota1
                    pocetPovinClenov1 = pocetPovinClenov1 + 1
            End Select

            ' A zero paid amount is left out of the paid count, the paid total and the latest-date
            ' search.
            If tCP.ZaplatenaHodnota <> 0 Then
                pocetUzZaplatenychClenovZbierky = pocetUzZaplatenychClenovZbierky + 1
                zaplatenaHodnotaZbierky = zaplatenaHodnotaZbierky + tCP.ZaplatenaHodnota

                If datumPoslPlatby < tCP.DatumZaplateniaCP Then
                    datumPoslPlatby = tCP.DatumZaplateniaCP
                End If
            End If

            ' A payment counts as paid once its paid amount reaches its proposed amount, so a
            ' proposed amount of 0 is marked paid immediately.
            If tCP.ZaplatenaHodnota >= tCP.NavrhHodnota Then
                tCP.Zaplatene = True
            Else
                tCP.Zaplatene = False
            End If
        Next

        EditObjectMelvavelZbierka.pocetUzZapltenychClenov = pocetUzZaplatenychClenovZbierky
        EditObjectMelvavelZbierka.PocetPlatenychClenov = pocetPovinClenov
        EditObjectMelvavelZbierka.PocetPlatenychClenov1 = pocetPovinClenov1
        EditObjectMelvavelZbierka.ZaplatenaHodnota = zaplatenaHodnotaZbierky
        EditObjectMelvavelZbierka.DatumPoslPlatby = datumPoslPlatby
        ' For example, PozadovaneSuma 500 minus ZaplatenaHodnota 320 gives 180. Overpayment makes
        ' the result negative.
        EditObjectMelvavelZbierka.ChybajucaHodnota = EditObjectMelvavelZbierka.PozadovaneSuma - EditObjectMelvavelZbierka.ZaplatenaHodnota
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click
        ' This recomputes totals and paid flags without generating or changing any payment fields
        ' other than Zaplatene.
        PrepocitajPlatby()
    End Sub
End Class
End Namespace
