' Part of the card grid panel that prepares its toolbar after initialization, binds
' period-dependent value columns and runs stock recalculations. After the panel initializes,
' toolbar items are shown, hidden or disabled from module visibility, the Mini license, user
' access rights and global and per-computer settings. Value columns are mapped to period-suffixed
' versions taken from the unit of work's period parameters, and the mapping is rebuilt whenever
' the period changes. The shared recalculation helpers each create a PrepoctyOasis, route its
' Priebeh progress events to the application progress bar for the duration of one call, and the
' stock-state ones also set IgnorujNastavniaZapornehoStavu around that call.
Option Compare Text

Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Drawing
Imports ObneDor.Fw.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraVerticalGrid
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Win.Pu.Sklad
Imports Elcomm
Imports ObneDor.EcoSun.Win.Pu.Karty
Imports System.ComponentModel.DataAnnotations
Imports System.Data.SqlClient
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKarta
    Inherits uPanelGrid

#Region "Refresh, ZamenaStlpcov"
    ''' <summary>
    ''' Runs once the panel has initialized. Most blocks below only switch items to Never and never
    ''' back to Always, so an item not covered keeps the visibility it already had.
    ''' </summary>
    Private Sub uPanelGridKarta_PoInitPanelu(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu
        BarSubItemRemote.Visibility = If(ADE.AktualneSDatoveProstredie.JeRemote, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemSpravaPLU.Visibility = If(ADE.Nastavenia.Global.FenrevelModulyERP AndAlso Not Licencie.Mini AndAlso TypeOf (ParentForm) Is GridKartaSkladova, BarItemVisibility.Always, BarItemVisibility.Never)

        If Not ADE.DajViditelnost(eViditelnost.FenrevelModulyWebObchod) Then
            BarButtonItemZaraditWebObchod.Visibility = BarItemVisibility.Never
            BarButtonItemVyraditZWebovehoObchodu.Visibility = BarItemVisibility.Never
        End If
        ' Or evaluates both operands; the item is hidden when the advanced production module is
        ' not visible or the license is Mini.
        If Not ADE.DajViditelnost(eViditelnost.FenrevelModulyRozsirenaVyroba) Or Licencie.Mini Then
            BarButtonItemPrepocetVyrobnePrikazy.Visibility = BarItemVisibility.Never
        End If
        If Not ADE.DajViditelnost(eViditelnost.FenrevelModulyVyroba) Or Licencie.Mini Then
            BarButtonItemVyskytNaVyrobkoch.Visibility = BarItemVisibility.Never
        End If
        If Not ADE.DajViditelnost(eViditelnost.FenrevelModulyObj) Then
            BarButtonItemPrepocetObj.Visibility = BarItemVisibility.Never
        End If
        If Not ADE.DajViditelnost(eViditelnost.Zakazky) Then
            BarButtonItemPrepocetStavovZakaziek.Visibility = BarItemVisibility.Never
        End If
        If Not ADE.DajViditelnost(eViditelnost.FenrevelModulySarze) Then
            BarButtonItemPrepocetSarzi.Visibility = BarItemVisibility.Never
        End If
        If Not ADE.DajViditelnost(eViditelnost.FenrevelModulyViacnasobnePozicie) Then
            BarButtonItemPrepocetPozicie.Visibility = BarItemVisibility.Never
        End If

        BarButtonItemTerminalEan.Visibility = If(TerminalEan.VratJeZapnuty(ADE), BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemVaha.Visibility = If(Vahy.VratJeZapnuty(ADE), BarItemVisibility.Always, BarItemVisibility.Never)

        ' Compares exact Type identity, so the packaging recalculation stays visible only when the
        ' grid's object type is tKartaObal itself, not a derived type.
        If ObjectType IsNot GetType(tKartaObal) Then
            BarButtonItemPrepocetNorritecObalov.Visibility = BarItemVisibility.Never
        End If

        If Not ADE.Nastavenia.GlobalOasis.MultiKategorieNaKartach Then
            BarSubItemMultiKategorie.Visibility = BarItemVisibility.Never
            BarButtonItemMultiKatEdit.Visibility = BarItemVisibility.Never
            BarButtonItemMultiKatFilter.Visibility = BarItemVisibility.Never
        End If

        ' Access rights are read once here; the mass price change right enables two buttons, ZC
        ' and PC.
        Dim lPristupHromZmenaCien As Boolean = (ADE.AktualnyUzivatel.Pristup(eFenrevel.FENREVEL_HromZmenaCien) = ePristup.Povoleny)
        Dim lPristupEditMultiKat As Boolean = (ADE.AktualnyUzivatel.Pristup(eFenrevel.FENREVEL_EditMultiKat) = ePristup.Povoleny)

        BarButtonItemZC.Enabled = lPristupHromZmenaCien
        BarButtonItemPC.Enabled = lPristupHromZmenaCien
        BarButtonItemMultiKatEdit.Enabled = lPristupEditMultiKat

        ' Variants start hidden. With the module visible they are always shown in non-selection
        ' modes, but in Vyber and MultiVyber only when GridKarietVyberVarianty is set.
        Dim lDovolVarianty As Boolean = ADE.DajViditelnost(eViditelnost.FenrevelModulyVarianty)
        BarEditItemVarianty.Visibility = BarItemVisibility.Never
        If lDovolVarianty Then
            If Rezim = ePanelRezim.Vyber Or Rezim = ePanelRezim.MultiVyber Then
                If ADE.Nastavenia.GlobalOasis.GridKarietVyberVarianty Then
                    BarEditItemVarianty.Visibility = BarItemVisibility.Always
                End If
            Else
                BarEditItemVarianty.Visibility = BarItemVisibility.Always
            End If
        End If

        ' Caps the drop-down height at 30 rows: 45 items give 30 rows, 12 items give 12, an empty
        ' list gives 0.
        RepositoryItemComboBox1.DropDownRows = If(RepositoryItemComboBox1.Items.Count > 30, 30, RepositoryItemComboBox1.Items.Count)
        BarButtonItemZobrazitObrazky.Visibility = If(Rezim = ePanelRezim.MultiVyber Or Rezim = ePanelRezim.Vyber, BarItemVisibility.Always, BarItemVisibility.Never)
        BarButtonItemUpravitNajCenu.Visibility = If(Rezim = ePanelRezim.MultiVyber Or Rezim = ePanelRezim.Vyber, BarItemVisibility.Always, BarItemVisibility.Never)

        BarButtonItemHromadnePrecenenieCenovejHladiny2.Visibility = If(ADE.SpolocneAppDataEcoSun.Evmevia, BarItemVisibility.Always, BarItemVisibility.Never)

        ' Shown when the scale is enabled with a non-zero COM port, or when the Krupa flag is set
        ' regardless of the scale settings.
        BarButtonItemTlacHmotnostQR.Visibility = If((ADE.Nastavenia.Pocitac.TScaleZapnuty AndAlso
                ADE.Nastavenia.Pocitac.TScaleComPort <> 0) Or ADE.SpolocneAppDataEcoSun.Krupa, BarItemVisibility.Always, BarItemVisibility.Never)
        If ADE.SpolocneAppDataEcoSun.Kaktus Then
            BarButtonItemFind.Enabled = False
        End If

        If oAplikaciaData.SpolocneAppData.Belrelin Then
            BarButtonItemHromOdstanenieObr.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemHromOdstanenieObr.Visibility = BarItemVisibility.Never
        End If

        If oAplikaciaData.SpolocneAppData.Evvevio Then
            BarButtonItem4.Visibility = BarItemVisibility.Always
        Else
            BarButtonItem4.Visibility = BarItemVisibility.Never
        End If

        ' When this panel is nested inside another card panel, it copies the parent's price type,
        ' price level and VAT choice and locks those editors, so both panels show prices on the
        ' same basis.
        If TypeOf ParentPanel Is uPanelGridKarta Then
            Dim lPanel As uPanelGridKarta = CType(ParentPanel, uPanelGridKarta)
            BarEditItemCenaPopEdit.EditValue = lPanel.BarEditItemCenaPopEdit.EditValue
            VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue = lPanel.VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue
            VyberTypuCeny1.BCheckEditSDph.Checked = lPanel.VyberTypuCeny1.BCheckEditSDph.Checked

            BarEditItemCenaPopEdit.Enabled = False
            VyberTypuCeny1.BImageComboBoxEditCenovaHladina.Enabled = False
            VyberTypuCeny1.BCheckEditSDph.Enabled = False
        End If

        ' Called last so the Mini license hiding overrides any visibility set above for the
        ' multi-category and image/description submenus.
        NastavMini()
    End Sub

    Private Sub NastavMini()
        If Licencie.Mini Then
            BarSubItemMultiKategorie.Visibility = BarItemVisibility.Never
            BarSubItemHromZmenaObrPopisy.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Registers the period column replacements right after the base pre-initialization, before the
    ''' panel builds its columns.
    ''' </summary>
    Public Overrides Sub PredInit()
        MyBase.PredInit()
        DajZmeneneStlpce()
    End Sub

    ''' <summary>
    ''' Ensures the unit of work has period parameters, defaulting to the current period through
    ''' period 12, then maps each base column to its period-suffixed counterpart. For example, if
    ''' the suffix were "3", StavObd would map to "Stav3" captioned "Stav 3*", while A_Hodnota would
    ''' map to "A_Hodnota3"; the asterisk marks the caption as period-bound. Note that StavObd maps
    ''' to a "Stav" prefix rather than its own name.
    ''' </summary>
    Private Sub DajZmeneneStlpce()
        If Uow.ParamObjekt Is Nothing Then
            Uow.ParamObjekt = New ParametreObdobiaPreUow(oAplikaciaData.ROT.Obdobie, 12)
        End If
        Dim lSuffix As String = Uow.ParamObjekt.ObdobieOdStr
        Dim lDoplnokDoTextu As String = "*"

        DoplnDoZamenStlpcov($"{eKatalog.StavObd}", $"Stav{lSuffix}", "Stav " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.A_Hodnota}", $"{eKatalog.A_Hodnota}{lSuffix}", "Hodnota " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.B_Hodnota}", $"{eKatalog.B_Hodnota}{lSuffix}", "Hodnota B " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.Trzba}", $"{eKatalog.Trzba}{lSuffix}", "Tržba " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.Marza}", $"{eKatalog.Marza}{lSuffix}", "Marža " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.VydajSklad}", $"{eKatalog.VydajSklad}{lSuffix}", "Výdaj " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.PrijemSklad}", $"{eKatalog.PrijemSklad}{lSuffix}", "Príjem " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.VydajSkladMJ}", $"{eKatalog.VydajSkladMJ}{lSuffix}", "Výdaj MJ " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.PrijemSkladMJ}", $"{eKatalog.PrijemSkladMJ}{lSuffix}", "Príjem MJ " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.RozdielAB_}", $"{eKatalog.RozdielAB_}{lSuffix}", "RozdielAB " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.PocHodnSklad}", $"{eKatalog.PocHodnSklad}{lSuffix}", "Poč.hodnota " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{eKatalog.PocHodnSkladB}", $"{eKatalog.PocHodnSkladB}{lSuffix}", "Poč.hodnota B " & lSuffix & lDoplnokDoTextu, False)
        ' The two price columns are property paths on the related Katalog, so both the source and
        ' the target keep the "Katalog." prefix.
        DoplnDoZamenStlpcov($"{NameOf(Katalog)}.{eKatalog.CenaPriem}", $"{NameOf(Katalog)}.{eKatalog.CenaPriem}{lSuffix}", "Cena priem. " & lSuffix & lDoplnokDoTextu, False)
        DoplnDoZamenStlpcov($"{NameOf(Katalog)}.{eKatalog.CenaPriemBezON}", $"{NameOf(Katalog)}.{eKatalog.CenaPriemBezON}{lSuffix}", "Cena priem.bez ON " & lSuffix & lDoplnokDoTextu, False)

        ' With numeric card numbers enabled, the text Cislo column is swapped for CisloNum so it
        ' sorts and filters numerically.
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CislaKarietNumericke Then
            DoplnDoZamenStlpcov($"{NameOf(Katalog)}.Cislo", $"{NameOf(Katalog)}.CisloNum", "Číslo*", False)
        End If
    End Sub

    ''' <summary>
    ''' Only a panel in plain Grid mode follows the main form's period, and only when both work in
    ''' the same year; selection panels keep their own period.
    ''' </summary>
    Public Overrides Sub NastavPoZmeneObdobia()
        MyBase.NastavPoZmeneObdobia()
        If Rezim = ePanelRezim.Grid Then
            If CType(AplikaciaWin.MainForm, bXtraForm).AplikaciaData.Rok = oAplikaciaData.Rok Then
                ZmenObdobieKariet(CType(AplikaciaWin.MainForm, bXtraForm).AplikaciaData.ROT.Obdobie)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Order matters: the application period is set first, then the unit-of-work range (through
    ''' 12), then the column map is rebuilt from the new suffix and applied by ZamenaStlpcov, and
    ''' finally the tooltip and form caption are refreshed. Uow.ParamObjekt must already exist,
    ''' which DajZmeneneStlpce ensures during PredInit.
    ''' </summary>
    Public Sub ZmenObdobieKariet(obd As Integer)
        oAplikaciaData.ROT.Obdobie = obd
        Uow.ParamObjekt.ObdobieOd = oAplikaciaData.ROT.Obdobie
        Uow.ParamObjekt.ObdobieDo = 12
        DajZmeneneStlpce()
        ZamenaStlpcov()
        SpolFun.NastavSuperToolTipROT(oAplikaciaWin.ROT, BarEditItemRok, False, NedavatMesiacDoTextu)
        If TypeOf Me.ParentForm Is iFormText Then
            CType(Me.ParentForm, iFormText).UrobNadpisRot()
            NastavBarNadpis(Me.ParentForm.Text)
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Lazily takes the price parameters from the unit of work's helper object when that object is
    ''' a CenyNaKarte and caches them. If none is found the result is Nothing and the lookup is
    ''' retried on the next read.
    ''' </summary>
    Private ReadOnly Property ParametrePreCeny As CenyNaKarte
        Get

            If _lParametrePreCeny Is Nothing Then
                If Not Uow Is Nothing Then
                    Dim lUow As UnitOfWorkEcoSun = CType(Uow, UnitOfWorkEcoSun)
                    If Not lUow.PomocnyObjekt Is Nothing Then
                        If TypeOf (lUow.PomocnyObjekt) Is CenyNaKarte Then
                            _lParametrePreCeny = lUow.PomocnyObjekt
                        End If
                    End If
                End If
            End If
            Return _lParametrePreCeny
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when no row has focus; CType throws if the focused object is not a tKarta.
    ''' </summary>
    Public ReadOnly Property EditKarta As tKarta
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return CType(FocusedObject, tKarta)
        End Get
    End Property

    Public Property Hladanie As String

    Private Sub uGridkontrol_Refresh()
        ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' Returns Nothing when the grid has no data source. A LINQ data source must be read through
    ''' Data.GetFocusedDataObject, while an ordinary source returns the object directly from the
    ''' view's focused row handle.
    ''' </summary>
    Private Function GetFocusedKarta() As tKarta
        Dim lFocusedKarta As tKarta = Nothing
        If GridControl.DataSource Is Nothing Then Exit Function

        If IsLinqDatasource Then
            lFocusedKarta = CType(Me.Data.GetFocusedDataObject(GridView), tKarta)
        Else
            lFocusedKarta = CType(GridView.GetRow(GridView.FocusedRowHandle), tKarta)
        End If
        Return lFocusedKarta
    End Function

    Private Sub BarButtonItemPrepocet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocet.ItemClick
        PrepocetJednejKarty()
    End Sub

    ''' <summary>
    ''' IgnorujNastavniaZapornehoStavu is held True only for the single-card recalculation, so the
    ''' negative-stock settings do not apply while states are rebuilt; it is reset before the grid
    ''' is refreshed to show the new values.
    ''' </summary>
    Private Sub PrepocetJednejKarty()
        If GridControl.DataSource Is Nothing Then Exit Sub

        Dim lKarta As tKarta = GetFocusedKarta()
        If lKarta Is Nothing Then Exit Sub

        CType(oAplikaciaData, AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = True

        lKarta.PrepocetJednejKomplet(Nothing)

        CType(oAplikaciaData, AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = False
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Converts the dialog's selection type into catalog Oids. Marked cards are queried through XPO
    ''' over the panel's unit of work (OznacX = "X"); selected rows come from the grid's selected
    ''' row handles. Every other type, including the "all cards" option, falls through to Nothing.
    ''' </summary>
    Private Function DajZoznamKatalogOid(formvyber As FormVyberZGridu) As List(Of Guid)
        Select Case CType(formvyber.BLookUpEditTypVyberu.EditValue, eTypVyberu)

            Case eTypVyberu.ZoznamOznacenychVGride
                Dim lQuery = From kartaSkladova In New DevExpress.Xpo.XPQuery(Of tKarta)(Uow)
                             Where kartaSkladova.OznacX = "X"

                Return (From kartaSkladova In lQuery
                        Select kartaSkladova.Katalog.Oid).ToList

            Case eTypVyberu.VybranaPolozkaVGride
                Return (From rowIndex As Integer In GridView.GetSelectedRows()
                        Select (CType(GridView.GetRow(rowIndex), tKarta).Katalog.Oid)).ToList
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' The dialog offers all cards or the selected rows and defaults to all. Cancelling only
    ''' disposes the dialog.
    ''' </summary>
    Private Sub BarButtonItemPrepocetVsetky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetVsetky.ItemClick
        Dim formvyber = New FormVyberZGridu(oAplikaciaWin, FindForm, "Prepočet stavov a priemerných cien", "Prepočet", False, False, False, False, eTypVyberu.VybranaPolozkaVGride)
        With formvyber.BLookUpEditTypVyberu
            .PridajItem(eTypVyberu.VsetkyPolozkyVGride)
            .PremenujItem(New [Enum]() {eTypVyberu.VsetkyPolozkyVGride}, New String() {"Všetky skladové karty v zozname"})
            .PridajItem(eTypVyberu.VybranaPolozkaVGride)
            .EditValue = eTypVyberu.VsetkyPolozkyVGride
        End With
        If formvyber.ShowDialogSun(Me) <> DialogResult.OK Then
            formvyber.Dispose()
            Exit Sub
        End If
        Dim zoznamKatalogOid As List(Of Guid) = DajZoznamKatalogOid(formvyber)
        ' Nothing means all cards and is passed on unchanged to PrepocetVsetky2, where it matches
        ' the optional parameter's default; an empty list means the chosen set has no cards, so
        ' the user is warned and nothing runs.
        If zoznamKatalogOid IsNot Nothing AndAlso zoznamKatalogOid.Count = 0 Then
            Info.Vystraha("Žiadna skladová karta nie je vybraná na spracovanie!")
            formvyber.Dispose()
            Exit Sub
        End If
        PrepocetVsetky2(DirectCast(oAplikaciaData, AplikaciaDataEcosun), False, zoznamKatalogOid)
        RefreshGrid()
        formvyber.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the full stock-state and average-price recalculation with progress shown, then detaches
    ''' the handler and clears IgnorujNastavniaZapornehoStavu. lenTrebaPrepocet and the optional Oid
    ''' list pass straight through, and the returned StringBuilder is the report built by
    ''' PrepoctyOasis.
    ''' </summary>
    Public Shared Function PrepocetVsetky2(oAplikaciaData As AplikaciaDataEcosun, lenTrebaPrepocet As Boolean, Optional zoznamKatalogOid As List(Of Guid) = Nothing) As Text.StringBuilder
        Dim prepFenrevel = New PrepoctyOasis(oAplikaciaData)
        oAplikaciaData.IgnorujNastavniaZapornehoStavu = True
        AddHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim sb As Text.StringBuilder = prepFenrevel.PrepocetStavovPriemCenyVsetky2(lenTrebaPrepocet, zoznamKatalogOid)
        RemoveHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        oAplikaciaData.IgnorujNastavniaZapornehoStavu = False
        Return sb
    End Function

    ''' <summary>
    ''' Same wrapper as PrepocetVsetky2 for the third recalculation variant, which takes no
    ''' arguments and returns no report.
    ''' </summary>
    Public Shared Sub PrepocetVsetky3(oAplikaciaData As AplikaciaDataEcosun)
        Dim prepFenrevel = New PrepoctyOasis(oAplikaciaData)
        oAplikaciaData.IgnorujNastavniaZapornehoStavu = True
        AddHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        prepFenrevel.PrepocetStavovPriemCenyVsetky3
        RemoveHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        oAplikaciaData.IgnorujNastavniaZapornehoStavu = False
    End Sub

    ''' <summary>
    ''' Order status recalculation; unlike the stock-state wrappers it leaves
    ''' IgnorujNastavniaZapornehoStavu untouched.
    ''' </summary>
    Public Shared Function PrepocetVsetkyZakazky(oAplikaciaData As AplikaciaDataEcosun) As Text.StringBuilder
        Dim prepFenrevel = New PrepoctyOasis(oAplikaciaData)
        AddHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim sb = prepFenrevel.PrepocetStavovZakaziek
        RemoveHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Return sb
    End Function

    ''' <summary>
    ''' Recalculates organization packaging balances. The progress handler is attached and detached
    ''' under the same zobrazProgressBar test, so the two always pair, and the same flag plus the
    ''' optional per-premises override tuple are passed into PrepocetStavovOrganizacii.
    ''' </summary>
    Public Shared Function PrepocetSaldoObalov(oAplikaciaData As AplikaciaDataEcosun, Optional zobrazProgressBar As Boolean = True, Optional overrideNastaveniePoPrevadzkach As Tuple(Of Boolean, Boolean) = Nothing) As Text.StringBuilder
        Dim prepFenrevel = New PrepoctyOasis(oAplikaciaData)
        If zobrazProgressBar Then
            AddHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        End If
        Dim satus = prepFenrevel.PrepocetStavovOrganizacii(True, zobrazProgressBar, overrideNastaveniePoPrevadzkach)
        If zobrazProgressBar Then
            RemoveHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        End If
        Return satus
    End Function

    ''' <summary>
    ''' Recalculates production order states for all orders by passing Nothing to
    ''' PrepocetStavovVyrobnePrikazy, with progress shown for the call.
    ''' </summary>
    Public Shared Function PrepocetVyrobnePrikazy(oAplikaciaData As AplikaciaDataEcosun) As Text.StringBuilder
        Dim prepFenrevel = New PrepoctyOasis(oAplikaciaData)
        AddHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim sb = prepFenrevel.PrepocetStavovVyrobnePrikazy(Nothing)
        RemoveHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Return sb
    End Function

    ''' <summary>
    ''' Recalculates batch states with progress shown for the call and returns the report from
    ''' PrepoctyOasis.
    ''' </summary>
    Public Shared Function PrepocetSarze(oAplikaciaData As AplikaciaDataEcosun) As Text.StringBuilder
        Dim prepFenrevel = New PrepoctyOasis(oAplikaciaData)
        AddHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim sb = prepFenrevel.PrepocetStavovSarze
        RemoveHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Return sb
    End Function

    ''' <summary>
    ''' Recalculates position states; the call returns no report.
    ''' </summary>
    Public Shared Sub PrepocetPozicie(oAplikaciaData As AplikaciaDataEcosun)
        Dim prepFenrevel = New PrepoctyOasis(oAplikaciaData)
        AddHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        prepFenrevel.PrepocetStavovPozicii()
        RemoveHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
    End Sub

    ''' <summary>
    ''' Recalculates ordering states with progress shown for the call and returns the report from
    ''' PrepoctyOasis.
    ''' </summary>
    Public Shared Function PrepocetObjednavok(oAplikaciaData As AplikaciaDataEcosun) As Text.StringBuilder
        Dim prepFenrevel = New PrepoctyOasis(oAplikaciaData)
        AddHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim sb = prepFenrevel.PrepocetStavovObjednavok
        RemoveHandler prepFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Return sb
    End Function
End Class
End Namespace
