' Builds the rows for a cash-book print report. The user picks a cash register and a date range,
' and the form reads the filed cash documents for that register and range. Each document becomes a
' report row carrying running balances for both the plain amounts and the CM-suffixed amounts.
' PoShowGroup sets the default range and fills the register lookup, whose list depends on the tree
' node's ParentIndex. Tlac calls PripravMainKolekciu to fill MainCollection and a report
' parameter, then picks the report layout by the same ParentIndex.
Imports ObneDor.SelneRix.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Win.Pu

Namespace SelneRix.Win.Pu


Public Class TlacakPuPokladnicnaKniha
    Inherits TlacakSelneRix

    ''' <summary>
    ''' One session shared by the register lookup, the document queries and the created report rows,
    ''' so all of these objects live in the same unit of work.
    ''' </summary>
    Private UnitOfWorkSelneRix As UnitOfWorkSelneRix
    ''' <summary>
    ''' Taken from the constructor parameters and may be Nothing; when set, the register chosen in
    ''' its toolbar preselects the lookup on this form.
    ''' </summary>
    Dim panelPokladne As uPanelGridPokladnicnyDoklad



    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(lParamParSelneRix As TlacakParametreSelneRix, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinSelneRix As AplikaciaWinSelneRix)
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)
        ' This call is required by the designer.
        InitializeComponent()

        Me.UnitOfWorkSelneRix = New UnitOfWorkSelneRix(lAplikaciaWinSelneRix.AplikaciaData)
        panelPokladne = lParamParSelneRix.Panel
    End Sub


    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' The default range is the current month; in a 30-day month it runs from the 1st to the
        ' 30th.
        BDateEditOd.EditValue = New DateTime(Date.Now.Year, Date.Now.Month, 1)
        BDateEditDo.EditValue = New DateTime(DateTime.Now.Year, DateTime.Now.Month, DateTime.DaysInMonth(DateTime.Now.Year, DateTime.Now.Month))

        ' The lookup is bound so that EditValueObject holds the tPokladna object itself, which
        ' PripravMainKolekciu reads back.
        SpolFun.BindXpoLookupView(BLookUpEditPokladna, "Cislo", DajZoznamPokladni, Nothing, {"Cislo", "Nazov", "$CisloNazov"}, Nothing, 0, -1, "EditValueObject")

        If Not panelPokladne Is Nothing Then

            ' The toolbar value is a KeyValuePair whose Key is the register Oid; an empty combo
            ' gives a default pair whose Key is Nothing.
            Me.BLookUpEditPokladna.EditValueObject = Me.UnitOfWorkSelneRix.FindObjectByOid(Of tPokladna)(If(panelPokladne.BarEditItemVyberPokladne.EditValue Is Nothing, Nothing, CType(panelPokladne.BarEditItemVyberPokladne.EditValue, KeyValuePair(Of Object, ToolbarComboItem))).Key, False)

        End If

    End Sub

    ''' <summary>
    ''' A report is prepared only when both the base check and the collection preparation succeed,
    ''' yet the function returns True in every case.
    ''' </summary>
    Public Overrides Function Tlac(TypTlace As eGroupNastavenieTlace, TypDokumentuTlace As eTypTlace) As Boolean
        If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then
            If PripravMainKolekciu(TypTlace) Then
                ' ParentIndex 113, 114 and 116 each map to one report layout; any other value
                ' prepares no report.
                Select Case Me.oTlacakTree.ParentIndex
                    Case 113
                        PripravReport("RPT_PU_PokladnicnaKniha", oTlacakTree.NodeNazov)
                    Case 114
                        PripravReport("RPT_PU_PokladnicnaKnihaCM", oTlacakTree.NodeNazov)
                    Case 116
                        PripravReport("RPT_PU_PokladnicnaKnihaPoDnoch", oTlacakTree.NodeNazov)
                End Select

            End If
        End If

        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Only nodes in state _03Vlastne register a custom layout, and the layout name follows the
        ' same ParentIndex mapping as Tlac.
        If oTlacakTree.TypStav = eTypStav._03Vlastne Then

            Select Case Me.oTlacakTree.ParentIndex
                Case 113
                    MyBase.PridajVlastne(oTlacakTree, "RPT_PU_PokladnicnaKniha")
                Case 114
                    MyBase.PridajVlastne(oTlacakTree, "RPT_PU_PokladnicnaKnihaCM")
                Case 116
                    MyBase.PridajVlastne(oTlacakTree, "RPT_PU_PokladnicnaKnihaPoDnoch")
            End Select
        End If
    End Sub


    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        TypCollection = GetType(tTlacakPokladnicnaKniha)

        ' Nothing makes these Guid.Empty and Date.MinValue, so a cleared start date includes
        ' documents from the earliest date, and a cleared end date falls back to Date.MaxValue.
        Dim pokladnica As Guid = Nothing
        Dim DatumOd As Date = Nothing
        Dim DatumDo As Date = Date.MaxValue

        If Not Me.BLookUpEditPokladna.EditValueObject Is Nothing Then
            pokladnica = CType(Me.BLookUpEditPokladna.EditValueObject, tPokladna).Oid
        Else
            Info.Oznam("Nie je vybratá žiadna z pokladní.")
            Return False
        End If

        If Me.BDateEditOd.EditValue IsNot Nothing Then
            DatumOd = CType(BDateEditOd.EditValue, Date)
        End If
        If Me.BDateEditDo.EditValue IsNot Nothing Then
            DatumDo = CType(BDateEditDo.EditValue, Date)
        End If

        MainCollection = DajPokladnicneDoklady(pokladnica, DatumOd, DatumDo)

        Dim PoznamkaNamiestoOrganizacie As String

        ' The header text sent as Parameter1 matches what DajPokladnicneDoklady puts into each
        ' row's Adresant.
        If DajTlacitPoznamkuNamiestoOrganizacie() Then
            PoznamkaNamiestoOrganizacie = "Poznámka"
        Else
            PoznamkaNamiestoOrganizacie = "Od koho/komu"
        End If


        parentTlacakParam.objtParametreReport.Parameter1 = PoznamkaNamiestoOrganizacie

        Return True

    End Function


    ''' <summary>
    ''' Indexes 113 and 116 list registers with Devizova False, while 114 lists those with Devizova
    ''' True; any other index returns Nothing.
    ''' </summary>
    Private Function DajZoznamPokladni() As XPView

        Select Case Me.oTlacakTree.ParentIndex
            Case 113
                Return DataSpolFun.GetView(Of tPokladna)(Me.UnitOfWorkSelneRix, CriteriaOperator.Parse("Devizova = ?", False), Nothing)
            Case 114
                Return DataSpolFun.GetView(Of tPokladna)(Me.UnitOfWorkSelneRix, CriteriaOperator.Parse("Devizova = ?", True), Nothing)
            Case 116
                Return DataSpolFun.GetView(Of tPokladna)(Me.UnitOfWorkSelneRix, CriteriaOperator.Parse("Devizova = ?", False), Nothing)
        End Select

    End Function

    Private Function DajPokladnicneDoklady(pokladnica As Guid, DatumOd As Date, DatumDo As Date)

        Dim collNovaKolekcia = New XPCollectionSunDisplay(Me.UnitOfWorkSelneRix, GetType(tTlacakPokladnicnaKniha))
        ' Only Zaradeny documents of the register whose date part falls within the range are read,
        ' with both ends inclusive, so the time of day is ignored. An empty currency code is shown
        ' as EUR. Adresant is the organisation name, or the note of the first item when the
        ' checkbox is set. The inner query is materialised with ToList before the rows are
        ' created.
        Dim listTlacakPokladnicnaKniha = (From polozka In (From doklad In New XPQuery(Of tPokladnicnyDoklad)(Me.UnitOfWorkSelneRix)
                                                           Where doklad.Zaradeny AndAlso doklad.Pokladna.Oid = pokladnica AndAlso doklad.Datum.Date >= DatumOd.Date AndAlso doklad.Datum.Date <= DatumDo.Date
                                                           Select prijem = doklad.Prijem, prijemCM = doklad.PrijemCM, vydaj = doklad.Vydaj, vydajCM = doklad.VydajCM,
                                                           kodMeny = IIf(doklad.Mena.KodMeny = "", "EUR", doklad.Mena.KodMeny), kurzPrepoctu = doklad.Kurz, druhDokladu = doklad.DruhDokladu.Druh, cisloDokladu = doklad.CisloDokladu,
                                                           datum = doklad.Datum, text = doklad.Poznamka, adresant = IIf(Not Me.DajTlacitPoznamkuNamiestoOrganizacie, doklad.Organizacia.Nazov, (From pol In CType(doklad.Polozky, IEnumerable).Cast(Of tPokladnicnyDokladPol)() Select pol.Poznamka).FirstOrDefault).ToString).ToList
                                          Select New tTlacakPokladnicnaKniha(Me.UnitOfWorkSelneRix) With {.Prijem = polozka.prijem, .PrijemCM = polozka.prijemCM, .Vydaj = polozka.vydaj, .VydajCM = polozka.vydajCM, .KodMeny = polozka.kodMeny,
                                           .KurzPrepoctu = polozka.kurzPrepoctu, .DruhDokladu = polozka.druhDokladu, .CisloDokladu = polozka.cisloDokladu, .Datum = polozka.datum, .Text = polozka.text, .Adresant = polozka.adresant}).ToList

        collNovaKolekcia.AddRange(listTlacakPokladnicnaKniha)
        ' Sorting by Datum is set before the loop so the running balance builds up in date order.
        collNovaKolekcia.Sorting = New SortingCollection From {New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending)}

        ' The opening balance is computed separately for the plain and CM amounts as of DatumOd.
        Dim pocStav As Decimal = CDec(Me.DajPocStav(pokladnica, DatumOd, False))
        Dim pocStavCM As Decimal = CDec(Me.DajPocStav(pokladnica, DatumOd, True))
        Dim nazovPokladne As String = Me.UnitOfWorkSelneRix.FindObject(Of tPokladna)(CriteriaOperator.Parse("Oid = ?", pokladnica)).Nazov

        Dim hodnota As Decimal = pocStav
        Dim hodnotaCM As Decimal = pocStavCM

        ' For example, with an opening balance of 100, a receipt of 50 gives KonStav 150, and a
        ' following expense of 30 gives 120. Every row also repeats the opening balance, the
        ' register name and the heading.
        For Each Doklad As tTlacakPokladnicnaKniha In collNovaKolekcia

            hodnota += Doklad.Prijem - Doklad.Vydaj
            hodnotaCM += Doklad.PrijemCM - Doklad.VydajCM
            Doklad.KonStav = hodnota
            Doklad.KonStavCM = hodnotaCM
            Doklad.PocStav = pocStav
            Doklad.PocStavCM = pocStavCM
            Doklad.Pokladna = nazovPokladne
            Doklad.DatumPocStavu = DatumOd
            Doklad.NadpisReportu = "Pokladničná kniha za obdobie " & DatumOd.ToString("dd.MM.yyyy") & " - " & DatumDo.ToString("dd.MM.yyyy")

        Next

        Return collNovaKolekcia

    End Function

    ''' <summary>
    ''' Starts from the register's stored PocStav or PocStavCM member and adds receipts minus
    ''' expenses of that register's documents dated strictly before DatumDo, whether or not they are
    ''' Zaradeny. Because DatumOd is a midnight date, this covers every day before the range.
    ''' </summary>
    Private Function DajPocStav(pokladnica As Guid, DatumDo As Date, CM As Boolean) As Object
        Dim CMstring As String = If(CM = True, "CM", "")

        Dim HodPoc As Decimal = 0
        HodPoc = UnitOfWorkSelneRix.FindObject(Of tPokladna)(CriteriaOperator.Parse("Oid = ?", pokladnica)).GetMemberValue("PocStav" & CMstring)


        Dim listDokladForDeleting = (From doklad In New XPQuery(Of tPokladnicnyDoklad)(Me.UnitOfWorkSelneRix)
                                     Where doklad.Pokladna.Oid = pokladnica AndAlso doklad.Datum < DatumDo).ToList

        For Each itm As tPokladnicnyDoklad In listDokladForDeleting
            HodPoc += itm.GetMemberValue("Prijem" & CMstring) - itm.GetMemberValue("Vydaj" & CMstring)
        Next

        Return HodPoc
    End Function

    ''' <summary>
    ''' Read both while building the rows and while choosing the column header, so the two always
    ''' agree for one print.
    ''' </summary>
    Private Function DajTlacitPoznamkuNamiestoOrganizacie() As Boolean
        Return BCheckEditNamiestoOrgTlacitPoznamku.Checked
    End Function

End Class
End Namespace
