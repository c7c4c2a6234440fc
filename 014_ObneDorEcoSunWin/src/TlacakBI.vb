' Prints one BI overview record through the shared EcoSun report pipeline. Tlac gathers helper and
' report parameters from the parent print parameters and the selected tree item. Only if the base
' Tlac agrees does it load the record and prepare the report.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.Windows.Forms

Public Class TlacakBI
    Inherits TlacakEcoSun

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

        Dim oReportHelper As New ReportHelperEcoSun(Me, {eIDTlacitka.MasterTabulkaFormPlusAdresa})
        oReportHelper.NerobZakladne = False

        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Temp, EnumDefDir.tento_uzivatel)

        Dim oReportParObj As New ReportParObjEcoSun

        ' Tables and the user directory prefix are copied only when parent parameters exist.
        If parentTlacakParam.oParamPreTlacak IsNot Nothing Then
            oReportParObj.DataTables = parentTlacakParam.oParamPreTlacak.DataTables
            oReportHelper.PrefixUserDir = parentTlacakParam.oParamPreTlacak.PrefixUserDir
        End If
        oReportParObj.idTlace = oTlacakTree.ParentIndex
        oReportParObj.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        oReportParObj.ParamTagRep = Nothing

        If MyBase.Tlac(odkial, cotlacim) = True Then

            Dim oServer As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

            MainCollection = New XPCollectionSunDisplay(oServer, GetType(tBiPrehlad), False)
            ' The collection holds only the record whose Oid matches the object chosen for this
            ' print, so the report sees one row.
            MainCollection.Add(oServer.FindObject(Of tBiPrehlad)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", parentTlacakParam.oParamPreTlacak.ObjectKonkretnejTlace.Oid)))

            Dim lTlacitko As String = CType(parentTlacakParam.oParamPreTlacak.ObjectKonkretnejTlace, tBiPrehlad).BiPostfixFile

            ' The report name comes from the record's postfix; for example, "Sales" gives
            ' "RPT_Sales".
            Me.PripravReport("RPT_" + lTlacitko, oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, oReportHelper, False)

        End If
        ' True is returned even when the base Tlac stops printing.
        Return True

    End Function

End Class
