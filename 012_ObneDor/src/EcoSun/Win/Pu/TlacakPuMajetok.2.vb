' Prepares and prints the asset reports of a print-tree node: the node's parent index picks the
' report template, and the form's period and filter controls decide which data it gets. Tlac runs
' the base print step, then PripravMainKolekciu, then picks the report by parent index.
' PripravMainKolekciu turns the chosen period into a from/to date range and loads either asset
' movements or assets, filtered by the checked combo values. It wraps one row per item into a
' single tTlacakMajetkuHeader, which becomes the only element of MainCollection. UpravDataSource
' then adds the period text to the report title and a note when retired assets are included.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class TlacakPuMajetok
    Inherits TlacakEcoSun

    Private Function JeUctovne() As Boolean
        ' True for parent indexes 901, 903, 905 and 906; this picks the period-based title format
        ' and is passed to NapocetPreTlac.
        Return New Integer() {901, 903, 905, 906}.Contains(oTlacakTree.ParentIndex)
    End Function
    Private Function JeVyradeny(majetok As tOdpisovanyMajetok, poDatum As DateTime) As Boolean
        ' True when movements of type 300 or 310 dated on or before poDatum sum to zero in
        ' CiastkaUctovna, which also covers an asset with no such movements.
        Return majetok.Pohyby.Cast(Of tPohybMajetok)().Where(Function(x As tPohybMajetok) x.Datum <= poDatum AndAlso (x.DruhPohybu.Typ = 300 OrElse x.DruhPohybu.Typ = 310)).Select(Function(x) x.CiastkaUctovna).Sum() = 0
    End Function

#Region "OverridenMetody"
    Public Overrides Function Tlac(ByVal TypTlace As eGroupNastavenieTlace, ByVal TypDokumentuTlace As eTypTlace) As Boolean
        ' The report is chosen only after the base step and the data preparation both succeed;
        ' parent index 902 matches but prepares no report.
        If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then
            If PripravMainKolekciu(TypTlace) Then
                Select Case oTlacakTree.ParentIndex
                    Case 901 : PripravReport("RPT_PU_PrehladMajetku", oTlacakTree.NodeNazov)
                    Case 903 : PripravReport("RPT_PU_UctovneOdpisyNew", oTlacakTree.NodeNazov)
                    Case 904 : PripravReport("RPT_Majetok_DanoveOdpisyNew", oTlacakTree.NodeNazov)
                    Case 905 : PripravReport("RPT_Majetok_PrirastkyMajetku", oTlacakTree.NodeNazov)
                    Case 906 : PripravReport("RPT_Majetok_UbytkyMajetku", oTlacakTree.NodeNazov)
                    Case 912 : PripravReport("RPT_Majetok_PorovnanieUctovneDanoveOdpisy", oTlacakTree.NodeNazov)
                    Case 902 '"IV. doplňujúce údaje k výročnej správe za rok"
                End Select
            End If
        End If
        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Keep these report names in step with the ones in Tlac, so a custom report is added under
        ' the same template that gets printed.
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case oTlacakTree.ParentIndex
                Case 901 : PridajVlastne(oTlacakTree, "RPT_PU_PrehladMajetku")
                Case 903 : PridajVlastne(oTlacakTree, "RPT_PU_UctovneOdpisyNew")
                Case 904 : PridajVlastne(oTlacakTree, "RPT_Majetok_DanoveOdpisyNew")
                Case 905 : PridajVlastne(oTlacakTree, "RPT_Majetok_PrirastkyMajetku")
                Case 906 : PridajVlastne(oTlacakTree, "RPT_Majetok_UbytkyMajetku")
                Case 912 : PridajVlastne(oTlacakTree, "RPT_Majetok_PorovnanieUctovneDanoveOdpisy")
                Case 902 'IV. doplňujúce údaje k výročnej správe za rok
            End Select
        End If
    End Sub
    'Nastavi Popis a Nadpis pre report
    Public Overrides Sub UpravDataSource()
        ' Appends to the existing main title with a space, e.g. "k 3/" plus the year for a single
        ' period.
        oMemoryParametreRpt.otPrametreRPT.NadpisHlavny += " " + DajNadpisPreZostavu()
        oMemoryParametreRpt.otPrametreRPT.Popis = DajPopisPreZostavu()
    End Sub

#End Region

    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Dim oTlacakMajetkuHeader As New tTlacakMajetkuHeader(Me.Uow)
        ' Defaults mean periods 1 to 12 of the current calendar year; each mode below overwrites
        ' them.
        Dim obdObdobieOd As Integer = 1 : Dim obdObdobieDo As Integer = 12 : Dim rokObdobie As Integer = Now.Year
        ' Key of the current application year; in non-calendar mode it is replaced by the year the
        ' user picked and later used to look up that year.
        Dim app As String = DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
        Dim beriVSucteHlavnych As Boolean = False
        Dim zoznamMajetku As List(Of tOdpisovanyMajetok) = Nothing
        Dim zoznamPohybov As List(Of tPohybMajetok) = Nothing
        Dim tlacakPrehlad As tTlacakPrehladMajetku
        Dim zoznamTlacakPrehlad As New List(Of tTlacakPrehladMajetku)
        Dim sposobNapoctuOdpisu As tTlacakPrehladMajetku.eSposobNapoctuOdpisu : sposobNapoctuOdpisu = 0
        Dim zGroup As eZoskupenieMajetku = DajTypZoskupenia()

        ' Checked values of the four filters are passed to the data loaders; the header gets the
        ' same selections again through GetCollection.
        Dim hs = BCheckedComboBoxEditHs.GetCheckedValues(False, False, False)
        Dim sk = BCheckedComboBoxEditSkupina.GetCheckedValues(False, False, False)
        Dim uc = BCheckedComboBoxEditUcet.GetCheckedValues(False, False, False)
        Dim kt = BCheckedComboBoxEditKategoria1.GetCheckedValues(False, False, False)

        If Me.EditZaJednoObdobie.Checked = True Then 'prediratnie sa zadavaju
            If Not (DataSpolFun.MaHodnotu(Me.EditVyberZaJednoObdobie.EditValue) AndAlso DataSpolFun.MaHodnotu(Me.EditRokObdobia.EditValue)) Then
                Info.Vystraha("Dátum musí byť zadaný")
                Return False
            End If
            obdObdobieDo = CInt(Me.EditVyberZaJednoObdobie.EditValue)
            If DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
                rokObdobie = CInt(EditRokObdobia.EditValue)
            Else
                app = CStr(EditRokObdobia.EditValue)
            End If
            ' Only for tree index 903 does the range start at the chosen period; otherwise 0 is
            ' kept, which later becomes a fixed early start date, so the range runs from the
            ' beginning up to the end of that period.
            obdObdobieOd = If(oTlacakTree.Index = 903, obdObdobieDo, 0) 'pre uctovne od by bol zaciatok obdobia, pre dan od sa berie od zaciatku roku
        ElseIf Me.EditVRozsahuObdobi.Checked = True Then 'podla obdobi
            If Not (DataSpolFun.MaHodnotu(Me.EditVyberObdobieDo.EditValue) AndAlso DataSpolFun.MaHodnotu(Me.EditRokObdobi.EditValue)) Then
                Info.Vystraha("Dátum musí byť zadaný")
                Return False
            End If
            obdObdobieOd = CInt(Me.EditVyberObdobieOd.EditValue)
            obdObdobieDo = CInt(Me.EditVyberObdobieDo.EditValue)
            If DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
                rokObdobie = CInt(Me.EditRokObdobi.EditValue)
            Else
                app = CStr(Me.EditRokObdobi.EditValue)
            End If
        Else
            If Not DataSpolFun.MaHodnotu(Me.LookUpEditRocne.EditValue) Then
                Info.Vystraha("Rok musí byť zadaný")
                Return False
            End If
            If DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then            'rocne
                rokObdobie = CInt(Me.LookUpEditRocne.EditValue)
            Else
                app = CStr(Me.LookUpEditRocne.EditValue)
                ' Annual selection in a non-calendar year: the flag makes the range widen to all
                ' periods of that year once the year is found.
                beriVSucteHlavnych = True
            End If
        End If

        Dim obdOd As Date, obdDo As Date
        If DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaBase).ROT.AppRok.JeKalendarny Then
            ' The end date is the last day of the end month, e.g. month 2 of a leap year ends on
            ' day 29.
            obdDo = New Date(rokObdobie, obdObdobieDo, Date.DaysInMonth(rokObdobie, obdObdobieDo))
            obdOd = If(obdObdobieOd <> 0, New Date(rokObdobie, obdObdobieOd, 1), New Date(1900, 1, 1))
        Else
            Dim zvolenyRok As AppRok = Nothing
            ' The year comes from HlavneRoky by its key; an unknown key stops preparation with a
            ' warning.
            If Not DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaBase).ROTDict.HlavneRoky.TryGetValue(app, zvolenyRok) Then
                Info.Vystraha(String.Format("Účtovný rok '{0}' neexistuje.", app))
                Return False
            End If
            If beriVSucteHlavnych Then
                obdObdobieOd = 1
                obdObdobieDo = zvolenyRok.PocetObdobi
            End If
            ' With 12 periods, from 0 to 5 passes and from 6 to 5 fails; a from value of 0 is
            ' allowed because it means an open start.
            If obdObdobieOd < 0 OrElse obdObdobieDo < 1 OrElse obdObdobieOd > zvolenyRok.PocetObdobi OrElse obdObdobieDo > zvolenyRok.PocetObdobi OrElse (obdObdobieOd > 0 AndAlso obdObdobieOd > obdObdobieDo) Then
                Info.Vystraha("Vybrané obdobie nepatrí do účtovného roka.")
                Return False
            End If
            obdDo = zvolenyRok.KoniecObdobia(obdObdobieDo)
            obdOd = If(obdObdobieOd <> 0, zvolenyRok.ZaciatokObdobia(obdObdobieOd), New Date(1900, 1, 1))
        End If

        ' Tree index 905 or 906 loads movements for the range; every other index loads the asset
        ' list, so only one of the two lists is filled.
        If (New Integer() {905, 906}.Contains(oTlacakTree.Index)) Then
            zoznamPohybov = DajPohyby(obdOd, obdDo, CType(oTlacakTree.Index, tTlacakPrehladMajetku.eSposobTlaceMajetku), hs, sk, uc, kt)
        Else
            zoznamMajetku = DajZoznamMajetku(obdOd, obdDo, hs, sk, uc, kt)
        End If

        TypCollection = GetType(tTlacakMajetkuHeader)
        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)

        ' A null list makes the comparison Nothing, which If treats as False, so no rows are
        ' added.
        If zoznamMajetku?.Count > 0 Then
            For Each majetok In zoznamMajetku
                tlacakPrehlad = New tTlacakPrehladMajetku(Uow)
                sposobNapoctuOdpisu = 0
                ' Each asset gets its own row, computed for the date range, the print mode taken
                ' from the tree index, and the accounting flag.
                tlacakPrehlad.NapocetPreTlac(majetok, obdOd, obdDo, CType(oTlacakTree.Index, tTlacakPrehladMajetku.eSposobTlaceMajetku), JeUctovne())
                zoznamTlacakPrehlad.Add(tlacakPrehlad)
            Next
        End If

        If zoznamPohybov?.Count > 0 Then
            For Each pohyb In zoznamPohybov
                tlacakPrehlad = New tTlacakPrehladMajetku(Me.Uow)
                tlacakPrehlad.NapocetPrirastkovUbytkov(pohyb)
                ' Acquisition value is recomputed from all movements with the same evidence number
                ' dated on or before the placing-in-service date, leaving out types 300 and 310;
                ' this replaces whatever NapocetPrirastkovUbytkov set.
                Dim vo_pohybov = New XPQuery(Of tPohybMajetok)(Uow).Where(Function(ps) ps.Karta.EvidCislo = tlacakPrehlad.EvidencneCislo AndAlso ps.Datum <= tlacakPrehlad.DatumZaradenia AndAlso Not (ps.DruhPohybu.Typ = 300 Or ps.DruhPohybu.Typ = 310)).Select(Function(ps) ps.CiastkaUctovna).Sum()
                tlacakPrehlad.NadobudaciaHodnota = vo_pohybov
                zoznamTlacakPrehlad.Add(tlacakPrehlad)
            Next
        End If

        oTlacakMajetkuHeader.Zoskupenie = CInt(zGroup)
        oTlacakMajetkuHeader.VybraneSkupiny = Me.GetCollection(BCheckedComboBoxEditSkupina)
        oTlacakMajetkuHeader.VybraneUcty = Me.GetCollection(BCheckedComboBoxEditUcet)
        oTlacakMajetkuHeader.VybraneHS = Me.GetCollection(BCheckedComboBoxEditHs)
        oTlacakMajetkuHeader.VybraneKategorie = Me.GetCollection(BCheckedComboBoxEditKategoria1)
        oTlacakMajetkuHeader.ZoznamMajetkov = zoznamTlacakPrehlad
        ' The report gets one header object carrying the grouping, the filter selections and all
        ' rows.
        MainCollection.Add(oTlacakMajetkuHeader)
        Return True
    End Function

    Private Function DajNadpisPreZostavu() As String
        Dim vratitRet As String = ""
        If JeUctovne() Then
            If EditZaJednoObdobie.Checked = True Then
                ' Parent 903 gets "za", the others "k", then period/year, e.g. "za 3/" plus the
                ' year; a range gives "1 - 6/" plus the year. Nodes that are not accounting ones
                ' always show the annual year value.
                vratitRet = If(oTlacakTree.ParentIndex = 903, "za ", "k ")
                vratitRet &= Me.EditVyberZaJednoObdobie.EditValue.ToString & "/" & Me.EditRokObdobia.EditValue.ToString
            ElseIf EditVRozsahuObdobi.Checked = True Then
                vratitRet = Me.EditVyberObdobieOd.EditValue.ToString & " - " & Me.EditVyberObdobieDo.EditValue.ToString & "/" & Me.EditRokObdobi.EditValue.ToString
            End If
        Else
            vratitRet = Me.LookUpEditRocne.EditValue.ToString
        End If
        Return vratitRet
    End Function

    Private Function DajPopisPreZostavu() As String
        Dim vratitRet As String = ""
        ' The note appears only when retired assets are included; otherwise the description is
        ' empty.
        If EditZahrnutVyradenyMajetok.Checked = True Then
            vratitRet = "V zostave je zahrnutý aj vyradený majetok"
        End If
        Return vratitRet
    End Function

    Public Function GetListOfHS() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        ' Distinct HS entries of assets with a non-empty number, sorted by number; an extra
        ' "Prázdne" entry is then added at the end, after the sort.
        Dim zoznam = (From om In New XPQuery(Of tOdpisovanyMajetok)(Me.Uow) Where Not String.IsNullOrEmpty(om.HS.Cislo) Select New With {om.HS.Oid, om.HS.Cislo, om.HS.CisloNazov}).Distinct().OrderBy(Function(hs) hs.Cislo).ToArray()
        zoznam.Add(New With {.Oid = Guid.Empty, .Cislo = "Prázdne", .CisloNazov = "Prázdne"})
        ' Each entry becomes a checklist item with Oid as its value and CisloNazov as its shown
        ' text.
        Return zoznam.Select(Function(hs) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(hs.Oid, hs.CisloNazov)).ToArray()
    End Function
End Class
End Namespace
