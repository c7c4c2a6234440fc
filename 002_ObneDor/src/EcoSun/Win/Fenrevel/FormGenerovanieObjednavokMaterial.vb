' Builds purchase-order lines from the material issue items handed in by a calling panel, lets the
' user edit the quantities, and on confirmation creates one order document for each main supplier.
' The constructor takes the unit of work from the material collection's session, so the list rows
' and the new documents all live in that one session. Load sets the date, binds the grid and then
' fills the list, and each checkbox change rebuilds it. Generovat reads the rows back from the
' grid, groups them by supplier, commits after each document and refreshes the caller's panel.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Fenrevel
Public Class FormGenerovanieObjednavokMaterial

    Private VypniRefresh As Boolean
    Private AWE As AplikaciaWinEcoSun
    Private ADE As AplikaciaDataEcosun

    Private Uow As UnitOfWorkEcoSun
    Private Dodavatelia As List(Of tOrganizacia)
    Private Sklady As List(Of tSklad)
    Private Zoznam As XPCollectionSun(Of tGenerovanieObjednavokZasobyPolozka)

    Private MaterialovePolozky As XPCollectionSun(Of tVyrobaVydajMaterialu)
    Private WithEvents RepositoryKusy As bRepositoryItemCalcEdit

    Private panel As uPanelGrid


    Public Sub New()

        ' Toto volanie vyžaduje Návrhár formulárov.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní na funkciu InitializeComponent().

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWinEcoSun, lpanel As uPanelGrid, lMaterialovePolozky As XPCollectionSun(Of tVyrobaVydajMaterialu))
        MyBase.New(lAplikaciaWin)

        ' Toto volanie vyžaduje Návrhár formulárov.
        InitializeComponent()
        panel = lpanel
        AWE = lAplikaciaWin
        ADE = AWE.AplikaciaDataEcoSun
        MaterialovePolozky = lMaterialovePolozky
        ' DirectCast throws here if the collection's session is not a UnitOfWorkEcoSun. Every
        ' object created on this form shares this Uow, and Generovat commits it.
        Uow = DirectCast(MaterialovePolozky.Session, UnitOfWorkEcoSun)


        ' The list belongs to the same unit of work as the material items. It stays empty until
        ' NaplnZoznam fills it on Load.
        Zoznam = New XPCollectionSun(Of tGenerovanieObjednavokZasobyPolozka)(Uow, False)


        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' The lookup offers only document types whose movement type is production and that are not
        ' marked invalid.
        SpolFun.BindXpoLookupViewGuid(BLookUpEditTypOV, "KodNazov", DataSpolFun.GetView(Of tDokladTyp)(Uow, CriteriaOperator.Parse("TypPohybu.Tpoh=? and (isnull(Neplatny) OR Neplatny = False)", eTpoh.eVyroba), Nothing), "TypDokladuOV", {"KodNazov"}, Nothing, 0, -1)
    End Sub

    Private Sub NaplnZoznam()
        ' The list is cleared first so that toggling a checkbox replaces the rows instead of
        ' adding them again.
        Zoznam.RemoveAll()
        ' The ?. operator yields Nothing for a card without a main supplier, so Nothing can appear
        ' as one of the distinct entries.
        Dodavatelia = MaterialovePolozky.Select(Function(pol) pol.SkladKarta.Katalog.HlavnyDodavatel?.Organizacia).ToList.Distinct.ToList
        Sklady = MaterialovePolozky.Select(Function(pol) pol.SkladKarta.Sklad).ToList.Distinct.ToList

        If Dodavatelia Is Nothing Or Sklady Is Nothing Then Return
        For Each polozka In MaterialovePolozky
            Dim pol As New tGenerovanieObjednavokZasobyPolozka(Uow)
            pol.Organizacia = polozka.SkladKarta.Katalog.HlavnyDodavatel?.Organizacia
            pol.Karta = polozka.SkladKarta
            ' Example with TrebaObjednat 10, Ostava 6 and Rezervovane 2: no box checked gives 10,
            ' only the first gives 6, only the second gives 12, and both give 8. The variable pom
            ' refers to the same object as pol.
            pol.Kusy = polozka.TrebaObjednat
            Dim pom As tGenerovanieObjednavokZasobyPolozka
            pom = pol
            If BCheckEditNeuvazovatKontrahovane.Checked Then pom.Kusy = polozka.Ostava
            If BCheckEditUvazovatRezervacie.Checked Then pom.Kusy += polozka.SkladKarta.Rezervovane
            ' Rows whose final quantity is zero or negative are left out of the list.
            If pom.Kusy > 0 Then Zoznam.Add(pom)
        Next

        ' This is only a warning. Rows without a supplier stay in the grid, but Generovat skips
        ' them when it groups by organization.
        If Zoznam.Any(Function(pol) pol.Organizacia Is Nothing) Then
            Info.Vystraha("Niektoré karty nemajú nastaveného hlavného dodávateľa")
        End If

    End Sub

    Private Sub PriradDataSourceZoznam()


        UPanelGridZoznam.ZobrazitBarNadpis = False
        UPanelGridZoznam.SchovajToolbar(False)
        UPanelGridZoznam.ZakazEdit = True
        UPanelGridZoznam.NechcemNovyDvojklik = True
        UPanelGridZoznam.NieBaseGridDvojklik = True
        ' The grid is bound with editing disabled. NastavStlpecKusy then makes only the Kusy
        ' column editable.
        UPanelGridZoznam.InitAsParent(Zoznam, Nothing, AplikaciaWin, False, False, Nothing)
        NastavStlpecKusy()

    End Sub

    Private Sub NastavStlpecKusy()
        Dim GridColumn = UPanelGridZoznam.GridView.Columns("Kusy")
        ' If the Kusy column is missing, the grid stays fully read-only.
        If GridColumn Is Nothing Then Return
        UPanelGridZoznam.GridControl.BeginUpdate()

        RepositoryKusy = New bRepositoryItemCalcEdit
        Dim lformatCisla As String = SpolFun.NastavFormatCisla(3) 'aby malo aspon 3 des.miesta
        RepositoryKusy.Buttons.Clear()
        RepositoryKusy.Name = "RICE_" & GridColumn.FieldName.Replace(".", "_")
        RepositoryKusy.Appearance.BackColor = Skin.GetFarbaFocusedControl
        ' The edit mask and the display format use the same string, so the value is shown the same
        ' way while editing and while viewing.
        RepositoryKusy.EditMask = lformatCisla
        UPanelGridZoznam.GridControl.RepositoryItems.Add(RepositoryKusy)
        GridColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridColumn.DisplayFormat.FormatString = lformatCisla
        GridColumn.ColumnEdit = RepositoryKusy
        GridColumn.OptionsColumn.AllowEdit = True
        GridColumn.OptionsColumn.AllowMove = False
        GridColumn.OptionsColumn.AllowShowHide = False
        GridColumn.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
        GridColumn.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold
        GridColumn.AppearanceHeader.Options.UseFont = True
        GridColumn.AppearanceCell.Options.UseFont = True
        UPanelGridZoznam.GridView.OptionsBehavior.Editable = True
        UPanelGridZoznam.GridView.FocusedColumn = GridColumn
        UPanelGridZoznam.GridControl.EndUpdate()
    End Sub

    ''' <summary>
    ''' Returns False when the user declines or when nothing would be generated, and the click
    ''' handler then keeps the form open.
    ''' </summary>
    Private Function Generovat() As Boolean
        Dim datumdokladu As DateTime = CDate(BDateEditDatumVystavenia.EditValue)
        Dim PoleriadkovOrg As New List(Of tGenerovanieObjednavokZasobyPolozka)

        'vyfiltrujem len riadky ktore sa pouziju
        For i = 0 To UPanelGridZoznam.GridView.DataRowCount - 1
            Dim riadok As tGenerovanieObjednavokZasobyPolozka
            ' Rows are read from the grid view rather than from Zoznam. DataRowCount counts only
            ' rows that pass the grid's filter, so hidden rows are not ordered, and quantities
            ' edited in the grid are the ones used.
            riadok = CType(UPanelGridZoznam.GridView.GetRow(i), tGenerovanieObjednavokZasobyPolozka)
            If riadok.Kusy > 0 Then PoleriadkovOrg.Add(riadok)
        Next
        ' The number of distinct supplier organizations is the number of documents that will be
        ' created, and the confirmation shows this count.
        Dim OrODbjednavok = PoleriadkovOrg.Where(Function(pol) pol.Kusy > 0 AndAlso pol.Organizacia IsNot Nothing).Select(Function(pol) pol.Organizacia).Distinct.ToList
        If OrODbjednavok.Count > 0 Then
            If Not Info.Yn($"Vygenerovaných bude {OrODbjednavok.Count} objednávok.", "Pokračovať?") Then Return False
        Else
            Info.Vystraha("Žiadna objednávka nebude vygenerovaná!")
            Return False
        End If

        ' Each organization gets its own document and its own commit. If a later commit fails, the
        ' documents committed before it remain saved.
        For Each oOR In OrODbjednavok
            Dim poliadkyPreOr As List(Of tGenerovanieObjednavokZasobyPolozka) = PoleriadkovOrg.Where(Function(pol) pol.Organizacia IsNot Nothing AndAlso pol.Organizacia.Oid = oOR.Oid).ToList
            If poliadkyPreOr.Count = 0 Then Continue For
            Dim DokladOPF As New tDokladOVPFD(Uow)
            DokladOPF.OBJ = True
            DokladOPF.Organizacia = oOR
            If Not String.IsNullOrEmpty(oOR.ICDPH) Then DokladOPF.ICDPH = oOR.ICDPH
            DokladOPF.FakturacnaAdresa = oOR.FakturacnaAdresa

            DokladOPF.Datum = datumdokladu

            DokladOPF.OznacX = "X"


            ' The document type is chosen in this order: the lookup selection, then the
            ' organization's default type if it is set, and finally the type found by code
            ' "450-00".
            If BLookUpEditTypOV.EditValue IsNot Nothing Then
                DokladOPF.Typ = Uow.FindObjectByOid(Of tDokladTyp)(CType(BLookUpEditTypOV.EditValue, Guid), False)
            Else
                If Not oOR.TypDokladuOV.IsEmpty Then DokladOPF.Typ = Uow.FindObjectByOid(Of tDokladTyp)(oOR.TypDokladuOV, False)
            End If

            If DokladOPF.Typ Is Nothing Then DokladOPF.Typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", "450-00")) 'typ podla url : vyrobny vydaj


            For Each polozka In poliadkyPreOr


                Dim DokladPOL As New tPolOPF(Uow)
                DokladOPF.Polozky.Add(DokladPOL)
                DokladPOL.SkladKarta = polozka.Karta
                ' Without an order unit, the quantity goes to both Prijem and Prijem_mj in the
                ' catalog unit. With an order unit, the prices are zeroed, that unit is attached,
                ' a package count is derived for package-type units, and PrepocetMJ recalculates
                ' the line.
                If polozka.Karta.MjPreObjednavky Is Nothing Then
                    DokladPOL.Prijem = polozka.Kusy
                    DokladPOL.Prijem_mj = polozka.Kusy
                    DokladPOL.MJ = polozka.Karta.Katalog.MJ
                Else
                    DokladPOL.Prijem = polozka.Kusy
                    DokladPOL.CenaDph = 0
                    DokladPOL.CenaBezDph = 0

                    DokladPOL.MJ = polozka.Karta.MjPreObjednavky.MJ
                    DokladPOL.MJPV = polozka.Karta.MjPreObjednavky
                    If DokladPOL.MJPV.Typ = eTypMJ.Balenie Then
                        DokladPOL.Balenie = DokladPOL.MJPV.PrepocetMJ(polozka.Kusy, True)
                    End If
                    DokladPOL.PrepocetMJ(False)
                End If
            Next
            Uow.CommitChanges()
        Next
        ' Refreshes the calling panel's grid so it shows the state after the commits.
        panel.RefreshGrid()
        Return True
    End Function

    Private Sub InicializaciaData()
        BDateEditDatumVystavenia.EditValue = Today
    End Sub

    Private Sub InicializaciaDesign()

        PriradDataSourceZoznam()
    End Sub


    Private Sub FormGenerovanieObjednavokMaterial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The guard stops the designer from running data initialization.
        If Systemove.IsDesignMode Then Exit Sub


        ' The date is set and the grid is bound before the list is filled. The grid holds Zoznam
        ' itself, so the rows added afterwards appear in it.
        InicializaciaData()
        InicializaciaDesign()
        RezimFormu = eFormRezim.Browser 'aby nekontroloval aktivitu
        NaplnZoznam()
    End Sub

    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        ' The form closes only after a successful generation.
        If Not Generovat() Then Exit Sub

        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BCheckEditNeuvazovatKontrahovane_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNeuvazovatKontrahovane.CheckedChanged

        ' Rebuilding the list discards any quantities the user has already edited in the grid.
        NaplnZoznam()
    End Sub

    Private Sub BCheckEditUvazovatRezervacie_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditUvazovatRezervacie.CheckedChanged
        NaplnZoznam()
    End Sub


    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        ' The images page is set up when the tab control raises PageInit for it. It attaches a
        ' card-image helper to the list grid and places the picture panel on that page.
        Select Case page.Name
            Case BXtraTabPageObrazky.Name
                Dim UPanelObr As New PanelPreObrazky
                UPanelGridZoznam.oFwObrazkovyHelper = New ObrazkovyHelperKarty(AplikaciaWin, UPanelGridZoznam, Nothing, False, GetType(tGenerovanieObjednavokZasobyPolozka))
                page.AddUserControl(UPanelObr, Nothing)
                UPanelGridZoznam.oFwObrazkovyHelper.InitAsPanelObrazkov(UPanelObr, "Karty", String.Empty, True, AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky, DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, 6)
        End Select
    End Sub

End Class
End Namespace
