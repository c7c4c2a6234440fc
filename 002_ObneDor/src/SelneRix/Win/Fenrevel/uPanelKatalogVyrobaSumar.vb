' Shows a production costing summary for one catalogue card, either on its own or for the focused
' production order of a parent grid, as grid rows with current, optimal and saved values.
' Inicializuj stores the card, the optional order, the unit of work and the application objects,
' and binds the two quantity editors. InicializaciaData then computes the material and labour
' values, rebuilds the in-memory Sumar collection and rebinds the grid. InicializaciaDesign
' configures the columns, editing and bold highlighting. Quantity edits, the SR checkbox and
' coefficient edits defer recalculation through BeginInvoke, and the lock button writes
' coefficients, the calculation date and saved prices before committing.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer Off
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraLayout

Namespace SelneRix.Win.Fenrevel
Public Class uPanelKatalogVyrobaSumar
    Inherits bPanelData


#Region "Premenne"
    ''' <summary>
    ''' Card whose catalogue holds the coefficients and the calculation date; every computation
    ''' reads it, so Inicializuj must run before any handler fires.
    ''' </summary>
    Private Karta As tKarta
    ''' <summary>
    ''' Set only by the three-argument Inicializuj; when it is not Nothing, current values come from
    ''' the order and the lock button and quantity editors are disabled.
    ''' </summary>
    Private Prikaz As tVyrobnyPrikaz
    Private ADE As AplikaciaDataSelneRix
    Private AWE As AplikaciaWinSelneRix
    Private Sumar As XPCollectionSun(Of tVyrobaKatalogSumar)
    ''' <summary>
    ''' Taken from the card in Inicializuj; summary rows are created in it, UlozVsetko commits it,
    ''' and it is disposed together with the panel.
    ''' </summary>
    Private Uow As UnitOfWorkSelneRix
    Private CenaNaKarte As CenyNaKarte
    ''' <summary>
    ''' Material and labour values for the current, optimal and saved variants, cached by
    ''' InicializaciaData; the coefficient editor multiplies by the labour ones.
    ''' </summary>
    Private HodnotaMaterial As Decimal
    Private HodnotaPraca As Decimal
    Private HodnotaMaterialOptimalne As Decimal
    Private HodnotaPracaOptimalne As Decimal
    Private HodnotaMaterialUlozene As Decimal
    Private HodnotaPracaUlozene As Decimal
    ''' <summary>
    ''' Declared WithEvents so its EditValueChanged and Validating handlers attach to each new
    ''' instance that InicializaciaDesignGrid assigns.
    ''' </summary>
    Private WithEvents RepositoryKoeficient As RepositoryItemTextEdit

    ''' <summary>
    ''' Running totals for the three summary columns; NapocitajSum resets them at Start and reports
    ''' them at Finalize.
    ''' </summary>
    Private sumAktualne As Decimal = 0D
    Private sumOptimalne As Decimal = 0D
    Private sumUlozene As Decimal = 0D

    ''' <summary>
    ''' Parameterless delegate used to defer InicializaciaData and KatalogKoeficientyUloz through
    ''' BeginInvoke until the current event returns.
    ''' </summary>
    Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Selects which variant VratVypocetMaterial and VratVypocetPrace compute; any other value
    ''' makes them return 0.
    ''' </summary>
    Private Enum eHodnota
        Aktuálna = 0
        Optimálna = 1
        Uložená = 3
    End Enum
#End Region

    ''' <summary>
    ''' A catalogue counts as locked when its stored calculation date is not empty; UlozVsetko sets
    ''' that date to Now when locking and clears it when unlocking.
    ''' </summary>
    Public Shared Function JeKalkulaciaZamknuta(pKatalog As tKatalog) As Boolean
        Return pKatalog.VyrobaDatumKalkulacia.IsNotEmpty()
    End Function

    ''' <summary>
    ''' Stores the parent, loads data from its focused row and registers this panel in the parent's
    ''' child list only if it is absent, so repeated calls add no duplicates.
    ''' </summary>
    Public Sub InitAsGridChild(lParentPanel As uPanelGrid)
        ParentPanel = lParentPanel
        ConnectPanelDataSource(lParentPanel)
        If Not ParentPanel.ChildPanels.Contains(Me) Then
            ParentPanel.ChildPanels.Add(Me)
        End If
    End Sub

    ''' <summary>
    ''' Reacts only when the focused row is a production order, and the first order item supplies
    ''' the stock card. An order with no items initialises nothing and disables the layout editors.
    ''' </summary>
    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
        Dim lvpOrKarta As XPObjectObneDor = CType(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), XPObjectObneDor)
        If lvpOrKarta IsNot Nothing Then
            If TypeOf lvpOrKarta Is tVyrobnyPrikaz Then
                With CType(lvpOrKarta, tVyrobnyPrikaz)
                    Dim niecoJeNaSklade As Boolean = .PolozkyVP.Count > 0
                    If niecoJeNaSklade Then
                        Inicializuj(CType(.PolozkyVP(0), tVyrobnyPrikazPol).SkladKarta, CType(lvpOrKarta, tVyrobnyPrikaz), PanelGrid.oAplikaciaWin)
                    End If
                    NastavPolia(niecoJeNaSklade)
                End With
            End If
        End If
        lvpOrKarta = Nothing
    End Sub

    ''' <summary>
    ''' Enables or disables every BaseControl directly inside the main layout; other controls are
    ''' left unchanged.
    ''' </summary>
    Private Sub NastavPolia(povolenyEdit As Boolean)
        For Each control As Object In BLayoutControlMain.Controls
            If TypeOf control Is BaseControl Then
                CType(control, BaseControl).Enabled = povolenyEdit
            End If
        Next
    End Sub

    ''' <summary>
    ''' Card-only mode binds the batch editor to the card's product count. Bindings are added only
    ''' when absent, so repeated calls keep the first bound card. This overload also records the
    ''' card on its catalogue for the norm calculation.
    ''' </summary>
    Public Overloads Sub Inicializuj(pKarta As tKarta, pAppWin As AplikaciaWin)
        AWE = CType(pAppWin, AplikaciaWinSelneRix)
        ADE = AWE.AplikaciaDataSelneRix
        Uow = CType(pKarta, XpoSelneRix).Uow
        Karta = pKarta
        Karta.Katalog.KartaPreVypocetVN = Karta
        If BCalcEditDavkaKs.DataBindings.Count = 0 Then
            SpolFun.BindXpoTextEdit(BCalcEditDavkaKs, "VyrobokPocet", Karta, Karta, False)
        End If
        If BCalcEditOptimalna.DataBindings.Count = 0 Then
            SpolFun.BindXpoTextEdit(BCalcEditOptimalna, "VyrobokPocetOptimalny", Karta, Karta, False)
        End If
        InicializaciaData()
        InicializaciaDesign()
    End Sub

    ''' <summary>
    ''' Order mode clears the existing bindings first, so the batch editor always follows the new
    ''' order item's receipt quantity and the optimal editor follows the new card.
    ''' </summary>
    Public Overloads Sub Inicializuj(pKarta As tKarta, pPrikaz As tVyrobnyPrikaz, pAppWin As AplikaciaWin)
        AWE = CType(pAppWin, AplikaciaWinSelneRix)
        ADE = AWE.AplikaciaDataSelneRix
        Uow = CType(pKarta, XpoSelneRix).Uow
        Karta = pKarta
        Prikaz = pPrikaz
        BCalcEditDavkaKs.DataBindings.Clear()
        BCalcEditOptimalna.DataBindings.Clear()
        If BCalcEditDavkaKs.DataBindings.Count = 0 Then
            SpolFun.BindXpoTextEdit(BCalcEditDavkaKs, "Prijem", Prikaz.Polozka, Prikaz.Polozka, False)
        End If
        If BCalcEditOptimalna.DataBindings.Count = 0 Then
            SpolFun.BindXpoTextEdit(BCalcEditOptimalna, "VyrobokPocetOptimalny", Karta, Karta, False)
        End If
        InicializaciaData()
        InicializaciaDesign()
    End Sub

    ''' <summary>
    ''' A fresh price helper, dated now and without VAT, is attached to the unit of work before
    ''' prices are prepared. All six values are cached before SumarInicializuj reads them, and the
    ''' grid is then rebound to the new collection.
    ''' </summary>
    Private Sub InicializaciaData()
        CenaNaKarte = New CenyNaKarte(False)
        CenaNaKarte.ZaDatum = Now
        CenaNaKarte.CenaVypocet = eDphVypocet.Nepočítať
        Uow.PomocnyObjekt = CenaNaKarte
        CenaNaKarte.PripravPoliaPreCenuKarty(Uow)

        HodnotaMaterial = VratVypocetMaterial(eHodnota.Aktuálna)
        HodnotaPraca = VratVypocetPrace(eHodnota.Aktuálna)

        HodnotaMaterialOptimalne = VratVypocetMaterial(eHodnota.Optimálna)
        HodnotaPracaOptimalne = VratVypocetPrace(eHodnota.Optimálna)

        HodnotaMaterialUlozene = VratVypocetMaterial(eHodnota.Uložená)
        HodnotaPracaUlozene = VratVypocetPrace(eHodnota.Uložená)

        SumarInicializuj()
        BGridControlSumar.DataSource = Sumar
    End Sub

    ''' <summary>
    ''' Grid setup runs before the remaining design steps, and the grid takes focus last.
    ''' </summary>
    Private Sub InicializaciaDesign()
        InicializaciaDesignGrid()
        InicializaciaDesignZvysok()
        BGridViewSumar.Focus()
    End Sub

    Private Sub InicializaciaDesignZvysok()
        ' When locked, shows the saved date and offers unlocking; when unlocked, offers saving and
        ' locking.
        If JeKalkulaciaZamknuta(Karta.Katalog) Then
            SimpleLabelItemDatumPoslednejKalkulacie.Text = String.Format("Dátum uloženej kalkulácie: {0}", Karta.Katalog.VyrobaDatumKalkulacia.ToShortDateString())
            BSimpleButtonOdlozenieCien.Text = "Odomknúť kalkuláciu"
        Else
            SimpleLabelItemDatumPoslednejKalkulacie.Text = "Kalkulácia ešte nebola uložená"
            BSimpleButtonOdlozenieCien.Text = "Uložiť a uzamknúť kalkuláciu"
        End If

        ' In order mode the quantities and the lock button stay read-only whatever the lock state.
        If Prikaz IsNot Nothing Then
            BSimpleButtonOdlozenieCien.Enabled = False
            BCalcEditDavkaKs.Enabled = False
            BCalcEditOptimalna.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' All changes are wrapped in BeginUpdate and EndUpdate. Every column is made read-only first,
    ''' and only Koeficient is re-enabled, and only while the calculation is unlocked.
    ''' </summary>
    Private Sub InicializaciaDesignGrid()
        Dim formatCislo As String = SpolFun.NastavFormatCisla(2)
        Dim gcKoeficient As GridColumn = BGridViewSumar.Columns("Koeficient")
        Dim gcVysledok As GridColumn = BGridViewSumar.Columns("Vysledok")
        Dim gcVyrobaUlozene As GridColumn = BGridViewSumar.Columns("Ulozene")
        Dim gcOptimalne As GridColumn = BGridViewSumar.Columns("Optimalne")

        BGridControlSumar.BeginUpdate()

        ' Clearing the repository items before adding a fresh coefficient editor stops repeated
        ' calls from accumulating editors.
        BGridControlSumar.RepositoryItems.Clear()
        For Each poloz As GridColumn In BGridViewSumar.Columns
            poloz.OptionsColumn.AllowEdit = False
        Next

        RepositoryKoeficient = New RepositoryItemTextEdit()
        RepositoryKoeficient.Name = String.Format("RICE_{0}_{1}", BGridViewSumar.Name, gcKoeficient.FieldName.Replace(".", "_"))
        RepositoryKoeficient.Appearance.BackColor = Skin.GetFarbaFocusedControl()
        RepositoryKoeficient.Mask.EditMask = formatCislo
        RepositoryKoeficient.Mask.UseMaskAsDisplayFormat = True
        RepositoryKoeficient.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        BGridControlSumar.RepositoryItems.Add(RepositoryKoeficient)

        gcKoeficient.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        gcKoeficient.DisplayFormat.FormatString = formatCislo
        gcKoeficient.ColumnEdit = RepositoryKoeficient

        ' Coefficients are editable only while unlocked, and the saved column is visible only
        ' while locked.
        gcKoeficient.OptionsColumn.AllowEdit = Not JeKalkulaciaZamknuta(Karta.Katalog)
        gcVyrobaUlozene.Visible = JeKalkulaciaZamknuta(Karta.Katalog)

        BGridViewSumar.FormatConditions.Clear()
        ' Makes a result cell bold when the current and saved values differ after rounding to two
        ' decimals; for example, 10.004 against 10.00 is not bold, while 10.01 against 10.00 is.
        If JeKalkulaciaZamknuta(Karta.Katalog) Then
            Dim formatFormula As New StyleFormatCondition
            formatFormula.Appearance.FontStyleDelta = FontStyle.Bold
            formatFormula.Appearance.Options.UseFont = True
            formatFormula.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            formatFormula.Column = gcVysledok
            formatFormula.Expression = String.Format("Round([{0}], 2) <> Round([{1}], 2)", "Vysledok", "Ulozene")
            BGridViewSumar.FormatConditions.Add(formatFormula)
        End If

        BGridViewSumar.OptionsBehavior.Editable = True
        BGridViewSumar.FocusedColumn = gcKoeficient

        BGridControlSumar.EndUpdate()
    End Sub

    ''' <summary>
    ''' pNulovat True means unlocking: it asks for confirmation and zeroes the saved values, while
    ''' False locks and snapshots them. Coefficients, the date and the saved values are written
    ''' before the commit, and then data and design are rebuilt so the grid reflects the new lock
    ''' state.
    ''' </summary>
    Private Sub UlozVsetko(pNulovat As Boolean)
        If pNulovat Then
            If Not Info.Yn(String.Format("Odomknúť uloženú kalkuláciu z dňa {0}?", Karta.Katalog.VyrobaDatumKalkulacia.ToShortDateString())) Then
                Exit Sub
            End If
        End If
        ' Enabled after unlocking and disabled after locking.
        BSimpleButtonNacitajKoefRezie.Enabled = pNulovat
        BCalcEditDavkaKs.Enabled = pNulovat
        KatalogKoeficientyUloz()
        KatalogDatumyUloz(pNulovat)
        KatalogUlozeneHodnotyUloz(pNulovat)
        Uow.CommitChanges()
        InicializaciaData()
        InicializaciaDesign()

    End Sub

    ''' <summary>
    ''' Sums the row coefficients of each overhead type into the catalogue fields. In card mode each
    ''' type has one row, so each sum equals that row's coefficient. A type with no rows yields 0,
    ''' and in order mode SR and margin have no rows.
    ''' </summary>
    Private Sub KatalogKoeficientyUloz()
        Dim sumOPN As Decimal = (From sum In Sumar Where sum.TypKoeficientu = tVyrobaKatalogSumar.eTypKoeficientu.OstatnyPriamyNaklad Select sum).Sum(Function(x) x.Koeficient)
        Dim sumVR As Decimal = (From sum In Sumar Where sum.TypKoeficientu = tVyrobaKatalogSumar.eTypKoeficientu.VyrobnaRezia Select sum).Sum(Function(x) x.Koeficient)
        Dim sumSR As Decimal = (From sum In Sumar Where sum.TypKoeficientu = tVyrobaKatalogSumar.eTypKoeficientu.SpravnaRezia Select sum).Sum(Function(x) x.Koeficient)
        Dim sumMarza As Decimal = (From sum In Sumar Where sum.TypKoeficientu = tVyrobaKatalogSumar.eTypKoeficientu.Marza Select sum).Sum(Function(x) x.Koeficient)

        Karta.Katalog.VyrobaKoefOPN = sumOPN
        Karta.Katalog.VyrobaKoefVR = sumVR
        Karta.Katalog.VyrobaKoefSR = sumSR
        Karta.Katalog.VyrobaKoefMarza = sumMarza
    End Sub

    Private Sub KatalogDatumyUloz(pNulovat As Boolean)
        ' Nothing clears the date, which JeKalkulaciaZamknuta then reads as unlocked.
        Karta.Katalog.VyrobaDatumKalkulacia = If(pNulovat, Nothing, Now)
    End Sub

    ''' <summary>
    ''' Snapshots each component's total for the card's product count and each norm's rate into the
    ''' saved fields, or sets them to zero when unlocking.
    ''' </summary>
    Private Sub KatalogUlozeneHodnotyUloz(pNulovat As Boolean)
        For Each zlozka As tKomponentar In Karta.Komponenty
            zlozka.UlozenaCena = If(pNulovat, 0, zlozka.Spolu(zlozka.Vyrobok.VyrobokPocet))
        Next
        For Each vn As tVykonovaNorma In Karta.Katalog.VykonovaNorma
            vn.UlozenaNormoSadzba = Convert.ToDouble(If(pNulovat, 0, vn.DajNormoSadzbu(Karta.VyrobokPocet)))
        Next
    End Sub

    ''' <summary>
    ''' Creates a row in the panel's unit of work and appends it; Triedenie sets its position
    ''' through the collection's ascending sort.
    ''' </summary>
    Private Sub SumarRiadokDopln(pTypRiadku As tVyrobaKatalogSumar.eTypRiadku, pTypKoeficientu As tVyrobaKatalogSumar.eTypKoeficientu, pPoradie As Integer, pPopis As String, pKoeficient As Decimal, pVysledok As Decimal, pUlozene As Decimal, pOptimalne As Decimal)
        Dim sum As tVyrobaKatalogSumar = New tVyrobaKatalogSumar(Uow) With {
            .TypRiadku = pTypRiadku,
            .TypKoeficientu = pTypKoeficientu,
            .Triedenie = pPoradie,
            .Popis = pPopis,
            .Koeficient = pKoeficient,
            .Vysledok = pVysledok,
            .Ulozene = pUlozene,
            .Optimalne = pOptimalne
        }
        Sumar.Add(sum)
    End Sub

    ''' <summary>
    ''' Row order is material 1, labour 2, OPN 3 and VR 4, then non-stock groups from 5, SR 990 and
    ''' margin 991, so up to 985 groups sort before SR. In order mode the current OPN and VR come
    ''' from the order, and the SR and margin rows are omitted.
    ''' </summary>
    Private Sub SumarInicializuj()
        Sumar = New XPCollectionSun(Of tVyrobaKatalogSumar)(Uow, False)
        Sumar.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Triedenie", DevExpress.Xpo.DB.SortingDirection.Ascending))

        SumarRiadokDopln(tVyrobaKatalogSumar.eTypRiadku.Surovina, tVyrobaKatalogSumar.eTypKoeficientu.Material, 1, "Materiál", 0, HodnotaMaterial, HodnotaMaterialUlozene, HodnotaMaterialOptimalne)
        ' The labour row also uses the Surovina row type and the Material coefficient type, so its
        ' coefficient cannot be edited and is not summed into any catalogue coefficient.
        SumarRiadokDopln(tVyrobaKatalogSumar.eTypRiadku.Surovina, tVyrobaKatalogSumar.eTypKoeficientu.Material, 2, "Práce", 0, HodnotaPraca, HodnotaPracaUlozene, HodnotaPracaOptimalne)
        If Prikaz Is Nothing Then
            SumarRiadokDopln(tVyrobaKatalogSumar.eTypRiadku.Rezia, tVyrobaKatalogSumar.eTypKoeficientu.OstatnyPriamyNaklad, 3, "OPN (Ostatné Priame Náklady)", Karta.Katalog.VyrobaKoefOPN, Karta.VyrobokOPN, Karta.VyrobokOPNUlozene, Karta.VyrobokOPN(Karta.VyrobokPocetOptimalny))
            SumarRiadokDopln(tVyrobaKatalogSumar.eTypRiadku.Rezia, tVyrobaKatalogSumar.eTypKoeficientu.VyrobnaRezia, 4, "VR (Výrobná Réžia)", Karta.Katalog.VyrobaKoefVR, Karta.VyrobokVR, Karta.VyrobokVRUlozene, Karta.VyrobokVR(Karta.VyrobokPocetOptimalny))
            SumarNeskladoveDopln()
            SumarRiadokDopln(tVyrobaKatalogSumar.eTypRiadku.Rezia, tVyrobaKatalogSumar.eTypKoeficientu.SpravnaRezia, 990, "SR (Správna Réžia)", Karta.Katalog.VyrobaKoefSR, Karta.VyrobokSR, Karta.VyrobokSRUlozene, Karta.VyrobokSR(Karta.VyrobokPocetOptimalny))
            SumarRiadokDopln(tVyrobaKatalogSumar.eTypRiadku.Rezia, tVyrobaKatalogSumar.eTypKoeficientu.Marza, 991, "Marža", Karta.Katalog.VyrobaKoefMarza, Karta.VyrobokMarza, Karta.VyrobokMarzaUlozene, Karta.VyrobokMarza(Karta.VyrobokPocetOptimalny))
        Else
            SumarRiadokDopln(tVyrobaKatalogSumar.eTypRiadku.Rezia, tVyrobaKatalogSumar.eTypKoeficientu.OstatnyPriamyNaklad, 3, "OPN (Ostatné Priame Náklady)", Karta.Katalog.VyrobaKoefOPN, Prikaz.OPN, Karta.VyrobokOPNUlozene, Karta.VyrobokOPN(Karta.VyrobokPocetOptimalny))
            SumarRiadokDopln(tVyrobaKatalogSumar.eTypRiadku.Rezia, tVyrobaKatalogSumar.eTypKoeficientu.VyrobnaRezia, 4, "VR (Výrobná Réžia)", Karta.Katalog.VyrobaKoefVR, Prikaz.VR, Karta.VyrobokVRUlozene, Karta.VyrobokVR(Karta.VyrobokPocetOptimalny))
            SumarNeskladoveDopln()
        End If
    End Sub

    ''' <summary>
    ''' Groups the components whose card is non-stock or that are marked as overhead, and totals
    ''' their current, saved and optimal values. Components without a card are skipped, and repeated
    ''' cards add into one entry.
    ''' </summary>
    Private Sub SumarNeskladoveDopln()
        Dim neskladoveKomponenty As New Dictionary(Of tKarta, clsKomponentCena)
        For Each zlozka As tKomponentar In Karta.Komponenty
            If zlozka.Komponent Is Nothing Then
            ElseIf (TypeOf zlozka.Komponent Is tKartaNeskladova) Or zlozka.Rezijna Then
                If Not neskladoveKomponenty.ContainsKey(zlozka.Komponent) Then
                    neskladoveKomponenty.Add(zlozka.Komponent, New clsKomponentCena)
                End If
                If Prikaz Is Nothing Then
                    neskladoveKomponenty(zlozka.Komponent).Aktualna += zlozka.Spolu
                Else
                    ' In order mode the current value comes from the order's value for that card
                    ' instead of the recipe total.
                    neskladoveKomponenty(zlozka.Komponent).Aktualna += Prikaz.HodnotaPolozka(zlozka.Komponent)
                End If
                neskladoveKomponenty(zlozka.Komponent).Ulozena += zlozka.UlozenaCena
                neskladoveKomponenty(zlozka.Komponent).Optimalna += zlozka.Spolu(Karta.VyrobokPocetOptimalny)
            End If

        Next

        ' Numbering starts at 5 so these rows sort between VR (4) and SR (990), in the
        ' dictionary's enumeration order.
        Dim ks As Integer = 5
        For Each skupina As KeyValuePair(Of tKarta, clsKomponentCena) In neskladoveKomponenty
            SumarRiadokDopln(tVyrobaKatalogSumar.eTypRiadku.Surovina, tVyrobaKatalogSumar.eTypKoeficientu.Material, ks, skupina.Key.Katalog.Nazov, 0, skupina.Value.Aktualna, skupina.Value.Ulozena, skupina.Value.Optimalna)
            ks = ks + 1
        Next
    End Sub

    ''' <summary>
    ''' Current material comes from the card at its product count, or from the order in order mode.
    ''' Saved material is the card's saved value, multiplied in order mode by the item's receipt
    ''' quantity; for example, 12.50 with a receipt of 4 gives 50.00. Optimal always uses the
    ''' optimal count.
    ''' </summary>
    Private Function VratVypocetMaterial(AkaHodnota As eHodnota) As Decimal
        Select Case AkaHodnota
            Case eHodnota.Aktuálna
                If Prikaz Is Nothing Then
                    Return Karta.VyrobokCenaMaterial(Karta.VyrobokPocet)
                Else
                    Return Prikaz.Material
                End If

            Case eHodnota.Uložená
                If Prikaz Is Nothing Then
                    Return Karta.VyrobokCenaMaterialUlozena
                Else
                    Return Karta.VyrobokCenaMaterialUlozena * Prikaz.Polozka.Prijem
                End If

            Case eHodnota.Optimálna
                Return Karta.VyrobokCenaMaterial(Karta.VyrobokPocetOptimalny)
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' Follows the same pattern as material, except that the current value in order mode is the
    ''' order's labour without overhead.
    ''' </summary>
    Private Function VratVypocetPrace(AkaHodnota As eHodnota) As Decimal
        Select Case AkaHodnota
            Case eHodnota.Aktuálna
                If Prikaz Is Nothing Then
                    Return Karta.VyrobokCenaPrace
                Else
                    Return Prikaz.PraceBezRezie
                End If

            Case eHodnota.Uložená
                If Prikaz Is Nothing Then
                    Return Karta.VyrobokCenaPraceUlozena
                Else
                    Return Karta.VyrobokCenaPraceUlozena * Prikaz.Polozka.Prijem
                End If

            Case eHodnota.Optimálna
                Return Karta.VyrobokCenaPrace(Karta.VyrobokPocetOptimalny)
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' Blocks the coefficient editor on every row except overhead rows; the other columns are
    ''' already read-only.
    ''' </summary>
    Private Sub BGridViewSumar_ShowingEditor(sender As Object, e As CancelEventArgs) Handles BGridViewSumar.ShowingEditor
        Dim prvok As tVyrobaKatalogSumar = CType(BGridViewSumar.GetRow(BGridViewSumar.FocusedRowHandle), tVyrobaKatalogSumar)

        If BGridViewSumar.FocusedColumn.FieldName = "Koeficient" AndAlso prvok.TypRiadku <> tVyrobaKatalogSumar.eTypRiadku.Rezia Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the coefficient text on non-overhead rows, which are created with 0, and tints the
    ''' editable coefficient cells while unlocked.
    ''' </summary>
    Private Sub BGridViewSumar_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles BGridViewSumar.CustomDrawCell
        If e.Column.FieldName = "Koeficient" Then
            Dim prvok As tVyrobaKatalogSumar = CType(BGridViewSumar.GetRow(e.RowHandle), tVyrobaKatalogSumar)
            If prvok.TypRiadku <> tVyrobaKatalogSumar.eTypRiadku.Rezia Then
                e.DisplayText = String.Empty
            Else
                If Not JeKalkulaciaZamknuta(Karta.Katalog) Then
                    e.Appearance.BackColor = Skin.GetFarbaFocusedControl()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the focused row while typing: the result and the optimal value become the
    ''' coefficient times the cached labour values, so 1.5 with labour of 200 gives 300. The saved
    ''' column is not changed.
    ''' </summary>
    Private Sub RepositoryKoeficient_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryKoeficient.EditValueChanged
        Dim riadok As tVyrobaKatalogSumar = CType(BGridViewSumar.GetRow(BGridViewSumar.FocusedRowHandle), tVyrobaKatalogSumar)
        Dim koeficient As Decimal = Convert.ToDecimal(CType(sender, TextEdit).EditValue)
        riadok.Vysledok = koeficient * HodnotaPraca
        riadok.Optimalne = koeficient * HodnotaPracaOptimalne
        BGridViewSumar.RefreshData()
    End Sub

    ''' <summary>
    ''' Writing the coefficients to the catalogue is deferred with BeginInvoke so that it runs after
    ''' the validation event returns.
    ''' </summary>
    Private Sub RepositoryKoeficient_Validating(sender As Object, e As CancelEventArgs) Handles RepositoryKoeficient.Validating
        BeginInvoke(New InvokeDelegate(AddressOf KatalogKoeficientyUloz))
    End Sub

    ''' <summary>
    ''' A locked calculation makes the click unlock; an unlocked one makes it save and lock.
    ''' </summary>
    Private Sub BSimpleButtonOdlozenieCien_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdlozenieCien.Click
        UlozVsetko(JeKalkulaciaZamknuta(Karta.Katalog))
    End Sub

    ''' <summary>
    ''' Copies the global default coefficients into the catalogue and rebuilds the rows; nothing is
    ''' committed here.
    ''' </summary>
    Private Sub BSimpleButtonNacitajKoefRezie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNacitajKoefRezie.Click
        If Info.Yn("Načítať preddefinované koeficienty réžie?") Then
            Karta.Katalog.VyrobaKoefVR = Uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.VyrobaKoefVR
            Karta.Katalog.VyrobaKoefOPN = Uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.VyrobaKoefOPN
            Karta.Katalog.VyrobaKoefSR = Uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.VyrobaKoefSR
            Karta.Katalog.VyrobaKoefMarza = Uow.AplikaciaDataSelneRix.Nastavenia.GlobalOasis.VyrobaKoefMarza
            InicializaciaData()
        End If
    End Sub

    ''' <summary>
    ''' Recalculation is deferred with BeginInvoke, so the rebuild runs after this event returns.
    ''' </summary>
    Private Sub BCalcEditPocetVyrobkov_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditDavkaKs.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf InicializaciaData))
    End Sub

    Private Sub BCalcEditOptimalna_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditOptimalna.EditValueChanged
        BeginInvoke(New InvokeDelegate(AddressOf InicializaciaData))
    End Sub

    ''' <summary>
    ''' The checkbox affects only the summary totals, which the deferred rebuild recomputes.
    ''' </summary>
    Private Sub BCheckEditNepocitatSR_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNepocitatSR.CheckedChanged
        BeginInvoke(New InvokeDelegate(AddressOf InicializaciaData))
    End Sub

    ''' <summary>
    ''' Handles only total summaries of the three value columns, passing each column's own
    ''' accumulator field by reference.
    ''' </summary>
    Private Sub BGridViewSumar_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles BGridViewSumar.CustomSummaryCalculate
        Dim View As bGridView = TryCast(sender, bGridView)

        If e.IsTotalSummary AndAlso (TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem).FieldName = "Vysledok" Or TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem).FieldName = "Ulozene" Or TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem).FieldName = "Optimalne") Then
            Dim item As GridSummaryItem = TryCast(e.Item, GridSummaryItem)
            Dim currentRow As tVyrobaKatalogSumar = CType(View.GetRow(e.RowHandle), tVyrobaKatalogSumar)

            Select Case item.FieldName
                Case "Vysledok"
                    NapocitajSum(e, currentRow, sumAktualne)
                Case "Optimalne"
                    NapocitajSum(e, currentRow, sumOptimalne)
                Case "Ulozene"
                    NapocitajSum(e, currentRow, sumUlozene)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Start resets the total, Calculate adds each row's value unless the SR checkbox is checked
    ''' and the row is SR, and Finalize publishes the total. For example, rows of 100, 50 and an SR
    ''' row of 20 total 170, or 150 with the checkbox checked.
    ''' </summary>
    Private Sub NapocitajSum(e As CustomSummaryEventArgs, riadok As tVyrobaKatalogSumar, ByRef suma As Decimal)
        Select Case e.SummaryProcess
            Case CustomSummaryProcess.Start
                suma = 0
            Case CustomSummaryProcess.Calculate
                If BCheckEditNepocitatSR.Checked And riadok.TypKoeficientu = tVyrobaKatalogSumar.eTypKoeficientu.SpravnaRezia Then
                Else
                    suma += CDec(e.FieldValue)
                End If
            Case CustomSummaryProcess.Finalize
                e.TotalValue = suma
        End Select

    End Sub

    ''' <summary>
    ''' A saved layout whose version differs from the current one is replaced by the designer's
    ''' default layout.
    ''' </summary>
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        Dim version As String = CType(sender, bLayoutControl).LayoutVersion

        If Not e.PreviousVersion = version Then
            BLayoutControlMain.RestoreDefaultLayout()
        End If
    End Sub

    ''' <summary>
    ''' Drops references and disposes the price helper, the summary collection, the unit of work
    ''' taken from the card and the coefficient editor.
    ''' </summary>
    Private Sub uPanelKatalogVyrobaSumar_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Karta = Nothing
        Prikaz = Nothing
        ADE = Nothing
        AWE = Nothing
        CenaNaKarte?.Dispose()
        CenaNaKarte = Nothing
        Sumar?.Dispose()
        Sumar = Nothing
        Uow?.Dispose()
        Uow = Nothing
        RepositoryKoeficient?.Dispose()
    End Sub

    ''' <summary>
    ''' Accumulates one non-stock card's current, optimal and saved totals for SumarNeskladoveDopln.
    ''' </summary>
    Private Class clsKomponentCena
        Public Aktualna As Decimal
        Public Optimalna As Decimal
        Public Ulozena As Decimal
    End Class

End Class
End Namespace
