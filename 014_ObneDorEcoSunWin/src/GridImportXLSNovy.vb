' Lists the saved Excel-import definitions for one application type in a grid and opens them in
' the EditImportXLS2 editor. The constructor taking an ImportXLSObject passes it to the grid panel
' and checks import permission; without permission the panel opens read-only. On Load the form
' builds a server-side collection filtered by application and import type, then initializes the
' panel and shows its import button.
Imports ObneDor.Fw.Win

Public Class GridImportXLSNovy
    Inherits bXtraFormEcoSun

    Private oImportXLSObject As ImportXLSObject
    Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin, lImportXLSObject As ImportXLSObject)
        Me.New(lAplikaciaWin)
        oImportXLSObject = lImportXLSObject
        UPanelGridImportXls.oImportXLSObject = oImportXLSObject
        MamOpravnenie = EditImportXLS2.PovolitImportovatXLS(AplikaciaData)
        UPanelGridImportXls.MamOpravnenie = MamOpravnenie
        If (Not MamOpravnenie) Then UPanelGridImportXls.jePrezeraciMod = True

    End Sub

    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' Defaults to True, so forms built without an ImportXLSObject keep edit mode.
    ''' </summary>
    Private MamOpravnenie As Boolean = True
    ''' <summary>
    ''' Reads oImportXLSObject, which only the ImportXLSObject constructor sets.
    ''' </summary>
    Private Sub GridImportXls_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim loUow = New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim whereclause = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "Aplikacia"), oImportXLSObject.aplikaciaTyp)
        ' XlsImportVsetky means no type filter; any other value adds "Typ = ?" to the application
        ' condition with And.
        If (oImportXLSObject.TypFiltraDokladov <> EcoSun.Data.TypExcelImportu.XlsImportVsetky) Then
            whereclause = DevExpress.Data.Filtering.CriteriaOperator.And(whereclause, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "Typ"), oImportXLSObject.TypFiltraDokladov))
        End If

        Dim ldsControl = New Fw.Data.XPServerCollectionSourceSun(loUow, GetType(Data.tImportXls), whereclause, False)
        UPanelGridImportXls.NechcemNacitavatPohlady = True
        UPanelGridImportXls.InitAsParent(ldsControl, GetType(EditImportXLS2), AplikaciaWin, False, False)
        UPanelGridImportXls.ZobrazImportButton()
    End Sub


End Class
