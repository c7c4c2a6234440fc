' Prints a one-sided set-off document that the user picks from a grid lookup. PoShowGroup first
' binds the lookup to a server-side source over a new unit of work. Validator refuses to print
' while the lookup is empty. Tlac then lets PripravMainKolekciu narrow the main collection to the
' selected record through that same unit of work. It sends the collection to one of four report
' codes, chosen by the tree node's parent index.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class TlacakJednostrannyZapocet
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Filled by Inicializacia only when the index is eJednostrannyZapocet_D; for the other three
    ''' report kinds it stays Nothing.
    ''' </summary>
    Private ParaTlaDoklo As tParTlacJednostrannyZapocet

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        Inicializacia()

    End Sub

    Private Sub Inicializacia()
        If GetIndex() = eTypTlac.eJednostrannyZapocet_D Then
            ParaTlaDoklo = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParamTlacJednostrannyZapocet
        End If
    End Sub

    ''' <summary>
    ''' Returns True in every case, even when the base check fails, the collection cannot be
    ''' prepared or no case matches, so callers cannot learn from it whether a report was built.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        Dim RH As New ReportHelperEcoSun(Me, eIDTlacitka.Oblast)
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(oAplikaciaWin.AplikaciaData.Cesty.eTypDefault.DefaultEcosunTlac, EnumDefDir.eOut)
        Dim ParamObj As New ReportParObjEcoSun
        ParamObj.idTlace = oTlacakTree.ParentIndex
        ParamObj.Pomcriteria = Nothing
        ParamObj.typReportu = GetType(rptJednostrannyZapocet)
        ParamObj.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        ParamObj.ParamTagRep = Nothing
        If MyBase.Tlac(odkial, cotlacim) Then
            If PripravMainKolekciu(odkial) Then
                ' Any parent index outside these four prepares no report.
                Select Case oTlacakTree.ParentIndex
                    Case eTypTlac.eJednostrannyZapocet_D
                        PripravReport("RPT_FENREVEL_JSZAP", oTlacakTree.NodeNazov, , , ParamObj, RH)
                    Case eTypTlac.eJednostrannyZapocetEN
                        PripravReport("RPT_FENREVEL_JSZAP_EN", oTlacakTree.NodeNazov, , , ParamObj, RH)
                    Case eTypTlac.eJednostrann_Zapocet_D_D
                        PripravReport("RPT_FENREVEL_JSZAP_D", oTlacakTree.NodeNazov, , , ParamObj, RH)
                    Case eTypTlac.eJednostrann_Zapocet_D_EN
                        PripravReport("RPT_FENREVEL_JSZAP_D_EN", oTlacakTree.NodeNazov, , , ParamObj, RH)
                End Select
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Only template nodes (ePredlaha) get a custom copy, under the same report codes that Tlac
    ''' uses, so the two Select lists must stay matched.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.ePredlaha Then
            Select Case oTlacakTree.ParentIndex
                Case eTypTlac.eJednostrannyZapocet_D
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_JSZAP")
                Case eTypTlac.eJednostrannyZapocetEN
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_JSZAP_EN")
                Case eTypTlac.eJednostrann_Zapocet_D_D
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_JSZAP_D")
                Case eTypTlac.eJednostrann_Zapocet_D_EN
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_JSZAP_D_EN")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Gives False only when the base succeeded, this is not the form's own panel and the lookup
    ''' value casts to Nothing. An empty lookup keeps the base collection and gives True, and a
    ''' failed base call is turned into True.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)
        If PripravMainKolekciu Then
            If Not JeToMojPanel() Then
                If BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then
                    Dim lPDOklad As XPObjectObneDor = CType(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                    If lPDOklad IsNot Nothing Then
                        ' Filtering on the selected object's Oid leaves at most one record in
                        ' MainCollection, read through the Uow created in PoShowGroup.
                        Dim lCriteriaNew = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lPDOklad.Oid)
                        TypCollection = GetType(tJednostrannyZapocet)
                        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, lCriteriaNew)
                    Else
                        PripravMainKolekciu = False
                    End If
                End If
            Else
                PripravMainKolekciu = True
            End If
        Else
            PripravMainKolekciu = True
        End If
    End Function

    Public Overrides Function Validator() As Boolean
        ' On the form's own panel no selection is required.
        If Not JeToMojPanel() Then
            If Not DataSpolFun.MaHodnotu(Me.BGridLookUpEditRegistracnyList.EditValue) Then
                Info.Vystraha(
                    "Vyberte doklad, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If
        End If
        Return True
    End Function

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If Not JeToMojPanel() Then
            ' A new unit of work is created each time the group is shown. PripravMainKolekciu
            ' later reads through it, so it must exist before printing.
            Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            Dim lstCrit As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            Dim mXPServerCollectionSourcePD = New XPServerCollectionSourceSun(Uow, GetType(tJednostrannyZapocet), lstCrit, False)

            ' With Nothing as criteria every record is listed. The dropdown shows date and
            ' organisation name, and the date is used as the display text.
            SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList,
                              "Datum", mXPServerCollectionSourcePD, "",
                              New String() {"Datum", "Organizacia.Nazov"}, Nothing, 0, "")
        End If
    End Sub

End Class
End Namespace
