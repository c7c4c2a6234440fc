' Shows a print dialog for price list records that collects tCennik rows from the owning panel's
' grid and passes them to report layouts, or exports each record separately to PDF or XLSX. The
' constructor takes the unit of work from the panel, sets the print origin and prepares the export
' controls. MainCollection is refilled on load and again at every print, so DajNazovPreSubor, Tlac
' and the export button all work on the grid's current selection. The tree node's ParentIndex
' selects the layout: 501 or 502.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakCennikov
    Inherits TlacakEcoSunZGridu

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        ' Uow stays Nothing when the parameters have no panel, because of the null-conditional
        ' chain.
        Uow = oTlacakParametreEcoSun?.Panel?.Uow
        OdkialTlacim = eGroupNastavenieTlace.NoColumn
        Inicializacia()
    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' The count check guards the index access, so items 2 and 3 are disabled only when at
        ' least four options exist.
        If BRadioGroupBase.Properties.Items.Count > 3 Then
            BRadioGroupBase.Properties.Items(2).Enabled = False
            BRadioGroupBase.Properties.Items(3).Enabled = False
        End If
    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace) As Boolean
        ' The collection is refilled first so that the file name built for lReportParams reflects
        ' the current selection.
        NaplnMainKolekciu()
        Dim lReportHelper As New ReportHelperEcoSun(Me, New eIDTlacitka() {eIDTlacitka.EditExport})
        Dim lReportParams As New ReportParObjEcoSun With {.RozlozenieReportu = oTlacakTree.NazovRepxVlastne, .idTlace = oTlacakTree.ParentIndex, .CestaPreGenerovaniePDF = parentTlacakParam?.oParamPreTlacak?.CestaPreGenerovaniePDF, .NeotvaratExportTlace = If(parentTlacakParam?.NeotvaratExportTlace, False), .NazovSuboru = DajNazovPreSubor()}

        ' A report is prepared only when the base print succeeds and ParentIndex is 501 or 502.
        ' Any other index prints nothing, yet the method still returns True.
        If MyBase.Tlac(odkial, lcotlacim) Then
            Select Case oTlacakTree.ParentIndex
                Case 501
                    PripravReport("rptCennik", oTlacakTree.NodeNazov, Nothing, Nothing, lReportParams, lReportHelper, False)
                Case 502
                    PripravReport("rptCennikTS", oTlacakTree.NodeNazov, Nothing, Nothing, lReportParams, lReportHelper, False)
            End Select
        End If
        Return True
    End Function


    ''' <summary>
    ''' Builds the file name from the first record only. For a price list named Leto the result is
    ''' "Cenník_Leto". An empty, missing or differently typed collection gives an empty string.
    ''' </summary>
    Public Function DajNazovPreSubor() As String
        Dim result As String = String.Empty
        If MainCollection IsNot Nothing AndAlso TypCollection Is GetType(tCennik) AndAlso MainCollection?.Count > 0 Then
            Dim lstruCennik As tCennik = CType(MainCollection(0), tCennik)
            result = $"Cenník_{lstruCennik.Nazov}"
        End If
        Return result
    End Function
    ''' <summary>
    ''' Replaces MainCollection on every call. Only the VybraneZaznamy mode adds rows. Any other
    ''' mode, or a missing grid, leaves the new collection empty.
    ''' </summary>
    Private Sub NaplnMainKolekciu()
        Dim leCennik As New XPCollectionSunDisplay(Uow, GetType(tCennik), False)
        Dim leGridView As GridView = oTlacakParametreEcoSun?.Panel?.GridView

        If leGridView IsNot Nothing Then
            Select Case CoeAkeZaznamyGridu
                Case eAkeZaznamyGridu.VybraneZaznamy
                    If leGridView.SelectedRowsCount > 0 Then
                        leGridView.GetSelectedRows().ToList().ForEach(Sub(i) leCennik.Add(CType(leGridView.GetRow(i), tCennik)))
                    Else
                        ' With nothing selected, the focused row is used as a one-record
                        ' selection.
                        leCennik.Add(CType(leGridView.GetRow(leGridView.FocusedRowHandle), tCennik))
                    End If
            End Select

        End If
        TypCollection = GetType(tCennik)
        MainCollection = leCennik
    End Sub


    Public Overrides Sub ChcemPridatVlastne()
        ' Custom layouts are added only for nodes in the Vlastny state, and only for index 501 or
        ' 502.
        If oTlacakTree.TypStav = eTypStav.Vlastny Then
            Select Case oTlacakTree.ParentIndex
                Case 501
                    PridajVlastne(oTlacakTree, "rptCennik")
                Case 502
                    PridajVlastne(oTlacakTree, "rptCennikTS")
            End Select
        End If
    End Sub

    Public Overrides Sub OznamPrazdneData()
        Info.Vystraha("Žiadne data pre tlač")
    End Sub

    ''' <summary>
    ''' These values fill BImageComboBoxEdit1 in Inicializacia.
    ''' </summary>
    Private Enum eExportTo
        <Description("PDF")>
        pdf

        <Description("XLSx")>
        xlsx
    End Enum
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim lExportTo As eExportTo = CType(BImageComboBoxEdit1.EditValue, eExportTo)
        Dim lAplikaciaData As AplikaciaDataEcosun = Uow.AplikaciaDataEcoSun
        ' The two-argument If falls back to the user's report folder only when the edit value is
        ' Nothing. An empty string does not fall back, and it skips the export.
        Dim lCestaPreGenerovaniePDF As String = If(CStr(BButtonEdit1.EditValue), lAplikaciaData.NastaveniaFw.Uzivatel.DajCestuPreZostavy())
        Dim lPU As New uPanelCennik()
        lPU.oAplikaciaWin = oAplikaciaWin
        lPU.oAplikaciaData = lAplikaciaData
        lPU.Uow = Uow
        lPU.PomObjectType = GetType(tCennik)

        If lCestaPreGenerovaniePDF.IsNotEmpty Then

            Dim lParamPreTlacak As New paramPreTlacak With {.CoeAkeZaznamyGridu = eAkeZaznamyGridu.AktualnyZaznam, .coRobit = eTypCoTlacak.Export, .CestaPreGenerovaniePDF = Retazce.AddBs(lCestaPreGenerovaniePDF)}
            ' Any choice other than pdf maps to xlsx.
            lParamPreTlacak.oTypExportuRpt = New TypExportuRpt() With {.TypExportTo = If(lExportTo = eExportTo.pdf, TypExportuRpt.eTypExportType.pdf, TypExportuRpt.eTypExportType.xlsx)}

            ' Each record is wrapped in its own one-item collection and loaded into the panel
            ' before SpustiTlacak, so every record gets a separate export run with the same
            ' parameters.
            For Each lstruObj As tCennik In MainCollection
                Dim lCollection As New XPCollectionSun(Uow, GetType(tCennik), False)
                lCollection.Add(lstruObj)
                lPU.InitAsParent(lCollection, Nothing, oAplikaciaWin, False, False, Nothing)

                MostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(oAplikaciaWin, oTlacakTree.ParentIndex, lPU, lParamPreTlacak, eAplikaciaTyp.Cennik_ecoSun)
            Next
        End If
    End Sub


    Private Sub BButtonEditCesta_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEdit1.ButtonClick
        Select Case e.Button.Kind
            ' Only the ellipsis button opens the folder picker. Cancelling keeps the previous
            ' path.
            Case ButtonPredefines.Ellipsis
                Dim folderBrowser As New FolderBrowserDialog()
                If (folderBrowser.ShowDialog() = DialogResult.OK) Then
                    BButtonEdit1.EditValue = folderBrowser.SelectedPath
                End If
        End Select
    End Sub
    Private Sub Inicializacia()
        ' The defaults are PDF and the Documents folder, and the export group visibility is synced
        ' with the checkbox.
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEdit1, GetType(eExportTo), String.Empty, Nothing, False)
        BImageComboBoxEdit1.EditValue = eExportTo.pdf
        BButtonEdit1.EditValue = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        NastavVisibility()
    End Sub


    Private Sub NastavVisibility()
        ' The export settings group is visible only while the export checkbox is checked.
        If BCheckEditExportovat.EditValue Then
            BLayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub
    Private Sub BCheckEditExportovat_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditExportovat.EditValueChanged
        NastavVisibility()
    End Sub

    Private Sub TlacakCennikov_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Filling the collection on load makes records available to the export button before any
        ' print runs.
        NaplnMainKolekciu()
    End Sub
End Class
End Namespace
