' Recomputes the lower stock limit and the recommended stock on the stock cards selected in a
' panel grid, from how much of each card was issued over a chosen number of days. The form
' collects the options, copies them onto a nested grid-walker and starts it over the chosen
' selection type. The walker raises start, progress and end events that drive a splash screen. For
' each card it sums issues across earlier accounting years and the current one, scales the sum by
' an optional percentage, optionally rounds it up, and writes it back.
Option Compare Text

Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' The window is set by a day count and an end date, and two checkboxes pick which card fields get
''' written.
''' </summary>
Public Class FormGenerujSpodnyLimit
    Inherits ObneDor.Fw.Win.bXtraForm

    Dim lPanelGrid As ObneDor.Fw.Win.uPanelGrid
    ''' <summary>
    ''' The walker is only created when the form is opened with a panel grid. Otherwise it stays
    ''' Nothing, and the recalculate button is disabled so its click handler cannot reach it.
    ''' </summary>
    Private WithEvents uPrehladavacKarta As PrehladavaniePanelGridu_tKartaSkladova
    Dim NastaveniaOasis As ObneDor.EcoSun.Data.tNastaveniaOasisGlobal

    ''' <summary>
    ''' This constructor has no panel grid, so InitValues leaves the form in a view-only state with
    ''' recalculation disabled.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitValues(Nothing)
    End Sub

    ''' <summary>
    ''' This is the working constructor: the given grid supplies both the rows to walk and the grid
    ''' that is refreshed afterwards.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lUPanelGrid As ObneDor.Fw.Win.uPanelGrid)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitValues(lUPanelGrid)
    End Sub

    Private Sub InitValues(in_PanelGrid As ObneDor.Fw.Win.uPanelGrid)
        ' Without a grid nothing below can be set up, so the method stops after disabling the
        ' recalculate button.
        If in_PanelGrid Is Nothing Then
            btnPrepocitaj.Enabled = False
            Exit Sub
        End If
        lPanelGrid = in_PanelGrid
        ' The selection-type combo is filled from the eTypVyberu enum and defaults to the
        ' user-visible selection. ProcessContext and Pripravene are then removed, so only the
        ' remaining ways of picking rows are offered.
        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(ObneDor.Fw.Data.eTypVyberu), String.Empty, Nothing, False)
        BLookUpEditTypVyberu.EditValue = ObneDor.Fw.Data.eTypVyberu.VystupUI
        BLookUpEditTypVyberu.OdstranItem(ObneDor.Fw.Data.eTypVyberu.ProcessContext)
        BLookUpEditTypVyberu.OdstranItem(ObneDor.Fw.Data.eTypVyberu.Pripravene)

        ' The walker is created once per form, and its WithEvents field hooks the splash handlers
        ' below to its events.
        uPrehladavacKarta = New PrehladavaniePanelGridu_tKartaSkladova(BLayoutControl1, NastaveniaOasis)

        ' The internal-issue and keep-on-zero options are hidden for Obvofen. NastavRiadok still
        ' reads their values.
        If Not AplikaciaData.SpolocneAppData.Obvofen Then
            lcAjVI.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lcNemenNulovyPohyb.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lcAjVI.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lcNemenNulovyPohyb.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The two percentage inputs start hidden and are shown only while their matching checkbox
        ' is ticked (see the CheckedChanged handlers).
        BLayoutControlItem7.ContentVisible = False
        BLayoutControlItem8.ContentVisible = False
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The values are read from the controls only at the moment of clicking, and every option is
    ''' set before PrehladajRiadky runs. The grid is then refreshed so the changed limits show, and
    ''' the form closes.
    ''' </summary>
    Private Sub btnPrepocitaj_Click(sender As Object, e As EventArgs) Handles btnPrepocitaj.Click
        uPrehladavacKarta.PocetDni = BCalcEditPocetDni.EditValue
        uPrehladavacKarta.AjVI = BCheckEditAjVI.Checked
        uPrehladavacKarta.AjDobropis = BCheckEditAjDobropis.Checked
        uPrehladavacKarta.NemenLimitNaKarte = BCheckEditNemenPriNulovomObrate.Checked
        uPrehladavacKarta.ZaokruhlitNaCeleCisla = BCheckEditZaokruhlit.Checked
        uPrehladavacKarta.OdDatumu = BDateEditOdDatumu.DateTime
        ' Each tuple pairs "update this field" with a percentage. For example (True, 50) halves
        ' the summed issues before they are written to the card.
        uPrehladavacKarta.DelitelSpodLimit = New Tuple(Of Boolean, Integer)(BCheckEditDelitelSpodLimit.Checked, BCalcEditSpodLimitPercenta.EditValue)
        uPrehladavacKarta.DelitelDoporZasob = New Tuple(Of Boolean, Integer)(BCheckEditDelitelDoporZasob.Checked, BCalcEditDoporZasobPercenta.EditValue)
        uPrehladavacKarta.PrehladajRiadky(AplikaciaData, lPanelGrid, CType(BLookUpEditTypVyberu.EditValue, ObneDor.Fw.Data.eTypVyberu), False)
        lPanelGrid.RefreshGrid()

        Me.Close()
    End Sub

    ''' <summary>
    ''' The splash screen is sized by the grid's selected row count, which becomes the progress
    ''' maximum.
    ''' </summary>
    Private Sub PrehladavanieGridu_ZaciatokPrehladavania() Handles uPrehladavacKarta.ZaciatokPrehladavania
        Dim informaciaPopis As String = ""
        AplikaciaWin.SplashInit(lPanelGrid.GridView.SelectedRowsCount, "Generovanie spodného limitu zásob na karte", "Skladové karty", informaciaPopis, True, False)
    End Sub

    Private Sub PrehladavanieGridu_KoniecPrehladavania() Handles uPrehladavacKarta.KoniecPrehladavania
        AplikaciaWin.SplashClose(False)
    End Sub

    ''' <summary>
    ''' The row is cast to tKartaSkladova here for its catalog number and name, while poradie moves
    ''' the splash progress.
    ''' </summary>
    Private Sub PrehladavanieGriduSkladKarta_PriebehPrehladavania(riadok As Object, poradie As Integer) Handles uPrehladavacKarta.PriebehPrehladavania
        Dim skladKarta = DirectCast(riadok, ObneDor.EcoSun.Data.tKartaSkladova)
        AplikaciaWin.SplashUpdate($"Skladová karta: {skladKarta.Katalog.CisloNazov}", "", poradie, False)
    End Sub

    ''' <summary>
    ''' Warns the user when the day count reaches back more than one year before the application
    ''' year, since those movements come from other yearly databases.
    ''' </summary>
    Private Sub BCalcEditPocetDni_Validated(sender As Object, e As EventArgs) Handles BCalcEditPocetDni.Validated

        ' This date is counted from the current clock, not from the From date the calculation
        ' actually uses, so it only gives a rough warning.
        Dim datumOdLoginu = Now.AddDays(CInt(BCalcEditPocetDni.EditValue) * -1)

        Dim rozdielRokov As Integer
        ' For a calendar year the year number itself is compared. Otherwise the year in which the
        ' fiscal year starts is used.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            rozdielRokov = CInt(AplikaciaData.ROT.AppRok.Rok) - datumOdLoginu.Year
        Else
            rozdielRokov = AplikaciaData.ROT.AppRok.RokuZaciatok.Year - datumOdLoginu.Year
        End If

        ' A difference of 1 (the previous year) passes silently. A difference of 2 or more shows
        ' the notice, but the calculation still runs.
        If rozdielRokov > 1 Then
            ObneDor.Fw.Win.Info.Oznam($"Idete prehľadávať pohyby od roku {datumOdLoginu.Year.ToString}.")
        End If

    End Sub
    ''' <summary>
    ''' This toggles only the visibility of the percentage input. The checkbox value itself is what
    ''' decides, in NastavRiadok, whether the lower limit is written at all.
    ''' </summary>
    Private Sub BCheckEditDelitelSpodLimit_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDelitelSpodLimit.CheckedChanged
        If BCheckEditDelitelSpodLimit.Checked = True Then
            BLayoutControlItem7.ContentVisible = True
        Else
            BLayoutControlItem7.ContentVisible = False
        End If
    End Sub

    Private Sub BCheckEditDelitelDoporZasob_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDelitelDoporZasob.CheckedChanged
        If BCheckEditDelitelDoporZasob.Checked = True Then
            BLayoutControlItem8.ContentVisible = True
        Else
            BLayoutControlItem8.ContentVisible = False
        End If
    End Sub

    ''' <summary>
    ''' Walks the selected grid rows and recalculates each card in NastavRiadok from the option
    ''' properties set just before the walk starts.
    ''' </summary>
    Private Class PrehladavaniePanelGridu_tKartaSkladova
        Inherits PrehladavaniePanelGridu

        Dim nastaveniaOasis As ObneDor.EcoSun.Data.tNastaveniaOasisGlobal
        Private layoutControl As ObneDor.Fw.Win.bLayoutControl
        Private _pocetDni As Integer
        Private _odDatumu As Date
        Private _ajVI As Boolean
        Private _ajDobropis As Boolean
        Private _nemenLimitNaKarte As Boolean
        Private _zaokruhlitNaCeleCisla As Boolean
        ''' <summary>
        ''' Item1 means "write this field" and Item2 is a whole-number percentage applied to the
        ''' summed issues.
        ''' </summary>
        Private _delitelSpodLimit As Tuple(Of Boolean, Integer)
        Private _delitelDoporZasob As Tuple(Of Boolean, Integer)
        Private _tovarovaSkupina As ObneDor.EcoSun.Data.tKartaSkupina

        Public Sub New(lLayoutControl As ObneDor.Fw.Win.bLayoutControl, lNastaveniaOasis As ObneDor.EcoSun.Data.tNastaveniaOasisGlobal)
            MyBase.New()
            layoutControl = lLayoutControl
            nastaveniaOasis = lNastaveniaOasis
        End Sub
        Public Property PocetDni As Integer
            Get
                Return _pocetDni
            End Get
            Set(value As Integer)
                _pocetDni = value
            End Set
        End Property
        Public Property OdDatumu As Date
            Get
                Return _odDatumu
            End Get
            Set(value As Date)
                _odDatumu = value
            End Set
        End Property
        Public Property AjVI As Boolean
            Get
                Return _ajVI
            End Get
            Set(value As Boolean)
                _ajVI = value
            End Set
        End Property
        Public Property AjDobropis As Boolean
            Get
                Return _ajDobropis
            End Get
            Set(value As Boolean)
                _ajDobropis = value
            End Set
        End Property
        Public Property NemenLimitNaKarte As Boolean
            Get
                Return _nemenLimitNaKarte
            End Get
            Set(value As Boolean)
                _nemenLimitNaKarte = value
            End Set
        End Property

        Public Property ZaokruhlitNaCeleCisla As Boolean
            Get
                Return _zaokruhlitNaCeleCisla
            End Get
            Set(value As Boolean)
                _zaokruhlitNaCeleCisla = value
            End Set
        End Property

        Public Property DelitelSpodLimit As Tuple(Of Boolean, Integer)
            Get
                Return _delitelSpodLimit
            End Get
            Set(value As Tuple(Of Boolean, Integer))
                _delitelSpodLimit = value
            End Set
        End Property
        Public Property DelitelDoporZasob As Tuple(Of Boolean, Integer)
            Get
                Return _delitelDoporZasob
            End Get
            Set(value As Tuple(Of Boolean, Integer))
                _delitelDoporZasob = value
            End Set
        End Property

        Public Property TovarovaSkupina As ObneDor.EcoSun.Data.tKartaSkupina
            Get
                Return _tovarovaSkupina
            End Get
            Set(value As ObneDor.EcoSun.Data.tKartaSkupina)
                _tovarovaSkupina = value
            End Set
        End Property

        ''' <summary>
        ''' Sums the issued quantity for this card over the window (datumOd, OdDatumu], meaning the
        ''' start is excluded and the end included. The sum is gathered from earlier years'
        ''' databases and from the current unit of work, then written to the card passed by
        ''' reference.
        ''' </summary>
        Protected Overrides Sub NastavRiadok(ByRef lRow As Object)
            Dim karta As ObneDor.EcoSun.Data.tKarta = DirectCast(lRow, ObneDor.EcoSun.Data.tKarta)
            ' For example, with PocetDni = 30 the window covers the 30 days ending on OdDatumu.
            Dim datumOd As Date = OdDatumu.AddDays(PocetDni * -1)

            Dim vydajk As Decimal = 0
            ' In a calendar year, each year from the window start up to the year before the
            ' application year is read from its own unit of work. If the window starts within the
            ' application year, no other year is opened.
            If Uow.AplikaciaData.ROT.AppRok.JeKalendarny = True Then
                Dim aktualnyRok As Integer = Uow.AplikaciaData.ROT.AppRok.Rok
                If datumOd.Year <> aktualnyRok Then
                    Dim pomocneUOW As ObneDor.EcoSun.Data.UnitOfWorkEcoSun = Nothing
                    ' The range ends at aktualnyRok - 1 because the application year itself is
                    ' read from Uow after this branch.
                    For roky As Integer = datumOd.Year To aktualnyRok - 1
                        pomocneUOW = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, roky, Uow.AplikaciaData.ROT.Aplikacia, "1")
                        ' Only documents with Tpoh 200 or 250 count. The later filters on AjVI and
                        ' AjDobropis run in memory on the loaded list.
                        Dim polozkyHistorickeDoUOW = (From k In New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPolFS)(pomocneUOW)
                                                      Where k.SkladKarta.Oid = karta.Oid And (k.DokladFS.Tpoh = 200 Or k.DokladFS.Tpoh = 250) And k.DokladFS.Datum > datumOd And k.DokladFS.Datum <= OdDatumu
                                                      Select k).ToList
                        ' When internal issues are not wanted, type 250 documents are dropped and
                        ' only type 200 remain.
                        If AjVI = False Then
                            polozkyHistorickeDoUOW = polozkyHistorickeDoUOW.Where(Function(g As ObneDor.EcoSun.Data.tPolFS) Not (g.DokladFS.Tpoh = 250)).ToList
                        End If
                        ' Credit-note documents are excluded unless AjDobropis is set.
                        If AjDobropis = False Then
                            polozkyHistorickeDoUOW = polozkyHistorickeDoUOW.Where(Function(g As ObneDor.EcoSun.Data.tPolFS) Not (g.DokladFS.Dobropis)).ToList
                        End If
                        vydajk = vydajk + polozkyHistorickeDoUOW.Sum(Function(s As ObneDor.EcoSun.Data.tPolFS) s.Vydaj)
                        pomocneUOW = Nothing
                    Next
                End If
            Else
                ' In a non-calendar fiscal year, the years overlapping the window are listed by
                ' the year table. The application year is skipped here because the query after
                ' this branch covers it.
                For Each roka In Uow.AplikaciaData.ROTDict.RokyPretinajuceRozsah(datumOd, OdDatumu)
                    If roka.Rok <> Uow.AplikaciaData.ROT.AppRok.Rok Then
                        ' Each earlier year's unit of work is opened and disposed per year inside
                        ' Using.
                        Using pomocneUOW2 = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, roka.Rok, Uow.AplikaciaData.ROT.Aplikacia, "1")
                            Dim polozkyHistorickeDoUOW = (From k In New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPolFS)(pomocneUOW2)
                                                          Where k.SkladKarta.Oid = karta.Oid And (k.DokladFS.Tpoh = 200 Or k.DokladFS.Tpoh = 250) And k.DokladFS.Datum > datumOd And k.DokladFS.Datum <= OdDatumu
                                                          Select k).ToList
                            If AjVI = False Then
                                polozkyHistorickeDoUOW = polozkyHistorickeDoUOW.Where(Function(g As ObneDor.EcoSun.Data.tPolFS) Not (g.DokladFS.Tpoh = 250)).ToList
                            End If
                            If AjDobropis = False Then
                                polozkyHistorickeDoUOW = polozkyHistorickeDoUOW.Where(Function(g As ObneDor.EcoSun.Data.tPolFS) Not (g.DokladFS.Dobropis)).ToList
                            End If
                            vydajk = vydajk + polozkyHistorickeDoUOW.Sum(Function(s As ObneDor.EcoSun.Data.tPolFS) s.Vydaj)
                        End Using
                    End If
                Next
            End If

            'nacitanie aktualneho aplikacneho roka
            Dim polozkyHistorickeDoUOW2 = (From k In New DevExpress.Xpo.XPQuery(Of ObneDor.EcoSun.Data.tPolFS)(Uow)
                                           Where k.SkladKarta.Oid = karta.Oid And (k.DokladFS.Tpoh = 200 Or k.DokladFS.Tpoh = 250) And k.DokladFS.Datum.Date > datumOd.Date And k.DokladFS.Datum.Date <= OdDatumu.Date
                                           Select k).ToList


            ' The current-year query compares date parts only, and the same type and credit-note
            ' filters are then applied as for earlier years.
            If AjVI = False Then
                polozkyHistorickeDoUOW2 = polozkyHistorickeDoUOW2.Where(Function(g As ObneDor.EcoSun.Data.tPolFS) Not (g.DokladFS.Tpoh = 250)).ToList
            End If
            If AjDobropis = False Then
                polozkyHistorickeDoUOW2 = polozkyHistorickeDoUOW2.Where(Function(g As ObneDor.EcoSun.Data.tPolFS) Not (g.DokladFS.Dobropis)).ToList
            End If

            Dim vydajk2 As Decimal = polozkyHistorickeDoUOW2.Sum(Function(s As ObneDor.EcoSun.Data.tPolFS) s.Vydaj)
            ' Both results start from the same current-year sum, and both get the earlier years'
            ' total added next. They differ only in which percentage and which card field they are
            ' tied to.
            Dim doporucZasoba As Decimal = polozkyHistorickeDoUOW2.Sum(Function(s As ObneDor.EcoSun.Data.tPolFS) s.Vydaj)

            vydajk2 = vydajk2 + vydajk
            doporucZasoba = doporucZasoba + vydajk

            ' The percentage is applied only when the field is selected. For example, 37 issued at
            ' 50 gives 18.5.
            If DelitelSpodLimit.Item1 = True Then
                vydajk2 = vydajk2 * (DelitelSpodLimit.Item2 / 100)
            End If

            If DelitelDoporZasob.Item1 = True Then
                doporucZasoba = doporucZasoba * (DelitelDoporZasob.Item2 / 100)
            End If

            ' Rounding goes up to the next whole number, so 18.5 becomes 19 and 0.2 becomes 1.
            ' Only an exact zero stays zero.
            If ZaokruhlitNaCeleCisla = True Then
                vydajk2 = Math.Ceiling(vydajk2)
                doporucZasoba = Math.Ceiling(doporucZasoba)
            End If


            ' A field is written only when its checkbox was ticked. A zero result overwrites the
            ' card only if NemenLimitNaKarte is off, so with that option on, cards with no issues
            ' in the window keep their previous value.
            If DelitelSpodLimit.Item1 = True Then
                If vydajk2 = 0 Then
                    If NemenLimitNaKarte = False Then
                        karta.SpodnyLimit = vydajk2
                    End If
                Else
                    karta.SpodnyLimit = vydajk2
                End If
            End If
            ' Same rule for the recommended stock, driven by its own checkbox but sharing the same
            ' keep-on-zero option.
            If DelitelDoporZasob.Item1 = True Then
                If doporucZasoba = 0 Then
                    If NemenLimitNaKarte = False Then
                        karta.DoporucZasoba = doporucZasoba
                    End If
                Else
                    karta.DoporucZasoba = doporucZasoba
                End If
            End If
        End Sub
    End Class

End Class
End Namespace
