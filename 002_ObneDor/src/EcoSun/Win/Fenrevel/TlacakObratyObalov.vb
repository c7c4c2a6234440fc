' Sets up and prints the packaging turnover report from issued invoices (tDokladVE). When the
' group is shown, PoShowGroup fills the organization and transport filters from existing
' documents, fills the sort-mode lookup and sets default dates. Validator must pass before Tlac
' runs. Tlac then calls the base print, builds MainCollection through PripravMainKolekciu, and
' registers the report only for the date-of-supply sort. All queries and filter values share the
' one unit of work lUow, and the panel's accounting year drives both date defaults and validation.
Option Compare Text

Imports Fw = ObneDor.Fw
Imports Ec = ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo


Namespace EcoSun.Win.Fenrevel
Public Class TlacakObratyObalov : Inherits ObneDor.EcoSun.Win.TlacakEcoSun


    ''' <summary>
    ''' Panel passed in the parameters; its oAplikaciaData.ROT supplies the accounting year and
    ''' period used by NastavDatumy and VratPorusenePravidla.
    ''' </summary>
    Private uPanelGrid As ObneDor.Fw.Win.uPanelGrid
    ''' <summary>
    ''' Single unit of work behind every XPQuery and the result collection, so check-box values and
    ''' invoice references come from the same session.
    ''' </summary>
    Private lUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun

    ''' <summary>
    ''' Designer-only constructor: uPanelGrid and lUow stay Nothing, so the data and validation
    ''' methods need the parameterized constructor.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub
    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        ' Stored before any group is shown, because PoShowGroup → NastavDatumy reads the
        ' accounting year through it.
        uPanelGrid = lParamParEcoSun.Panel
        lUow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean


        '' ************************************ parametre TLACE ostanu v kompletnom nastavení tlace
        '' tu len pridam nejake premeneé, ktore su len pre potreby tejto sestvy
        Dim lParobj As ReportParObjEcoSun = New ReportParObjEcoSun
        ' The tree node's ParentIndex goes to the report as idTlace, the same index that selects
        ' case 156 in the data methods.
        lParobj.idTlace = oTlacakTree.ParentIndex

        ' The base print must succeed first; only then is the main collection built and the report
        ' prepared.
        If MyBase.Tlac(odkial, cotlacim) Then
            ' pripravim si hlavnu kolekciu, je pri viacerych tlaciach spolocna, moze byt prebraýa cast dat a aj vypoctov
            If PripravMainKolekciu(odkial) Then

                ' Option Compare Text makes this string Case case-insensitive. EditValue holds the
                ' enum description text, because NastavZoznamZotriedenia uses that text as both
                ' value and display member.
                Select Case CType(EditSposobZoradenia.EditValue, String)
                    Case Fw.Base.Retazce.GetEnumDescription(eSposobZotriedeniaKnihyFaktur.podlaDatumuPlnenia)
                        PripravReport("RPT_FENREVEL_ObratyObalov", oTlacakTree.NodeNazov, lReportParObj:=lParobj)
                End Select

            End If
        End If
        ' The result is True on every path, whether or not the base print or collection
        ' preparation succeeded.
        Return True

    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Custom report layouts are offered only on BaseGroup nodes and only for the
        ' date-of-supply sort, with the same report name Tlac uses.
        Select Case oTlacakTree.TypStav
            Case eTypStav.BaseGroup
                Select Case CType(EditSposobZoradenia.EditValue, String)
                    Case Fw.Base.Retazce.GetEnumDescription(eSposobZotriedeniaKnihyFaktur.podlaDatumuPlnenia)
                        PridajVlastne(oTlacakTree, "RPT_FENREVEL_ObratyObalov")
                End Select
        End Select
    End Sub

    'Pomocná trieda:
    Private Class tOrganizaciaPreCheckBox
        ''' <summary>
        ''' Wrapper that lets the grouped LINQ projection carry the group key; the key is Nothing
        ''' for documents without an organization, and NastavZoznamOrganizacii drops those.
        ''' </summary>
        Public Property Organizacia As Ec.tOrganizacia
    End Class
    Private Class tDopravaPreCheckBox
        Public Property Doprava As Ec.tDoprava
    End Class

    Private Function DajZoznamOrganizacii() As List(Of tOrganizaciaPreCheckBox)
        Select Case oTlacakTree.ParentIndex
            Case 156

                ' Vrátenie zoznamu organizácií
                Dim qOrganizacie = New XPQuery(Of Ec.tDokladVE)(lUow)
                ' Grouping by Organizacia gives one entry per distinct organization found on
                ' issued documents. The caller sorts by Nazov again in memory before display.
                Dim lstOrg = (From d As Ec.tDokladVE In qOrganizacie Order By d.Organizacia.Nazov Group By d.Organizacia Into g = Group Select New tOrganizaciaPreCheckBox With {.Organizacia = Organizacia}).ToList()

                ' Vrat zoznam organizácií
                Return lstOrg

        End Select
    End Function

    Private Function DajZoznamDopravy() As List(Of tDopravaPreCheckBox)
        Select Case oTlacakTree.ParentIndex
            Case 156

                ' Vrátenie zoznamu dopravy
                Dim qDoprava = New XPQuery(Of Ec.tDokladVE)(lUow)
                ' Same distinct-key pattern as the organization list, grouped by Doprava;
                ' documents without transport yield a Nothing key that NastavZoznamDopravy skips.
                Dim lstDoprava = (From d As Ec.tDokladVE In qDoprava Order By d.Doprava.Nazov Group By d.Doprava Into g = Group Select New tDopravaPreCheckBox With {.Doprava = Doprava}).ToList()

                ' Vrat zoznam dopravy
                Return lstDoprava

        End Select
    End Function

    ''' <summary>
    ''' Generic over tDokladPEVE, so the FA flag is available on any document type passed as T.
    ''' </summary>
    Private Function DajFaktury(Of T As Ec.tDokladPEVE)() As List(Of T)

        ' The second From only narrows the query; nothing is loaded until ToList, which returns
        ' only documents with FA = True.
        Dim qFakVyst = From faktura As T In New XPQuery(Of T)(lUow)
        qFakVyst = From f In qFakVyst
                   Where f.FA = True

        ' Prefitrujem len faktury
        Return qFakVyst.ToList

    End Function

    Private Function DajZoznamFakturVystavenych() As Fw.Data.XPCollectionSunDisplay

        ' Príprava zoznamu fakturVydaných
        Dim lZoznamFakturVystavenych As New Fw.Data.XPCollectionSunDisplay(lUow, GetType(Ec.tDokladVE), False)

        ' Príprava kritérií pre filtrovanie faktúr
        Dim lDatumOd As Date = CType(EditDatumOd.EditValue, Date).Date
        Dim lDatumDo As Date = CType(EditDatumDo.EditValue, Date).Date
        Dim lZoznamVseobecnychFaktur = DajFaktury(Of Ec.tDokladVE)()
        ' Checked values are the tOrganizacia objects stored as item values in
        ' NastavZoznamOrganizacii, so Contains compares against the invoice's Organizacia
        ' directly.
        Dim lOrganizacie = CheckedComboEditOrganizacie.Properties.GetItems.GetCheckedValues()
        Dim lDoprava = CheckedComboEditDoprava.Properties.GetItems.GetCheckedValues()

        ' Prefiltruj fa pre statistiku
        For Each lIshop As Ec.tDokladVE In lZoznamVseobecnychFaktur

            ' An empty selection means no filter: with Count = 0 every invoice passes this check,
            ' and likewise for transport.
            If lOrganizacie.Count > 0 AndAlso Not lOrganizacie.Contains(lIshop.Organizacia) Then Continue For
            If lDoprava.Count > 0 AndAlso Not lDoprava.Contains(lIshop.Doprava) Then Continue For

            ' Filtre
            If lIshop.Typ.TypPohybu.Kod = 202 OrElse lIshop.Typ.TypPohybu.Kod = 203 OrElse lIshop.Typ.TypPohybu.Kod = 204 Then Continue For
            ' Invoices without a balance record or first posting are skipped, since the date
            ' filter below needs PrvyPredpis.Datum.
            If lIshop.Saldo Is Nothing Then Continue For
            If lIshop.Saldo.PrvyPredpis Is Nothing Then Continue For

            ' Both bounds are inclusive and compare date parts only. With Od = 1st and Do = 31st,
            ' a first posting on the 31st at 14:00 has date part 31st and is added.
            If lIshop.Saldo.PrvyPredpis.Datum.Date >= lDatumOd AndAlso lIshop.Saldo.PrvyPredpis.Datum.Date <= lDatumDo Then lZoznamFakturVystavenych.Add(lIshop)

        Next

        ' Vráť faktúry
        Return lZoznamFakturVystavenych

    End Function

    Public Overrides Function Validator() As Boolean
        ' All broken rules are collected first, so the user sees every problem in one warning
        ' rather than one per attempt.
        Dim lzoznampravidiel As List(Of String) = VratPorusenePravidla()
        If lzoznampravidiel.Count > 0 Then
            Fw.Win.Info.Vystraha(lzoznampravidiel.ToArray())
            Return False
        End If

        Return True

    End Function

    Private Function VratPorusenePravidla() As List(Of String)

        Dim lZoznamPravidiel As New List(Of String)

        If EditSposobZoradenia.EditValue Is Nothing Then
            lZoznamPravidiel.Add("Vyberte spôsob zoradenia")

        End If


        ' Calendar years only require both dates to fall in year Rok. Other fiscal years ask
        ' AppRok.ObsahujeDatum whether each date lies inside the accounting year.
        If uPanelGrid.oAplikaciaData.ROT.AppRok.JeKalendarny Then
            If EditDatumOd.EditValue Is Nothing Then
                lZoznamPravidiel.Add("Vyberte dátum od")
            Else
                If CType(EditDatumOd.EditValue, Date).Year <> CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok) Then lZoznamPravidiel.Add($"Rok dátumu od musí byť {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
            End If

            If EditDatumDo.EditValue Is Nothing Then
                lZoznamPravidiel.Add("Vyberte dátum do")
            Else
                If CType(EditDatumDo.EditValue, Date).Year <> CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok) Then lZoznamPravidiel.Add($"Rok dátumu do musí byť {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
            End If

            If CType(EditDatumOd.EditValue, Date).Date > CType(EditDatumDo.EditValue, Date).Date Then
                lZoznamPravidiel.Add("Dátum od nesmie byť vyšší ako dátum do")
            End If

        Else
            If EditDatumOd.EditValue Is Nothing Then
                lZoznamPravidiel.Add("Vyberte dátum od")
            Else
                If Not uPanelGrid.oAplikaciaData.ROT.AppRok.ObsahujeDatum(EditDatumOd.EditValue) Then lZoznamPravidiel.Add($"Dátum od musí byť v účtovnom roku {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
            End If

            If EditDatumDo.EditValue Is Nothing Then
                lZoznamPravidiel.Add("Vyberte dátum do")
            Else
                If Not uPanelGrid.oAplikaciaData.ROT.AppRok.ObsahujeDatum(EditDatumDo.EditValue) Then lZoznamPravidiel.Add($"Dátum do musí byť v účtovnom roku {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
            End If

            ' Here the order check runs only when both dates are filled, so an empty editor adds
            ' its own message and nothing more.
            If Not EditDatumOd.EditValue Is Nothing AndAlso Not EditDatumDo.EditValue Is Nothing AndAlso CType(EditDatumOd.EditValue, Date).Date > CType(EditDatumDo.EditValue, Date).Date Then
                lZoznamPravidiel.Add("Dátum od nesmie byť vyšší ako dátum do")
            End If
        End If


        Return lZoznamPravidiel
    End Function

    ' Pri každom tlačení sa vytvorí nová kolekcia, ktorej typ záleží od Parent Indexu each tlace
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Select Case oTlacakTree.ParentIndex
            Case 156
                '' vytvorim si prazdnu kolekciu m Typom podla ktoreho idem spracovat sestavu.
                '' do tejto kolekcie pridavam potom ine kolekcie,  ktore spadaju pod typ kolekcie
                Me.TypCollection = GetType(Ec.tDokladVE)
                ' Builds a fresh filtered collection on every print, reading the current editor
                ' values at that moment. ParentIndex values other than 156 leave MainCollection as
                ' it was.
                MyBase.MainCollection = DajZoznamFakturVystavenych()

        End Select
        Return True

    End Function


    Private Sub NastavZoznamOrganizacii()

        ' Zoznam organizácii pre CheckBoxEdit
        Dim lZoznamOrganizacii = New List(Of Ec.tOrganizacia)
        Dim lZoradeneOrganizacie = New List(Of Ec.tOrganizacia)
        Dim lCheckBoxArray() As CheckedListBoxItem

        ' Načítanie zoznamu organizácií
        Dim lZoznamOrganizacieZDokladu = DajZoznamOrganizacii()

        ' Načítam organizácie
        For Each lOrganizacia As tOrganizaciaPreCheckBox In lZoznamOrganizacieZDokladu
            ' Skips the Nothing group key that comes from documents without an organization.
            If Not lOrganizacia.Organizacia Is Nothing Then lZoznamOrganizacii.Add(lOrganizacia.Organizacia)
        Next

        ' Zoradenie
        For Each vyk In lZoznamOrganizacii.OrderBy(Function(x) x.Nazov)
            lZoradeneOrganizacie.Add(vyk)
        Next

        ' Príprava zoznamu 
        ReDim lCheckBoxArray(lZoradeneOrganizacie.Count - 1)

        ' Zapíš organizácie do ArrayListu
        For i As Integer = 0 To lZoradeneOrganizacie.Count - 1
            ' The item value is the organization object itself, not its key, which is what the
            ' Contains test in DajZoznamFakturVystavenych relies on.
            Dim lItem = New CheckedListBoxItem(lZoradeneOrganizacie(i), lZoradeneOrganizacie(i).Nazov)
            lCheckBoxArray(i) = lItem
        Next

        ' Vlož datasource
        CheckedComboEditOrganizacie.Properties.DataSource = lCheckBoxArray

    End Sub

    Private Sub NastavZoznamDopravy()
        ' Zoznam dopravy pre CheckBoxEdit
        Dim lZoznamDopravy = New List(Of Ec.tDoprava)
        Dim lZoradenaDoprava = New List(Of Ec.tDoprava)
        Dim lCheckBoxArray() As CheckedListBoxItem

        Dim lZoznamOrganizacieZDokladu = DajZoznamDopravy()
        For Each lDoprava As tDopravaPreCheckBox In lZoznamOrganizacieZDokladu
            If Not lDoprava.Doprava Is Nothing Then lZoznamDopravy.Add(lDoprava.Doprava)
        Next

        ' Zoradenie
        For Each vyk In lZoznamDopravy.OrderBy(Function(x) x.Nazov)
            lZoradenaDoprava.Add(vyk)
        Next

        ' Same pattern as for organizations: value is the tDoprava object, text is Nazov; no
        ' transports gives an empty array.
        ReDim lCheckBoxArray(lZoradenaDoprava.Count - 1)
        For i As Integer = 0 To lZoradenaDoprava.Count - 1
            Dim lItem = New CheckedListBoxItem(lZoradenaDoprava(i), lZoradenaDoprava(i).Nazov)
            lCheckBoxArray(i) = lItem
        Next

        CheckedComboEditDoprava.Properties.DataSource = lCheckBoxArray

    End Sub

    Private Sub NastavZoznamZotriedenia()
        ' The lookup table is created once per instance and kept in _tableSposobOcenenia.
        If _tableSposobOcenenia Is Nothing Then
            _tableSposobOcenenia = New DataTable()
            _tableSposobOcenenia.Columns.Add(New DataColumn("SposobZotriedenia", GetType(String)))
        End If

        If EditSposobZoradenia.EditValue Is Nothing Then
            ' The default is the description text of podlaDatumuPlnenia, the only value Tlac and
            ' ChcemPridatVlastne act on.
            EditSposobZoradenia.EditValue = Fw.Base.Retazce.GetEnumDescription(eSposobZotriedeniaKnihyFaktur.podlaDatumuPlnenia)
        End If

        ' Vytvor záznami
        For Each druh As eSposobZotriedeniaKnihyFaktur In [Enum].GetValues(GetType(eSposobZotriedeniaKnihyFaktur)).Cast(Of eSposobZotriedeniaKnihyFaktur).ToList()
            _tableSposobOcenenia.Rows.Add(New Object() {Fw.Base.Retazce.GetEnumDescription(druh)})
        Next


        ' Nastav Table
        EditSposobZoradenia.VypniTriBodkyTlacitka = True
        EditSposobZoradenia.Properties.DataSource = _tableSposobOcenenia
        ' Value and display use the same column, so EditValue is the description string itself
        ' rather than the enum number.
        EditSposobZoradenia.Properties.ValueMember = "SposobZotriedenia"
        EditSposobZoradenia.Properties.DisplayMember = "SposobZotriedenia"
    End Sub

    ' Vytvorene pre nastavenie datumu, a jeho rok v tlaci je nastavěný na začiatku a konci mesiaca
    ' Tak že pokiaľ je začiatok mesiaca is a koniec mesiaca._ Tak neležia dve dátumy v dvoch rožných rokoch
    Private Sub NastavDatumy()

        ' Skontroluje či účtovný rok je kalendárny
        If uPanelGrid.oAplikaciaData.ROT.AppRok.JeKalendarny Then

            ' Nastav dátum ma rok ktory je používateľovi
            If EditDatumOd.EditValue Is Nothing Then EditDatumOd.EditValue = New Date(CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok), uPanelGrid.oAplikaciaData.ROT.Obdobie, 1)
            ' In a calendar year Obdobie is used as the month. Obdobie 2 in a leap Rok gives the
            ' 1st to the 29th, via Date.DaysInMonth. Filled editors are left unchanged, so
            ' user-entered dates survive repeated showing.
            If EditDatumDo.EditValue Is Nothing Then EditDatumDo.EditValue = New Date(CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok), uPanelGrid.oAplikaciaData.ROT.Obdobie, Date.DaysInMonth(CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok), uPanelGrid.oAplikaciaData.ROT.Obdobie))
        Else

            ' Nastav dátum ma rok ktory je používateľovi
            If EditDatumOd.EditValue Is Nothing Then EditDatumOd.EditValue = uPanelGrid.oAplikaciaData.ROT.AppRok.ZaciatokObdobia(uPanelGrid.oAplikaciaData.ROT.Obdobie)
            ' Non-calendar years take the period start and end from AppRok, so both dates stay
            ' inside the fiscal year that validation checks.
            If EditDatumDo.EditValue Is Nothing Then EditDatumDo.EditValue = uPanelGrid.oAplikaciaData.ROT.AppRok.KoniecObdobia(uPanelGrid.oAplikaciaData.ROT.Obdobie)
        End If


    End Sub
    ''' <summary>
    ''' Appends the selected range to the main heading as " od &lt;from&gt; do &lt;to&gt;" in short
    ''' date format. For index 156 it also sets the description to the issued-invoices label.
    ''' </summary>
    Public Overrides Sub UpravDataSource()

        '' dany typ tlace,  a tym aj report moze pouzivat asi podla toho, aby sme sa v nem nestratili
        ' Aktuálny parameter
        Dim lParametreReport As Ec.tParametreReport = oMemoryParametreRpt.otPrametreRPT

        ' Nastavenie popisu reportu
        lParametreReport.NadpisHlavny = String.Concat(oMemoryParametreRpt.otPrametreRPT.NadpisHlavny, " od ", CType(EditDatumOd.EditValue, Date).Date.ToShortDateString, " do ", CType(EditDatumDo.EditValue, Date).Date.ToShortDateString)

        Select Case oTlacakTree.ParentIndex
            Case 156
                ' Nastavene popisu
                oMemoryParametreRpt.otPrametreRPT.Popis = "Vystavených"
        End Select


    End Sub

    ''' <summary>
    ''' The base group setup runs first, then the filter lists, the sort lookup and the date
    ''' defaults, so Validator finds filled defaults.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        NastavZoznamOrganizacii()
        NastavZoznamDopravy()
        NastavZoznamZotriedenia()
        NastavDatumy()

    End Sub

    ''' <summary>
    ''' Single-column table of sort-mode descriptions bound to EditSposobZoradenia.
    ''' </summary>
    Private _tableSposobOcenenia As DataTable


    ''' <summary>
    ''' The Description text, not the numeric value, is what the editors store and the Case
    ''' statements compare.
    ''' </summary>
    Public Enum eSposobZotriedeniaKnihyFaktur
        <ComponentModel.Description("Podľa dátumu plnenia")>
        podlaDatumuPlnenia = 0
    End Enum

End Class
End Namespace
