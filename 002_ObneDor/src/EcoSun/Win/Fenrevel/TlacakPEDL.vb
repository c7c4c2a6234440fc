' Prints delivery-list and related reports for documents. The report is chosen by the ParentIndex
' of the selected print-tree node. Tlac builds a report parameter object, lets the base class and
' PripravMainKolekciu prepare data, then passes a report name to PripravReport. ChcemPridatVlastne
' maps the same indexes to the same names for custom layouts. When the form is not in its own
' panel, PoShowGroup binds a lookup of tDokladVE documents with FA set, and PripravMainKolekciu
' turns the chosen one into the main collection. UpravDataSource reloads the report's documents
' and, for two indexes, attaches print data formatted with rounding read from global settings.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakPEDL
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Selects which global rounding setting DajZaokruhlenieCien reads: the one for purchase prices
    ''' or the one for sale prices.
    ''' </summary>
    Public Enum eTypCeny

        nakupna = 0

        predajna = 1

    End Enum

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Passes the print parameters, print-tree item and application to the base constructor, then
    ''' builds the designer controls.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Returns False only when index 3411 is refused or the parameters for index 668 cannot be
    ''' loaded. When MyBase.Tlac or PripravMainKolekciu returns False, the method stops and returns
    ''' True without preparing a report. An index with no matching Case prepares nothing and also
    ''' returns True.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        ' This guard runs before any report object is built. For index 3411, a false AZ flag shows
        ' a prohibition message and nothing else happens.
        If oTlacakTree.ParentIndex = 3411 AndAlso Not DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData.SpolocneAppData.AZ Then
            Info.Zakaz("Táto tlačová zostava je dostupná iba pre A-Z.")
            Return False
        End If

        Dim lReportHelper As ReportHelperEcoSun
        lReportHelper = New ReportHelperEcoSun(Me, eIDTlacitka.subNahladovy)
        ' tempDirectory is set from the application's default Temp path here, before the base Tlac
        ' call runs.
        tempDirectory = DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Temp, EnumDefDir.Todensand)

        Dim lparReportObj As New ReportParObjEcoSun
        With lparReportObj
            .idTlace = oTlacakTree.ParentIndex
            ' This default filter has one parameter bound to True. Every Case below except 334 and
            ' 335 clears it, so only those two reports keep it.
            .Pomcriteria = CriteriaOperator.Parse("[DL] = ? ", True)
            .typReportu = GetType(rptPEDL)
            ' The custom layout name comes from the tree node. ChcemPridatVlastne registers custom
            ' layouts under the same report names used in the Select below.
            .RozlozenieReportu = oTlacakTree.NazovRepxVlastne

            .ParamTagRep = Nothing
            ' Document type tDokladPEDL applies to every case except 3422, which switches it to
            ' Iny before preparing its report.
            .TypDokladu = eUdalostZaznamuTyp.tDokladPEDL
        End With

        If Not MyBase.Tlac(odkial, cotlacim) Then Return True

        If Not Me.PripravMainKolekciu(odkial) Then Return True

        Select Case oTlacakTree.ParentIndex
            Case 341
                lparReportObj.Pomcriteria = Nothing
                PripravReport("RPT_FENREVEL_PEDL", oTlacakTree.NodeNazov, Nothing, Nothing, lparReportObj, lReportHelper, True)
            Case 3411
                lparReportObj.Pomcriteria = Nothing
                PripravReport("RPT_FENREVEL_PEDL_AZ", oTlacakTree.NodeNazov, Nothing, Nothing, lparReportObj, lReportHelper, True)
            Case 668
                lparReportObj.Pomcriteria = Nothing
                Dim lUow1 As New UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData)

                ' Looks up the current user's PEDL print parameters in a fresh unit of work. If
                ' none exist, it falls back to the shared Fenrevel print settings. If that
                ' fallback throws, a warning is shown and Tlac returns False before any report is
                ' prepared. UpravDataSource repeats the same lookup.
                Dim lParametreTlaceDokladuPEDL = lUow1.FindObject(Of tParTlacDokladPEDL)(CriteriaOperator.Parse("Uzivatel = ?", lUow1.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(lUow1)))
                If lParametreTlaceDokladuPEDL Is Nothing Then
                    Try
                        lParametreTlaceDokladuPEDL = DirectCast(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladPEDL
                    Catch ex As Exception
                        Info.Vystraha("Nemožno načítať parametre tlače skúste ich nastaviť ešte raz.")
                        Return False
                    End Try
                End If

                PripravReport("RPT_FENREVEL_PEDL_Novy", oTlacakTree.NodeNazov, Nothing, Nothing, lparReportObj, lReportHelper, True)
            Case 342
                lparReportObj.Pomcriteria = Nothing
                PripravReport("RPT_FENREVEL_ZASKLIST", oTlacakTree.NodeNazov, Nothing, Nothing, lparReportObj, lReportHelper, True)
            Case 3421
                lparReportObj.Pomcriteria = Nothing
                PripravReport("RPT_FENREVEL_ZASKLIST_DORRATIX", oTlacakTree.NodeNazov, Nothing, Nothing, lparReportObj, lReportHelper, True)
            Case 3422
                lparReportObj.Pomcriteria = Nothing
                lparReportObj.TypDokladu = eUdalostZaznamuTyp.Iny
                PripravReport("RPT_FENREVEL_ZASKLIST_AZ", oTlacakTree.NodeNazov, Nothing, Nothing, lparReportObj, lReportHelper, True)
            Case 334
                PripravReport("RPT_FENREVEL_PE_xml", oTlacakTree.NodeNazov, Nothing, Nothing, lparReportObj, lReportHelper, True)
            Case 335
                PripravReport("RPT_FENREVEL_PE_int", oTlacakTree.NodeNazov, Nothing, Nothing, lparReportObj, lReportHelper, True)
        End Select

        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Acts only for nodes in the sdVlastneZostavy state. This index-to-name mapping must match
        ' the one in Tlac so that a custom layout attaches to the report Tlac prepares.
        If oTlacakTree.TypStav = eTypStav.sdVlastneZostavy Then
            Select Case oTlacakTree.ParentIndex
                Case 341
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PEDL")
                Case 3411
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PEDL_AZ")
                Case 668
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PEDL_Novy")
                Case 342
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZASKLIST")
                Case 3421
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZASKLIST_DORRATIX")
                Case 3422
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_ZASKLIST_AZ")
                Case 334
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PE_xml")
                Case 335
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_PE_int")
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Every item in rpt.DataSource is reloaded first. Only indexes 341 and 668 then receive
    ''' computed print data; all other nodes keep the documents as loaded.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        For Each lPE As tDokladPE In rpt.DataSource
            lPE.DeepReload(False)
        Next

        Select Case oTlacakTree.ParentIndex
            Case 341, 668
                Dim lUow As New UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData)
                ' Both rounding formats are computed once and shared by every document and item in
                ' the loop below.
                Dim lZaokruhlenieNakupnychCien = DajZaokruhlenieCien(eTypCeny.nakupna, lUow)
                Dim lZaokruhleniePredajnychCien = DajZaokruhlenieCien(eTypCeny.predajna, lUow)

                'Načítať PEDL parametre
                Dim lParametreTlaceDokladuPEDL As tParTlacDokladPEDL
                lParametreTlaceDokladuPEDL = lUow.FindObject(Of tParTlacDokladPEDL)(CriteriaOperator.Parse("Uzivatel = ?", lUow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(lUow)))
                ' If neither the user's record nor the shared settings can be read, the warning is
                ' shown and the sub exits, so no document receives print data.
                If lParametreTlaceDokladuPEDL Is Nothing Then
                    Try
                        lParametreTlaceDokladuPEDL = DirectCast(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladPEDL
                    Catch ex As Exception
                        Info.Vystraha("Nemožno načítať parametre tlače skúste ich nastaviť ešte raz.")
                        Exit Sub
                    End Try
                End If

                ' Walks the inner report's DataSource, reached through ReportPrehladBaseEcoSun.
                ' Each item is given tPolDataPreTlacPrijemky, built in its document's own Uow. The
                ' inputs are the price level, the with/without VAT choice, the non-stock-items
                ' flag and both rounding formats.
                For Each lDokladFS As tDokladPE In DirectCast(DirectCast(rpt, ReportPrehladBaseEcoSun).rpt, DevExpress.XtraReports.UI.XtraReportBase).DataSource
                    For Each lPolozkaFS As tPolFS In lDokladFS.Polozky
                        lPolozkaFS.DataPreTlacPrijemky = New tPolDataPreTlacPrijemky(lDokladFS.Uow,
                                                                                     lPolozkaFS,
                                                                                     lParametreTlaceDokladuPEDL.TlacCenovaHladina,
                                                                                     lParametreTlaceDokladuPEDL.TlacBezDphSDph,
                                                                                     lParametreTlaceDokladuPEDL.ZapocitatAjNeskladovePolozky,
                                                                                     lZaokruhlenieNakupnychCien,
                                                                                     lZaokruhleniePredajnychCien)
                    Next

                    ' The summary receives a fixed "n2" format alongside both roundings. The recap
                    ' below receives only the purchase-price rounding.
                    lDokladFS.DataPreTlacPrijemkySumar = New tDataPreTlacSumarPrijemky(lDokladFS.Uow,
                                                                                       lDokladFS,
                                                                                       lParametreTlaceDokladuPEDL.ZapocitatAjNeskladovePolozky,
                                                                                       "n2",
                                                                                       lZaokruhlenieNakupnychCien,
                                                                                       lZaokruhleniePredajnychCien)

                    lDokladFS.DataPreTlacPrijemkyRekap = New tDataPreTlacRekapPrijemky(lDokladFS.Uow,
                                                                                       lDokladFS,
                                                                                       lZaokruhlenieNakupnychCien)
                Next
            Case Else
                'Nič sa neupravuje
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the base result unless the form is outside its own panel and the lookup has a value.
    ''' In that case, MainCollection is replaced by a tDokladVE collection holding only the selected
    ''' document. When the base returns False, or the form is in its own panel, the result is True.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean

        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)

        If PripravMainKolekciu Then
            If Not Me.JeToMojPanel() Then
                If Not (Me.BGridLookUpEditRegistracnyList).EditValue Is Nothing Then

                    Dim lXp As XPObjectObneDor = DirectCast(Me.BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)

                    If lXp Is Nothing Then
                        PripravMainKolekciu = False
                    Else
                        ' The criterion selects exactly the chosen document by Oid. The collection
                        ' is opened in the Uow session that PoShowGroup creates under the same
                        ' panel condition.
                        Dim lcriteria As CriteriaOperator = CriteriaOperator.Parse("Oid = ?   ", lXp.Oid)
                        Me.TypCollection = GetType(tDokladVE)
                        Me.MainCollection = New XPCollectionSunDisplay(DirectCast(Uow, Session), Me.TypCollection, CType(lcriteria, CriteriaOperator))
                    End If

                End If
            Else
                PripravMainKolekciu = True
            End If
        Else
            'zrejme nekliklo do zoznamu alebo g dat
            PripravMainKolekciu = True
        End If


    End Function

    ''' <summary>
    ''' After the base call, and only when the form is not in its own panel, replaces Uow with a new
    ''' unit of work. It then binds the registration lookup to a server-mode collection of tDokladVE
    ''' filtered on FA = True, listing Cislo and Organizacia.Nazov.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        If Not Me.JeToMojPanel() Then
            Me.Uow = New UnitOfWorkEcoSun(DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData)
            Dim lcriteria As CriteriaOperator
            lcriteria = CriteriaOperator.Parse("FA = ?", True)
            Dim ls As New XPServerCollectionSourceSun(Uow, GetType(tDokladVE), lcriteria, False)
            SpolFun.BindXpoGridLookup(Me.BGridLookUpEditRegistracnyList, "Cislo", ls, "", New String() {"Cislo", "Organizacia.Nazov"}, Nothing, 0, "")
        End If
    End Sub

    ''' <summary>
    ''' Returns True only for an XPCollectionSunDisplay holding at least one object. Any other type,
    ''' including Nothing, gives False.
    ''' </summary>
    Protected Overrides Function CheckDataSource(lDataSource As Object) As Boolean
        If TypeOf lDataSource Is XPCollectionSunDisplay Then

            If DirectCast(lDataSource, XPCollectionSunDisplay).Count > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Tells the user that the invoice has no delivery list.
    ''' </summary>
    Public Overrides Sub OznamPrazdneData()
        Info.Oznam("Faktúra nemá dodací list")
    End Sub

    ''' <summary>
    ''' Builds a .NET numeric format string such as "n2" from the global rounding setting for the
    ''' requested price type. The unit of work is used only to reach the application settings.
    ''' </summary>
    Private Function DajZaokruhlenieCien(pTypCeny As eTypCeny, pUow As UnitOfWorkEcoSun) As String
        Dim lNastavenia = DirectCast(pUow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
        Dim lZaokruhlenie As eZaokruhlenie = eZaokruhlenie.bez
        Dim lPocetDesatinnychMiest As Integer = 0
        Select Case pTypCeny
            Case eTypCeny.nakupna
                lZaokruhlenie = lNastavenia.ZaokruhlenieNakupnychCien
            Case eTypCeny.predajna
                lZaokruhlenie = lNastavenia.ZaokruhleniePredajnychCien
        End Select
        ' Clamps the setting to a digit count. For example, 3 gives "n3", 9 gives "n2", and -1
        ' gives "n0". A price type outside the two cases keeps eZaokruhlenie.bez as its value.
        If lZaokruhlenie < 0 Then
            lPocetDesatinnychMiest = 0
        ElseIf lZaokruhlenie > 6 Then
            lPocetDesatinnychMiest = 2
        Else
            lPocetDesatinnychMiest = lZaokruhlenie
        End If
        Return "n" & lPocetDesatinnychMiest.ToString
    End Function
End Class

End Namespace
