Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

' s18z: the loan-billing form's load, its handlers and the two helpers its halves call, written from their callers and
' the designer: the user's saved parameters (tGenZapPar: invoice type, dates, selection kind), the selection kind
' (akoVyberat, read by NaplnZoznam), the period, "Vytvoriť podklad" (NaplnZoznam, once UzBolLoad), "Vybrať zapožičané
' položky", "Vygenerovať faktúry" (one invoice per order through NovyDokladZapozicky and PridajPolozkyDokladuZapozicky,
' logged by GetNovyVygFADoklad and ZobrazZaverecny) and "Koniec".
Namespace EcoSun.Win.Fenrevel
Partial Public Class FormVypocetZapozicek

    Private dtObdobia As DataTable

    Private Sub FormVypocetZapozicek_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        InicializaciaData()
        NastavPolaOrganizacie()
        NastavPolaZakazky()
        AddHandler Priebeh, AddressOf ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress

        ' The invoice types: issued-invoice types that are in use.
        Dim lTypy As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tDokladTyp.TypPohybu)}.{NameOf(tTypPohybu.Tpoh)}=? and (isnull(Neplatny) OR Neplatny = False)", eTpoh.VE)
        SpolFun.BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqTypZber, "KodNazov", New QueryHelper(New XPQuery(Of tDokladTyp)(EditParamUow), lTypy), "TypVystDokl!", {"Kod", "Nazov", "$KodNazov"}, EditCollection, , 500)
        SpolFun.BindXpoDateEdit(Me.BDateEditDatUP, "DatumGenr", EditCollection, EditObject, DataSourceUpdateMode.OnValidation)
        SpolFun.BindXpoDateEdit(Me.BDateEditDatumDP, "DatumDP", EditCollection, EditObject, DataSourceUpdateMode.OnValidation)
        SpolFun.BindXpoDateEdit(Me.BDateEditDatumVystavenia, "DatumV", EditCollection, EditObject, DataSourceUpdateMode.OnValidation)
        SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditNaplnat, GetType(eAkoGenerovatZapozicky), "TypVyberu", EditObject, False)
        BImageComboBoxEditCena.EditValue = eCenoveHladiny.Cena_1

        ' The period of the year worked in; choosing one sets the dates from and to.
        SpolFun.NastavObdobia(dtObdobia, Me.bLookUpEditObdobie, 0, False, If(ADE.ROT.AppRok.JeKalendarny, Nothing, ADE.ROT.AppRok))
        bLookUpEditObdobie.EditValue = ADE.ROT.Obdobie
        BDateEditVyluceneOd.EditValue = Nothing
        BDateEditVyluceneDo.EditValue = Nothing

        ' Called from a grid, the records selected there are offered.
        If upanel IsNot Nothing AndAlso otGenZberParametre.TypVyberu = eAkoGenerovatZapozicky.AllZak Then
            BImageComboBoxEditNaplnat.EditValue = If(GetType(tOrganizacia).IsAssignableFrom(upanel.ObjectType), eAkoGenerovatZapozicky.OrganizaciiVyber, eAkoGenerovatZapozicky.ZakazkyVyber)
        End If
        NastavVyber()
        BSimpleButtonGenerovat.Enabled = False
        UzBolLoad = True
    End Sub

    ''' <summary>The selection kind picks which of the two lists (orders, organisations) is offered and filled.</summary>
    Private Sub NastavVyber()
        akoVyberat = If(DataSpolFun.MaHodnotu(BImageComboBoxEditNaplnat.EditValue), CType(BImageComboBoxEditNaplnat.EditValue, eAkoGenerovatZapozicky), eAkoGenerovatZapozicky.AllZak)
        BCheckedComboBoxEditZakazky.Enabled = akoVyberat = eAkoGenerovatZapozicky.Zakazky OrElse akoVyberat = eAkoGenerovatZapozicky.ZakazkyVyber
        BCheckedComboBoxEditOrganizacie.Enabled = akoVyberat = eAkoGenerovatZapozicky.Organizacii OrElse akoVyberat = eAkoGenerovatZapozicky.OrganizaciiVyber
        Select Case akoVyberat
            Case eAkoGenerovatZapozicky.Zakazky : VytvorZakazky()
            Case eAkoGenerovatZapozicky.ZakazkyVyber : VytvorZakazkyVyber()
            Case eAkoGenerovatZapozicky.Organizacii : VytvorOrganizacii()
            Case eAkoGenerovatZapozicky.OrganizaciiVyber : VytvorOrganizaciiVyber()
        End Select
        VynulujZoznam()
    End Sub

    Private Sub BImageComboBoxEditNaplnat_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditNaplnat.EditValueChanged
        If UzBolLoad Then NastavVyber()
    End Sub

    Private Sub BCheckedComboBoxEditOrganizacie_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditOrganizacie.EditValueChanged
        VynulujZoznam()
    End Sub

    Private Sub BCheckedComboBoxEditZakazky_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditZakazky.EditValueChanged
        VynulujZoznam()
    End Sub

    Private Sub bLookUpEditObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles bLookUpEditObdobie.EditValueChanged
        If Not DataSpolFun.MaHodnotu(bLookUpEditObdobie.EditValue) Then Return
        Dim lObdobie As Integer = CInt(bLookUpEditObdobie.EditValue)
        BDateEditOd.EditValue = ADE.ROT.AppRok.ZaciatokObdobia(lObdobie)
        BDateEditDo.EditValue = ADE.ROT.AppRok.KoniecObdobia(lObdobie)
        VynulujZoznam()
    End Sub

    ''' <summary>
    ''' "Vybrať zapožičané položky": builds the list (the designer hides "Vytvoriť podklad", so this visible button is the
    ''' one that fills it) and selects its rows with pieces on loan.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        If UzBolLoad Then NaplnZoznam()
        Dim lView = UPanelGridZoznam.GridView
        lView.ClearSelection()
        For i As Integer = 0 To lView.RowCount - 1
            Dim lRiadok = TryCast(lView.GetRow(i), tKartaStavPripad.tGenerovanieZapozicky)
            If lRiadok IsNot Nothing AndAlso lRiadok.Kusy > 0 Then lView.SelectRow(i)
        Next
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' "Vygenerovať faktúry": one invoice of the chosen type per order, from the list's selected rows (all rows when none
    ''' is selected); an order already billed for the same loan period is skipped unless duplicates are allowed.
    ''' </summary>
    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        Validate()
        If otGenZberParametre.TypVystDokl Is Nothing Then
            MsgBox("Zvoľte typ faktúry.", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim lView = UPanelGridZoznam.GridView
        Dim lRiadky As List(Of tKartaStavPripad.tGenerovanieZapozicky) = If(lView.GetSelectedRows.Length > 0,
            lView.GetSelectedRows.Select(Function(h) CType(lView.GetRow(h), tKartaStavPripad.tGenerovanieZapozicky)).ToList, Zoznam.ToList)
        If lRiadky.Count = 0 Then Return

        PocetFA = 0
        PocetZakaz = 0
        If lInfoList Is Nothing Then lInfoList = New InfoList(AplikaciaWin)
        Dim lObdobie As String = $"{OdDatumu:dd.MM.yyyy} - {DoDatumu:dd.MM.yyyy}"
        For Each lSkupina In lRiadky.Where(Function(r) r.KartaStavPripad.Pripad IsNot Nothing).GroupBy(Function(r) r.KartaStavPripad.Pripad.Oid)
            Dim lPripad As tPripad = lSkupina.First.KartaStavPripad.Pripad
            Using lUow As New UnitOfWorkEcoSun(ADE)
                If Not PovolitDuplicitneGenerovanie AndAlso New XPQuery(Of tDokladVE)(lUow).Any(Function(d) d.Zakazka.Oid = lPripad.Oid AndAlso d.ObdobieZapozicky = lObdobie) Then
                    NemamPolozky(lPripad, $"Zápožička za obdobie {lObdobie} už bola vyfakturovaná")
                    Continue For
                End If
                Dim lFaktura As tDokladVE = Nothing
                NovyDokladZapozicky(lUow, lUow.GetObjectByKey(Of tDokladTyp)(otGenZberParametre.TypVystDokl.Oid), otGenZberParametre.DatumGenr,
                                    lUow.GetObjectByKey(Of tPripad)(lPripad.Oid), lFaktura, lObdobie)
                PridajPolozkyDokladuZapozicky(lFaktura, lSkupina.ToList, False)
                lUow.CommitChanges()
                GetNovyVygFADoklad(lPripad, lFaktura)
            End Using
        Next
        ZobrazZaverecny()
        lInfoList.ShowWindow()
        VynulujZoznam()
    End Sub

    ''' <summary>The records selected in the calling grid: its orders (and their organisations) or its organisations.</summary>
    Private Sub DajVybraneZaznamy()
        Dim lVybrane As XPCollectionSun = upanel.DajOznacene(eTypVyberu.Aktualny_Zaznam, Uow)
        Dim lPripady = lVybrane.OfType(Of tPripad).ToList
        If lPripady.Count > 0 Then
            ZakazkyZoznamVyber = lPripady
            OrganizacieZoznamVyber = lPripady.Where(Function(p) p.Organizacia IsNot Nothing).Select(Function(p) p.Organizacia).Distinct.ToList
        Else
            OrganizacieZoznamVyber = lVybrane.OfType(Of tOrganizacia).ToList
            ZakazkyZoznamVyber = New XPQuery(Of tPripad)(Uow).ToList.Where(Function(p) OrganizacieZoznamVyber.Contains(p.Organizacia)).ToList
        End If
    End Sub

    ''' <summary>
    ''' The invoice line's note: the row's pieces, days and dates, then the row's own movement text; pPridat appends it to
    ''' the line's note (a row merged into the line before), otherwise it replaces it.
    ''' </summary>
    Private Shared Sub DajTextZapozickyDoPoznamky(pPolozka As tPolFS, pRiadok As tKartaStavPripad.tGenerovanieZapozicky, pPridat As Boolean)
        Dim lText As String = $"{pRiadok.OdDatum:dd.MM.yyyy} - {pRiadok.DoDatum:dd.MM.yyyy}: {pRiadok.Kusy} ks x {pRiadok.PocetDni} dní{vbCrLf}{pRiadok.PoznamkaText}"
        pPolozka.PoznamkaText = If(pPridat AndAlso Not String.IsNullOrEmpty(pPolozka.PoznamkaText), pPolozka.PoznamkaText & vbCrLf & lText, lText)
    End Sub

End Class
End Namespace
