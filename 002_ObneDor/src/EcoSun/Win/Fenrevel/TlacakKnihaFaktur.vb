' Builds the invoice book print: it collects filter choices from the form, checks them, and
' gathers the matching issued or received invoices into the main print collection. The tree node's
' ParentIndex chooses the branch: 151 selects issued documents (tDokladVE) and 143 selects
' received ones (tDokladPE). PoShowGroup fills the controls first. Tlac then runs the base print
' step, PripravMainKolekciu and DajNazovReportu, and PripravReport gets the report name picked by
' the sort option. Every query and result collection uses the single lUow session, so the objects
' held in the checked lists are compared against invoice properties loaded through that same
' session. Option Compare Text makes string comparisons case-insensitive, including the Select
' Case in DajNazovReportu.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.API.Word
Imports DevExpress.Charts.Native
Imports ObneDor.Fw.Base.LookupGroupDef
Imports DevExpress.XtraCharts
Namespace EcoSun.Win.Fenrevel
Public Class TlacakKnihaFaktur
   Inherits ObneDor.EcoSun.Win.TlacakEcoSun
    ''' <summary>
    ''' Panel taken from the print parameters. It supplies the application year (ROT.AppRok) and the
    ''' current period (ROT.Obdobie) for setting and checking dates.
    ''' </summary>
    Private uPanelGrid As ObneDor.Fw.Win.uPanelGrid
    ''' <summary>
    ''' Session created once in the parameter constructor. All lookup lists and invoice queries read
    ''' through it.
    ''' </summary>
    Protected lUow As UnitOfWorkEcoSun

   ''' <summary>
   ''' Backing table for the sort lookup, with one string column holding the enum descriptions. It
   ''' is created on the first call to NastavZoznamZotriedenia.
   ''' </summary>
   Private _tableSposobOcenenia As System.Data.DataTable

    ''' <summary>
    ''' The Description texts, not the enum values, are what EditSposobZoradenia stores and what
    ''' DajNazovReportu compares against.
    ''' </summary>
    Enum eSposobZotriedeniaKnihyFaktur
        <ComponentModel.Description("Podľa názvu organizácie")> podlaOrganizacie
        <ComponentModel.Description("Podľa čísla faktúry")> podlaCislaFaktury
    End Enum


    ''' <summary>
    ''' Designer constructor. It leaves uPanelGrid and lUow as Nothing, so the date, list and query
    ''' methods need the parameter constructor.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                                            ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        InitializeComponent()

        ' The panel must come from the parameters before PoShowGroup runs, because NastavDatumy
        ' and VratPorusenePravidla read the year from it.
        uPanelGrid = lParamParEcoSun.Panel
        lUow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)

    End Sub
    ''' <summary>
    ''' Vykona tlac v zavislosti od nastaveni
    ''' </summary>
    ''' <param name="odkial">Stav tlace</param>
    ''' <param name="cotlacim">Co tlacim ,ci zostavu alebo reports designer</param>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        ' Print parameters carry the tree node's ParentIndex (151 or 143) as the print id.
        Dim oParTlace As New ReportParObjEcoSun
        oParTlace.idTlace = oTlacakTree.ParentIndex
        ' The collection and report steps run only when the base print step succeeds.
        ' PripravMainKolekciu in this class always returns True, so in practice only the report
        ' name can stop PripravReport.
        If MyBase.Tlac(odkial, cotlacim) = True Then
            If PripravMainKolekciu(odkial) Then
                Dim lNazovReportu As String = DajNazovReportu()
                ' The name is empty when the sort value matches neither description, and then no
                ' report is prepared.
                If Not String.IsNullOrEmpty(lNazovReportu) Then
                    PripravReport(lNazovReportu, oTlacakTree.NodeNazov, , , oParTlace)
                End If
            End If
        End If
        ' Returns True whatever the steps above did.
        Return True
    End Function

    ''' <summary>
    ''' Ak ponuka vlastne sablony a nastane pridanie vlastnych reportov
    ''' </summary>

    Public Overrides Sub ChcemPridatVlastne()
        ' Custom templates are added only for nodes whose TypStav is ma, and only under the report
        ' name chosen by the current sort option.
        If oTlacakTree.TypStav = eTypStav.ma Then
            Dim lNazovProgramovehoReportu = DajNazovReportu()
            If Not String.IsNullOrEmpty(lNazovProgramovehoReportu) Then
                PridajVlastne(oTlacakTree, lNazovProgramovehoReportu)
            End If

        End If
    End Sub


    ''' <summary>
    ''' metoda zistuje nazov reportu na zaklade aktualnje zvoleneho sposobu zoradenia
    ''' </summary>
    Protected Overridable Function DajNazovReportu() As String
        ' EditValue holds a description string. Comparing it with the descriptions picks the
        ' report, and Nothing or an unknown text falls through to return Nothing.
        Dim lSposobZoradeniaNazovReportu As String = CType(EditSposobZoradenia.EditValue, String)
        Select Case lSposobZoradeniaNazovReportu
            Case GetEnumDescription(TlacakKnihaFaktur.eSposobZotriedeniaKnihyFaktur.podlaOrganizacie)
                Return "RPT_FENREVEL_KnihaFaktur_PodlaOrganizacie"
            Case GetEnumDescription(TlacakKnihaFaktur.eSposobZotriedeniaKnihyFaktur.podlaCislaFaktury)
                Return "RPT_FENREVEL_KnihaFaktur_PodlaCislaFaktry"
        End Select

        Return Nothing
    End Function


    ''' <summary>
    ''' Projection target for the grouping queries, so each distinct organization comes out as one
    ''' wrapped object.
    ''' </summary>
    Private Class tOrganizaciaPreCheckBox
        Public Property Organizacia As tOrganizacia
    End Class

    Private Function DajZoznamOrganizacii() As List(Of tOrganizaciaPreCheckBox)
        ' Only 151 and 143 are handled. Any other ParentIndex reaches End Select and the function
        ' returns Nothing.
        Select Case oTlacakTree.ParentIndex
            Case 151    'vystavene faktury
                ' Grouping by d.Organizacia yields one entry per distinct organization that has at
                ' least one document. A group can have a null organization, and
                ' NastavZoznamOrganizacii drops it.
                Dim lOrganizacie = (From d As tDokladVE In New XPQuery(Of tDokladVE)(lUow) Order By d.Organizacia.Nazov
                  Group By Organizacia = d.Organizacia Into g = Group
                  Select New tOrganizaciaPreCheckBox With {.Organizacia = Organizacia}).ToList()
                Return lOrganizacie
            Case 143    'doslé faktury
                Dim lOrganizacie = (From d As tDokladPE In New XPQuery(Of tDokladPE)(lUow) Order By d.Organizacia.Nazov
                    Group By Organizacia = d.Organizacia Into g = Group
                    Select New tOrganizaciaPreCheckBox With {.Organizacia = Organizacia}).ToList()
                Return lOrganizacie

        End Select
    End Function
    ''' <summary>
    ''' Vrati zoznam prevadzok podla vybranych organizacii v controlu organizacie
    ''' </summary>
    Private Function DajZoznamPrevadzok() As List(Of tPrevadzka)
        ' Checked values are tOrganizacia objects because NastavZoznamOrganizacii stores the
        ' organization itself as each item's value. With nothing checked, the query is skipped and
        ' an empty list is returned.
        Dim lOrg = CheckedComboEditOrganizacie.Properties.GetItems().GetCheckedValues.Cast(Of tOrganizacia).ToList()
        If lOrg.Count = 0 Then Return New List(Of tPrevadzka)
        Dim lPrevadzky = (From p As tPrevadzka In New XPQuery(Of tPrevadzka)(lUow) Where lOrg.Contains(p.Organizacia) Order By p.Nazov Select p).ToList()
        Return lPrevadzky

    End Function
    ''' <summary>
    ''' vrati zoznam Typov dokladov podla aktualne zvoleneho tlacaka
    ''' </summary>
    Protected Overridable Function DajZoznamTypovDokladov() As List(Of tDokladTyp)
        ' Types are taken from existing documents, grouped so each type appears once and sorted by
        ' name. Issued types with TypPohybu codes 201–204 and received types with codes 101 and
        ' 102 are left out.
        Select Case oTlacakTree.ParentIndex
            Case 151 'vystavene
                Dim lTypy = (From d As tDokladVE In New XPQuery(Of tDokladVE)(lUow) Where _
                d.Typ.TypPohybu.Kod <> 201 AndAlso d.Typ.TypPohybu.Kod <> 202 AndAlso d.Typ.TypPohybu.Kod <> 203 AndAlso d.Typ.TypPohybu.Kod <> 204
                 Order By d.Typ.Nazov Group By Typ = d.Typ Into g = Group
                 Select Typ).ToList()
                Return lTypy
            Case 143 'Dosle
                Dim lTypy = (From d As tDokladPE In New XPQuery(Of tDokladPE)(lUow) Where d.Typ.TypPohybu.Kod <> 101 AndAlso d.Typ.TypPohybu.Kod <> 102
                 Order By d.Typ.Nazov Group By Typ = d.Typ Into g = Group
                 Select Typ).ToList()
                Return lTypy

        End Select
    End Function

    ''' <summary>
    ''' Metoda vrati faktury podla zadaneho rozsahu cisiel faktur
    ''' </summary>
    Protected Function DajFaktury(Of T As tDokladPEVE)() As List(Of T)
        ' A zero from either edit means no bound on that side. For example, Od 100 and Do 0 take
        ' the second branch and keep invoices with CisloFa >= 100. Every branch also requires FA =
        ' True.
        Dim lOd As Long = CLng(BTextEditCisloFAOd.EditValue)
        Dim lDo As Long = CLng(BTextEditCisloFADo.EditValue)
        Dim lFaktury = From faktura As T In New XPQuery(Of T)(lUow) Select faktura
        If lOd <> 0 And lDo <> 0 Then
            lFaktury = From f As T In lFaktury Where f.FA = True And f.CisloFa >= lOd And f.CisloFa <= lDo
        ElseIf lOd <> 0 Then
            lFaktury = From f As T In lFaktury Where f.FA = True And f.CisloFa >= lOd
        ElseIf lDo <> 0 Then
            lFaktury = From f As T In lFaktury Where f.FA = True And f.CisloFa <= lDo
        Else
            lFaktury = From f As T In lFaktury Where f.FA = True
        End If
        ' ToList runs the query here, so every later filter in the callers works in memory on this
        ' list.
        Return lFaktury.ToList()
    End Function

    ''' <summary>
    ''' Vrati zoznam dokladov vystavene, podla zvolenej prevadzky a organizacie
    ''' </summary>

    Private Function DajZoznamFakturVystavenych() As XPCollectionSunDisplay
        Dim lFaktury As List(Of tDokladVE) = DajFaktury(Of tDokladVE)()

        Dim lColFaktury As New XPCollectionSunDisplay(lUow, GetType(tDokladVE), False)

        ' The branch combo uses Oid as its ValueMember, so its checked values are Guids.
        Dim lVybranePrevadzky As List(Of Object) = CheckedComboEditPrevadzky.Properties.Items.GetCheckedValues()
        Dim lPrevadzky = lVybranePrevadzky.Cast(Of Guid).ToList()
        Dim lVybraneOrganizacie As List(Of Object) = CheckedComboEditOrganizacie.Properties.Items().GetCheckedValues
        Dim lOrganizacie = lVybraneOrganizacie.Cast(Of tOrganizacia).Select(Function(o) o.Oid).ToList

        ' Type items carry tDokladTyp objects as values, so Contains compares against lFaktura.Typ
        ' directly.
        Dim lTypy As List(Of Object) = BCheckedComboBoxEditTypDokladu.Properties.Items.GetCheckedValues

        ' Kontrola a manuálne filtrovanie 
        Dim lDatumOd = CDate(EditDatumOd.EditValue).Date
        ' Both bounds are cut to the date part so the range check below includes whole days at
        ' each end.
        Dim lDatumDo = CDate(EditDatumDo.EditValue).Date

        For Each lFaktura In lFaktury
            Dim lPrevadzka = lFaktura.AdresaDorucenia?.Prevadzka

            ' Kontrola organizácie
            If lPrevadzky.Count > 0 Then
                ' Checked branches take precedence. When any branch is checked, the organization
                ' selection is ignored and the invoice's delivery-address branch must be one of
                ' them. An invoice with no delivery address or no branch is dropped.
                If lPrevadzka Is Nothing OrElse Not lPrevadzky.Contains(lPrevadzka.Oid) Then Continue For
            ElseIf lOrganizacie.Count > 0 Then
                ' With no branch checked, the organization filter applies. An invoice with no
                ' organization is dropped only when some organization is checked.
                If lFaktura.Organizacia Is Nothing OrElse Not lOrganizacie.Contains(lFaktura.Organizacia.Oid) Then Continue For
            End If


            'Kontrola Typu dokladu
            If lTypy.Count > 0 AndAlso Not lTypy.Contains(lFaktura.Typ) Then Continue For

            ' Kontrola dátumu
            Dim lDatumPredpisu = lFaktura.Saldo?.PrvyPredpis?.Datum.Date
            ' The date tested is that of the first prescription on the invoice's saldo, and the
            ' range is inclusive. A missing saldo or prescription gives Nothing, and the invoice
            ' is skipped.
            If lDatumPredpisu Is Nothing OrElse lDatumPredpisu < lDatumOd OrElse lDatumPredpisu > lDatumDo Then Continue For
            ' Kontrola dobropisu

            If BCheckEditDobropisy.Checked Then
                ' A checked box keeps only credit notes. An unchecked box keeps every invoice,
                ' credit note or not.
                If Not lFaktura.Dobropis Then Continue For
            End If
            lColFaktury.Add(lFaktura)

        Next
        Return lColFaktury
    End Function

    ''' <summary>
    ''' vrati zoznam došlých faktúr
    ''' </summary>
    Private Function DajzoznamFakturDoslych() As XPCollectionSunDisplay
        Dim lFaktury As List(Of tDokladPE) = DajFaktury(Of tDokladPE)()

        Dim lColFaktury As New XPCollectionSunDisplay(lUow, GetType(tDokladPE), False)
        Dim lVybranePrevadzky As List(Of Object) = CheckedComboEditPrevadzky.Properties.Items.GetCheckedValues()
        Dim lPrevadzky = lVybranePrevadzky.Cast(Of Guid).ToList()
        Dim lVybraneOrganizacie As List(Of Object) = CheckedComboEditOrganizacie.Properties.Items().GetCheckedValues
        Dim lOrganizacie = lVybraneOrganizacie.Cast(Of tOrganizacia).Select(Function(o) o.Oid).ToList
        Dim lTypy As List(Of Object) = BCheckedComboBoxEditTypDokladu.Properties.Items.GetCheckedValues().Cast(Of Object).ToList()

        ' Kontrola a manuálne filtrovanie 
        Dim lDatumOd = CDate(EditDatumOd.EditValue).Date
        Dim lDatumDo = CDate(EditDatumDo.EditValue).Date

        For Each lFaktura In lFaktury
            Dim lPrevadzka = lFaktura.AdresaDorucenia?.Prevadzka

            ' Kontrola organizácie
            If lPrevadzky.Count > 0 Then
                ' Same branch-before-organization rule as for issued invoices.
                If lPrevadzka Is Nothing OrElse Not lPrevadzky.Contains(lPrevadzka.Oid) Then Continue For
            ElseIf lOrganizacie.Count > 0 Then
                If lFaktura.Organizacia Is Nothing OrElse Not lOrganizacie.Contains(lFaktura.Organizacia.Oid) Then Continue For
            End If

            'Kontrola Typu dokladu
            If lTypy.Count > 0 AndAlso Not lTypy.Contains(lFaktura.Typ) Then Continue For

            ' Received documents whose TypPohybu code is 102 are skipped even when no types are
            ' checked. The type list already hides 102, but that alone would not exclude them when
            ' the type filter is empty.
            If lFaktura.Typ.TypPohybu.Kod = 102 Then Continue For

            ' Kontrola dátumu
            Dim lDatumPredpisu = lFaktura.Saldo?.PrvyPredpis?.Datum.Date
            If lDatumPredpisu Is Nothing OrElse lDatumPredpisu < lDatumOd OrElse lDatumPredpisu > lDatumDo Then Continue For
            ' Kontrola dobropisu

            If BCheckEditDobropisy.Checked Then
                If Not lFaktura.Dobropis Then Continue For
            End If
            ' Days from the due date to the end date of the range. For example, a due date on day
            ' 10 and lDatumDo on day 31 of the same month give 21, and a due date after lDatumDo
            ' gives a negative number.
            lFaktura.DniPoSplatnosti = CInt(DateDiff(DateInterval.Day, lFaktura.DatumSplatnosti.Date, lDatumDo))
            lColFaktury.Add(lFaktura)

        Next
        Return lColFaktury
    End Function

    ''' <summary>
    ''' metóda vykona požadovanú validáciu
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        ' All broken rules are collected first and shown together in one warning. False is
        ' returned only if there was at least one.
        Dim lChybovyList As List(Of String) = VratPorusenePravidla()
        If lChybovyList.Count > 0 Then
            Info.Vystraha(lChybovyList.ToArray)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Metoda vrati zoznam porusenych pravidiel
    ''' </summary>

    Private Function VratPorusenePravidla() As List(Of String)
        Dim Result As New List(Of String)
        ' Checking starts with the sort option, because without it DajNazovReportu returns
        ' Nothing.
        If EditSposobZoradenia.EditValue Is Nothing Then Result.Add("Vyberte spôsob zoradenia")
        ' In a calendar year, each date's year must equal AppRok.Rok. Otherwise each date must
        ' fall inside the accounting year, tested with ObsahujeDatum.
        If uPanelGrid.oAplikaciaData.ROT.AppRok.JeKalendarny Then
            If EditDatumOd.EditValue Is Nothing Then
                Result.Add("Vyberte dátum od")
            Else
                If Not CDate(EditDatumOd.EditValue).Year = CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok) Then
                    Result.Add(String.Format("Rok dátumu od musí byť {0}", uPanelGrid.oAplikaciaData.ROT.AppRok.Rok))
                End If
            End If
            If EditDatumDo.EditValue Is Nothing Then
                Result.Add("Vyberte dátum do")
            Else
                If Not CDate(EditDatumDo.EditValue).Year = CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok) Then
                    Result.Add(String.Format("Rok dátumu do musí byť {0}", uPanelGrid.oAplikaciaData.ROT.AppRok.Rok))
                End If
            End If
            If CDate(EditDatumOd.EditValue).Date > CDate(EditDatumDo.EditValue).Date Then
                Result.Add("Dátum od nesmie byť vyšší ako dátum do")
            End If
        Else
            If EditDatumOd.EditValue Is Nothing Then
                Result.Add("Vyberte dátum od")
            Else
                If Not uPanelGrid.oAplikaciaData.ROT.AppRok.ObsahujeDatum(CDate(EditDatumOd.EditValue)) Then Result.Add(String.Format("Dátum od musí byť v účtovnom roku {0}", uPanelGrid.oAplikaciaData.ROT.AppRok.Rok))
            End If
            If EditDatumDo.EditValue Is Nothing Then
                Result.Add("Vyberte dátum do")
            Else
                If Not uPanelGrid.oAplikaciaData.ROT.AppRok.ObsahujeDatum(CDate(EditDatumDo.EditValue)) Then Result.Add(String.Format("Dátum do musí byť v účtovnom roku {0}", uPanelGrid.oAplikaciaData.ROT.AppRok.Rok))
            End If
            ' The order of the two dates is compared only when both are filled.
            If EditDatumOd.EditValue IsNot Nothing AndAlso EditDatumDo.EditValue IsNot Nothing AndAlso
                CDate(EditDatumOd.EditValue).Date > CDate(EditDatumDo.EditValue).Date Then Result.Add("Dátum od nesmie byť vyšší ako dátum do")
        End If
        Return Result
    End Function


    ''' <summary>
    ''' Sets both the collection type and the collection for the chosen branch. Returns True even
    ''' when the collection is empty, because the count test is in CheckDataSource.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        Select Case oTlacakTree.ParentIndex
            Case 151  'vystavene
                TypCollection = GetType(tDokladVE)
                MainCollection = DajZoznamFakturVystavenych()
            Case 143 ' dosle
                TypCollection = GetType(tDokladPE)
                MainCollection = DajzoznamFakturDoslych()
        End Select
        Return True
    End Function

    ''' <summary>
    '''metoda naplna lookUpEdit zoznamom sposobov zoradenia
    ''' </summary>
    Protected Overridable Sub NastavZoznamZotriedenia()
        If _tableSposobOcenenia Is Nothing Then
            _tableSposobOcenenia = New System.Data.DataTable
            _tableSposobOcenenia.Columns.Add(New DataColumn("SposobZotriedenia", GetType(String)))
        End If

        ' With nothing chosen yet, the sort defaults to by organization, so DajNazovReportu can
        ' return a name without any user choice.
        If EditSposobZoradenia.EditValue Is Nothing Then
            EditSposobZoradenia.EditValue = GetEnumDescription(eSposobZotriedeniaKnihyFaktur.podlaOrganizacie)
        End If
        For Each lSposobZotriedenia As eSposobZotriedeniaKnihyFaktur In [Enum].GetValues(GetType(eSposobZotriedeniaKnihyFaktur)).Cast(Of eSposobZotriedeniaKnihyFaktur).ToList
            _tableSposobOcenenia.Rows.Add(GetEnumDescription(lSposobZotriedenia))
        Next
        ' Display and value members both point to the description column, so EditValue is the
        ' description string itself.
        EditSposobZoradenia.VypniTriBodkyTlacitka = True
        EditSposobZoradenia.Properties.DataSource = _tableSposobOcenenia
        EditSposobZoradenia.Properties.ValueMember = "SposobZotriedenia"
        EditSposobZoradenia.Properties.DisplayMember = "SposobZotriedenia"

    End Sub
    Private Sub NastavDatumy()
        If uPanelGrid.oAplikaciaData.ROT.AppRok.JeKalendarny Then
            ' Calendar year: the range defaults to the whole month Obdobie of year Rok, ending on
            ' the day from DaysInMonth (for example 28 or 29 for month 2). Dates already set are
            ' kept.
            If EditDatumOd.EditValue Is Nothing Then EditDatumOd.EditValue = New DateTime(CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok), uPanelGrid.oAplikaciaData.ROT.Obdobie, 1)
            If EditDatumDo.EditValue Is Nothing Then EditDatumDo.EditValue = New DateTime(CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok), uPanelGrid.oAplikaciaData.ROT.Obdobie, DateTime.DaysInMonth(CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok), uPanelGrid.oAplikaciaData.ROT.Obdobie))
        Else
            ' Non-calendar year: the period's start and end come from AppRok for the current
            ' Obdobie.
            If EditDatumOd.EditValue Is Nothing Then EditDatumOd.EditValue = uPanelGrid.oAplikaciaData.ROT.AppRok.ZaciatokObdobia(uPanelGrid.oAplikaciaData.ROT.Obdobie)
            If EditDatumDo.EditValue Is Nothing Then EditDatumDo.EditValue = uPanelGrid.oAplikaciaData.ROT.AppRok.KoniecObdobia(uPanelGrid.oAplikaciaData.ROT.Obdobie)
        End If

    End Sub
    ''' <summary>
    ''' metóda ktorá naplní checkbox zoznamom organizácií
    ''' </summary>
    Protected Overridable Sub NastavZoznamOrganizacii()
        Dim lOrganizacie As List(Of tOrganizacia) = New List(Of tOrganizacia)
        Dim lZoradeneOrganizacie As New List(Of tOrganizacia)
        ' Organizations that are Nothing (documents without one) are left out of the list.
        For Each lOO In DajZoznamOrganizacii()
            If lOO.Organizacia IsNot Nothing Then lOrganizacie.Add(lOO.Organizacia)
        Next
        ' zoradi zoznam organizácií dľa názvu
        For Each lOrganizacia As tOrganizacia In From x In lOrganizacie Order By x.Nazov
            lZoradeneOrganizacie.Add(lOrganizacia)
        Next
        ' Items carry the tOrganizacia object as value and the Nazov as text. With no
        ' organizations, the bound of -1 gives an empty array.
        Dim lProperties(lZoradeneOrganizacie.Count - 1) As DevExpress.XtraEditors.Controls.CheckedListBoxItem
        For i = 0 To lZoradeneOrganizacie.Count() - 1
            Dim x As New DevExpress.XtraEditors.Controls.CheckedListBoxItem(lZoradeneOrganizacie(i), lZoradeneOrganizacie(i).Nazov)
            lProperties(i) = x
        Next
        CheckedComboEditOrganizacie.Properties.DataSource = lProperties
    End Sub

    Protected Overridable Sub NastavZoznamPrevadzok()
        Dim lZdrojovaKolekcia As List(Of tPrevadzka) = DajZoznamPrevadzok()

        ' ValueMember Oid makes the checked values Guids, which DajZoznamFakturVystavenych and
        ' DajzoznamFakturDoslych cast with Cast(Of Guid).
        With CheckedComboEditPrevadzky.Properties
            .DataSource = lZdrojovaKolekcia
            .ValueMember = "Oid"
            .DisplayMember = "Nazov"
        End With
        ' The branch combo stays disabled until the checked organizations have at least one
        ' branch.
        CheckedComboEditPrevadzky.Enabled = lZdrojovaKolekcia.Count > 0
    End Sub

    Private Sub CheckedComboEditOrganizacie_EditValueChanged(sender As Object, e As EventArgs) Handles CheckedComboEditOrganizacie.EditValueChanged
        ' The branch selection is cleared before reloading, so branch Guids checked under the
        ' previous organizations are not kept.
        CheckedComboEditPrevadzky.EditValue = Nothing
        NastavZoznamPrevadzok()
    End Sub
    ''' <summary>
    ''' Metoda naplni checkedComboBoxEdit zoznamom typov dokladov, ktore zodpovedaju aktualne zvolenej vetve stromu tlacou
    ''' </summary>
    Private Sub NastavZoznamTypovDokladov()
        Dim lDoklady As List(Of tDokladTyp) = DajZoznamTypovDokladov()
        Dim lProperties(lDoklady.Count - 1) As DevExpress.XtraEditors.Controls.CheckedListBoxItem
        For i = 0 To lDoklady.Count - 1
            ' Each item shows the type code and name, and carries the tDokladTyp object as its
            ' value for the type filter.
            Dim x = New DevExpress.XtraEditors.Controls.CheckedListBoxItem(lDoklady(i), lDoklady(i).Kod & " " & lDoklady(i).Nazov)
            lProperties(i) = x
        Next
        BCheckedComboBoxEditTypDokladu.Properties.DataSource = lProperties

    End Sub
    Public Overrides Sub UpravDataSource()
        '               ReportovyParametre
        '***********************************************************************
        With oMemoryParametreRpt.otPrametreRPT
            ' Appends the selected date range, in short date format, to whatever main title is
            ' currently set.
            .NadpisHlavny = oMemoryParametreRpt.otPrametreRPT.NadpisHlavny & " od " & CDate(EditDatumOd.EditValue).Date.ToShortDateString & " do " & CDate(EditDatumDo.EditValue).Date.ToShortDateString
        End With
        Select Case oTlacakTree.ParentIndex
            Case 151
                ' Popis distinguishes issued invoices (151) from received ones (143) in the report
                ' header.
                oMemoryParametreRpt.otPrametreRPT.Popis = "Vystavených"
            Case 143
                oMemoryParametreRpt.otPrametreRPT.Popis = "Došlých"

        End Select
    End Sub

    Public Overrides Sub OznamPrazdneData()
        Info.Oznam("Žiadne dáta pre tlač.")
    End Sub

    Protected Overrides Function CheckDataSource(lDataSource As Object) As Boolean
        ' Late-bound count on the data source. Nothing or zero items returns False.
        If lDataSource Is Nothing OrElse lDataSource.count = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The base setup runs first. Organizations must be filled before branches, because
    ''' NastavZoznamPrevadzok reads which organizations are checked.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        NastavZoznamZotriedenia()
        NastavDatumy()
        NastavZoznamOrganizacii()
        NastavZoznamTypovDokladov()
        NastavZoznamPrevadzok()
    End Sub

End Class
End Namespace
