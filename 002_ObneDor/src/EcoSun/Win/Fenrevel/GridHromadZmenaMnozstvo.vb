' Edits a document's items in bulk in a grid form, and the mode decides what is edited:
' Vydaj/Prijem quantities, CenaBezDph price, notes, missing items or items to order. The
' constructor picks an item collection type matching the document's class. The Load handler hands
' that collection to the grid panel, configures the panel, and then fills it while copying each
' item's current quantity or price into StareMnozstvo. Saving recalculates discounts, weight and
' volume of changed items and then the document; cancelling writes the copied values back. Option
' Strict Off lets the Object-typed document be assigned directly to tDoklad.
Option Strict Off
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Namespace EcoSun.Win.Fenrevel
Public Class GridHromadZmenaMnozstvo
    Inherits bXtraForm
    ''' <summary>
    ''' Parent document kept as Object; the button handlers convert it implicitly to tDoklad and
    ''' iterate its PolozkyBase.
    ''' </summary>
    Public dokladPoloziek As Object
    Private Uow As UnitOfWorkEcoSun
    Private kolekciaPoloziek As XPCollectionSun
    ''' <summary>
    ''' Edit mode fixed at construction; it decides which field is copied on load, what save
    ''' recalculates and what cancel restores.
    ''' </summary>
    Private RezimHz As eRezimHzPol
    ''' <summary>
    ''' When supplied, these items fill the grid instead of the document's own items.
    ''' </summary>
    Private ZoznamPoloziek As List(Of tPol)

    Public Sub New(lAplikaciaWin As AplikaciaWin, luow As UnitOfWorkEcoSun, parentDoklad As Object, Optional Rezim As eRezimHzPol = eRezimHzPol.Vydaj_Prijem, Optional pZoznamPoloziek As List(Of tPol) = Nothing)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované Windows Form Designer-om.
        InitializeComponent()

        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().
        dokladPoloziek = parentDoklad
        Me.Uow = luow
        ' The panel gets the same mode as the form so both agree on what is edited.
        Me.UPanelGridHromadZmenaMnozstvo1.RezimHz = Rezim
        Me.RezimHz = Rezim
        If Rezim = eRezimHzPol.TagNum1 Then
            Me.Text = "Zadanie chýbajúcich položiek"
        ElseIf Rezim = eRezimHzPol.Poznamka Then
            Me.Text = "Hromadná zmena poznámky"
        ElseIf Rezim = eRezimHzPol.CenaBezDPH Then
            Me.Text = "Hromadná zmena ceny bez DPH, množstva a poznámky"
        ElseIf Rezim = eRezimHzPol.Objednat Then
            Me.Text = "Doplniť položky do objednávky"
            ' Only the Objednat mode sets this panel postfix; other modes leave it as it is.
            Me.UPanelGridHromadZmenaMnozstvo1.DC_Postfix = "OBJ"
        End If
        ZoznamPoloziek = pZoznamPoloziek
        ' Must run here, before Load, because the Load handler passes kolekciaPoloziek to the
        ' panel; if the document matches none of the listed classes the field stays Nothing.
        InstancujKolekciuTypu(parentDoklad)

    End Sub

    Private Sub GridHromadZmenaMnozstvo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The panel is bound to the still-empty collection; items are added only afterwards by
        ' PripravKolekciuPoloziek, once columns and toolbar are set up.
        Me.UPanelGridHromadZmenaMnozstvo1.InitAsParent(kolekciaPoloziek, Nothing, AplikaciaWin, False, False, Nothing)
        Me.NastavPanelZmeny()
        Me.PripravKolekciuPoloziek(dokladPoloziek)
    End Sub


    ''' <summary>
    ''' Strips the panel down to a plain editing grid by hiding every record, print, view and
    ''' function toolbar item, then switching on the panel flags for viewing, double-click and Enter
    ''' handling.
    ''' </summary>
    Private Sub NastavPanelZmeny()
        UPanelGridHromadZmenaMnozstvo1.InitColumns()
        UPanelGridHromadZmenaMnozstvo1.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarButtonItemNastavenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarItemMenu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarSubItemDalsie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarButtonItemPohladyUlozitAktualny.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarSubItemZaznam.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarButtonItemPrezeranie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridHromadZmenaMnozstvo1.BarItemMenu.Enabled = False
        UPanelGridHromadZmenaMnozstvo1.PozeranieDisabled = True
        UPanelGridHromadZmenaMnozstvo1.NechcemNovyDvojklik = True
        UPanelGridHromadZmenaMnozstvo1.NieBaseGridDvojklik = True
        UPanelGridHromadZmenaMnozstvo1.NechcemEditEnter = True
    End Sub


    Private Sub BSimpleButtonUlozit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozit.Click
        ' The result is set first so the caller sees OK once the form closes at the end.
        Me.DialogResult = DialogResult.OK
        Dim doklad As tDoklad = dokladPoloziek
        For Each item As tPol In doklad.PolozkyBase
            ' An item counts as changed when either Vydaj or Prijem differs from the value copied
            ' on load; for example, Vydaj raised from 5 to 8 against StareMnozstvo 5 triggers the
            ' steps below.
            If (item.Vydaj <> item.StareMnozstvo) Or (item.Prijem <> item.StareMnozstvo) Then
                'Vypocty napr. zliav
                If item.ZlavaIndividPercento <> 0 Then
                    item.VyratajZlavuPriZmeneMnozstva(item.ZlavaIndivid, item.CmZlavaIndivid)
                End If
                If item.ZlavaMnozstevnaPercento <> 0 Then
                    item.VyratajZlavuPriZmeneMnozstva(item.ZlavaMnozstevna, item.CmZlavaMnozstevna)
                End If
                If item.ZlavaTovarOdberPercento <> 0 Then
                    item.VyratajZlavuPriZmeneMnozstva(item.ZlavaTovarOdber, item.CmZlavaTovarOdber)
                End If
                ' Weight and volume follow the quantity, so they are recomputed for each changed
                ' item.
                item.PrepocetHmotnostiObjemu()
            End If
            ' In the two note-editing modes the edited plain text is converted to RTF and stored
            ' in Poznamka, for every item of the document, changed or not.
            If RezimHz = eRezimHzPol.Poznamka Or RezimHz = eRezimHzPol.CenaBezDPH Then
                item.Poznamka = Fw.Data.DataSpolFun.DajTextRtf(item.PoznamkaText)
            End If
        Next
        ' Document recalculation runs only in the modes that change quantities or prices; TagNum1,
        ' Poznamka and Objednat skip it.
        If RezimHz = eRezimHzPol.Vydaj_Prijem Or RezimHz = eRezimHzPol.CenaBezDPH Then
            doklad.Prepocet()
        End If
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' The loop restores values from StareMnozstvo, so it relies on the copies made by
        ' NastavCenyPreVydaj_Prijem during Load.
        Me.DialogResult = DialogResult.Cancel
        Dim doklad As tDoklad = dokladPoloziek
        For Each item As tPol In doklad.PolozkyBase
            ' Only the field matching the document's TpohVydaj or TpohPrijem flag is reset,
            ' mirroring how the copy was taken.
            If RezimHz = eRezimHzPol.Vydaj_Prijem Then
                ' DirectCast throws if DokladFenrevel is not a tDokladFenrevelShop. If neither flag is set,
                ' the item is left unchanged.
                If DirectCast(item.DokladFenrevel, tDokladFenrevelShop).TpohVydaj Then
                    item.Vydaj = item.StareMnozstvo
                ElseIf DirectCast(item.DokladFenrevel, tDokladFenrevelShop).TpohPrijem Then
                    item.Prijem = item.StareMnozstvo
                End If
            ElseIf RezimHz = eRezimHzPol.CenaBezDPH Then
                ' In price mode StareMnozstvo holds the price rather than a quantity, so the price
                ' is put back from it; other modes restore nothing.
                item.CenaBezDph = item.StareMnozstvo
            End If
        Next
        Me.Close()
    End Sub

    ''' <summary>
    ''' Chooses the item class matching the document class and creates the collection in the form's
    ''' unit of work, so added items share that unit of work.
    ''' </summary>
    Private Sub InstancujKolekciuTypu(lParentDoklad As Object)
        'INSTANCUJEM SI KOLEKCIU PODLA TYPU DOKLADU A PRISLUSNYCH POLOZIEK
        If TypeOf lParentDoklad Is tDokladFS Then
            kolekciaPoloziek = New XPCollectionSun(Uow, GetType(tPolFS), False)
        ElseIf TypeOf lParentDoklad Is tDokladOPF Then
            kolekciaPoloziek = New XPCollectionSun(Uow, GetType(tPolOPF), False)
        ElseIf TypeOf lParentDoklad Is tDokladPDF Then
            kolekciaPoloziek = New XPCollectionSun(Uow, GetType(tPolPDF), False)
        ElseIf TypeOf lParentDoklad Is tDokladCPCD Then
            kolekciaPoloziek = New XPCollectionSun(Uow, GetType(tPolCPCD), False)
        ElseIf TypeOf lParentDoklad Is tDokladInventura Then
            kolekciaPoloziek = New XPCollectionSun(Uow, GetType(tPolInv), False)
        ElseIf TypeOf lParentDoklad Is tVyrobnyPrikaz Then
            kolekciaPoloziek = New XPCollectionSun(Uow, GetType(tVyrobnyPrikazPol), False)
        End If
    End Sub


    ''' <summary>
    ''' Fills the grid either from the supplied list or from the document, and copies each added
    ''' item's current value for later comparison or restore.
    ''' </summary>
    Private Sub PripravKolekciuPoloziek(doklad As Object)
        'metodu treba spustit v momente, ked kolekcia poloziek uz bude plna
        If ZoznamPoloziek IsNot Nothing Then
            ' Supplied items are added as they are, with no summary-item filter or class check.
            For Each item In ZoznamPoloziek
                kolekciaPoloziek.Add(item)
                NastavCenyPreVydaj_Prijem(item)
            Next
        Else
            For Each item As tPol In CType(doklad, tDoklad).PolozkyBase
                ' Summary items of FS documents are kept out of the grid and get no copied value.
                If Not JeSumarnaPolozka(item) Then
                    ' Each item is cast to its concrete class before adding; an item of none of
                    ' these classes is not added but still gets its value copied below.
                    If TypeOf item Is tPolFS Then
                        kolekciaPoloziek.Add(DirectCast(item, tPolFS))
                    ElseIf TypeOf item Is tPolOPF Then
                        kolekciaPoloziek.Add(DirectCast(item, tPolOPF))
                    ElseIf TypeOf item Is tPolCPCD Then
                        kolekciaPoloziek.Add(DirectCast(item, tPolCPCD))
                    ElseIf TypeOf item Is tPolPDF Then
                        kolekciaPoloziek.Add(DirectCast(item, tPolPDF))
                    ElseIf TypeOf item Is tPolInv Then
                        kolekciaPoloziek.Add(DirectCast(item, tPolInv))
                    ElseIf TypeOf item Is tVyrobnyPrikazPol Then
                        kolekciaPoloziek.Add(DirectCast(item, tVyrobnyPrikazPol))
                    End If
                    NastavCenyPreVydaj_Prijem(item)    'ked pri vojde do zmeny mnozstva tak sa nastavi zlava na zaklade vydaj/prijem stareho mnozstva
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Stores the value that cancel restores and save compares against: in quantity mode Vydaj when
    ''' TpohVydaj is set, otherwise Prijem when TpohPrijem is set; in price mode CenaBezDph; other
    ''' modes store nothing. Example: a TpohVydaj document item with Vydaj 5 gets StareMnozstvo 5.
    ''' </summary>
    Private Sub NastavCenyPreVydaj_Prijem(polozka As tPol)
        If RezimHz = eRezimHzPol.Vydaj_Prijem Then
            If DirectCast(polozka.DokladFenrevel, tDokladFenrevelShop).TpohVydaj Then
                polozka.StareMnozstvo = polozka.Vydaj
            ElseIf DirectCast(polozka.DokladFenrevel, tDokladFenrevelShop).TpohPrijem Then
                polozka.StareMnozstvo = polozka.Prijem
            End If
        ElseIf RezimHz = eRezimHzPol.CenaBezDPH Then
            polozka.StareMnozstvo = polozka.CenaBezDph
        End If
    End Sub

    ''' <summary>
    ''' True only for a tPolFS whose TypZbernejPolozky is SumarnaPolozka; any other item class
    ''' returns False.
    ''' </summary>
    Public Function JeSumarnaPolozka(polozka As tPol) As Boolean
        If TypeOf polozka Is tPolFS AndAlso DirectCast(polozka, tPolFS).TypZbernejPolozky = eTypZbernaPolozka.SumarnaPolozka Then
            Return True
        End If
        Return False
    End Function
End Class
End Namespace
