' Lets the user pick an Excel layout file for a BI overview and run Excel pivot functions on it.
' The constructor stores the overview, the commit flag and the BI helper, then InitProperties
' builds a layout panel and a layout manager from the overview's postfix directory and file. On
' Load, or on the first file request if Load has not run, the manager fills the layout lookup.
' Each button gets the current file path from DajSuborXLS and passes it to the helper. Closing
' also calls DajSuborXLS, then saves the chosen layout and ends the panel.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base.Cesty
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class PrehladBIExcel
    Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Passed unchanged to every SpustiExcelPivotInternal call.
    ''' </summary>
    Dim commit As Boolean
    Private oBiHelperWin As BiHelperWin
    Public SpravcaRozlozeniXls As SpravcaRozlozeniFile
    Public Property EditObjectBiPrehlad As tBiPrehlad
    ''' <summary>
    ''' Set once Load has filled the lookup, so DajSuborXLS fills it only if it runs before Load.
    ''' </summary>
    Private BoloZobrazenie As Boolean
    Private oUserPanelRozlozenieFile As UserPanelRozlozenieFile
    Public Sub New(lAplikaciaWin As AplikaciaWin,
                   lBiPrehlad As tBiPrehlad,
                   lcommit As Boolean,
                   lBiHelperWin As BiHelperWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        commit = lcommit
        SettingsDir = "BI"
        oBiHelperWin = lBiHelperWin
        EditObjectBiPrehlad = lBiPrehlad
        ' Must run after EditObjectBiPrehlad is assigned, because InitProperties reads it.
        InitProperties()
    End Sub

    Private Sub EditBiPrehlad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If DesignMode Then Exit Sub
        NastavZobrazenie()
        BoloZobrazenie = True
    End Sub

    Private Sub NastavZobrazenie()
        If SpravcaRozlozeniXls IsNot Nothing Then
            SpravcaRozlozeniXls.NastavLookUpRozlozeni(RepositoryItemLookUpEditXLSRozlozenie, BarEditItemXLSRozlozenie)
        End If
    End Sub

    Private Sub InitProperties()
        ' Must precede the panel's construction, which takes NadradeneOkno.
        NadradeneOkno = EditObjectBiPrehlad.BiPostfixDir
        oUserPanelRozlozenieFile = New UserPanelRozlozenieFile(AplikaciaWin, Me, BBarManager1, "BI", String.Empty, EditObjectBiPrehlad.BiPostfixFile, NadradeneOkno)
        oUserPanelRozlozenieFile.FuncSave = AddressOf FuncSaveXml
        oUserPanelRozlozenieFile.FuncRestore = AddressOf FuncRestoreXml
        oUserPanelRozlozenieFile.HladanaExtension = "xlsx"
        oUserPanelRozlozenieFile.TypDefaultCesty = eTypDefault.Excel_KT
        SpravcaRozlozeniXls = New SpravcaRozlozeniFile(oUserPanelRozlozenieFile)
        SpravcaRozlozeniXls.SpecialnyDefaultNazov = True
    End Sub

    Friend Function DajSuborXLS() As String
        If Not BoloZobrazenie Then NastavZobrazenie()
        ' In Excel mode 14 with an initialized file, the file is deleted and the overview is
        ' marked SQLview; it is committed only when the flag actually changes.
        If DataSpolFun.ExcelRezim14(AplikaciaData) Then
            If SpravcaRozlozeniXls.InicializovanySubor Then
                System.IO.File.Delete(SpravcaRozlozeniXls.AktualnyXmlSubor)
                If Not EditObjectBiPrehlad.SQLview Then
                    EditObjectBiPrehlad.SQLview = True
                    EditObjectBiPrehlad.Uow.CommitChanges()
                End If
            End If
        End If
        ' The path is returned even after the file at it was deleted.
        Return SpravcaRozlozeniXls.AktualnyXmlSubor
    End Function

    Private Sub EditBiPrehlad_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Called only for its side effects; the path is discarded.
        DajSuborXLS()
        If SpravcaRozlozeniXls IsNot Nothing Then
            SpravcaRozlozeniXls.SavetoVybranuHodnotu()
            oUserPanelRozlozenieFile.Koniec()
        End If
    End Sub

    Private Function FuncRestoreXml(arg As String) As Boolean

    End Function
    Private Function FuncSaveXml(arg As String) As Boolean
    End Function

    Private Sub btnKoniec_Click(sender As Object, e As EventArgs) Handles btnKoniec.Click
        Close()
    End Sub

    Private Sub btnBiExcelKT_Click(sender As Object, e As EventArgs) Handles btnBiExcelKT.Click
        ' DajSuborXLS runs before the helper, so any deletion and commit happen first.
        oBiHelperWin.SpustiExcelPivotInternal(eBiExcelFunkcia.Kratke_Tabulky, DajSuborXLS, commit)
    End Sub

    Private Sub btnExcelAktualizujBezPrehladu_Click(sender As Object, e As EventArgs) Handles btnExcelAktualizujBezPrehladu.Click
        oBiHelperWin.SpustiExcelPivotInternal(eBiExcelFunkcia.Obnovit_Data, DajSuborXLS, commit)
    End Sub

    Private Sub btnExcelDefault_Click(sender As Object, e As EventArgs) Handles btnExcelDefault.Click
        oBiHelperWin.SpustiExcelPivotInternal(eBiExcelFunkcia.Excel_Default, DajSuborXLS, commit)
    End Sub

End Class
