' Shows a read-only grid of tSaldoPol records, filtered by the criteria passed to the constructor,
' from which a record is picked. The constructor stores the type and criteria and sets the form's
' name, caption and the panel's DC_Postfix. Load then builds the data source and binds it to the
' panel, and Shown clears the first row's selection.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports Elcomm
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.bSQL
Imports ObneDor.Fw.Win
Imports System.Windows.Forms


Namespace EcoSun.Win.Fenrevel
Public Class GridVyberUhradyPD
    Inherits bXtraForm


    Public FaSkl As eFaSkl
    Public CriteriaFaDl As DevExpress.Data.Filtering.CriteriaOperator


    Private typ As eTpoh
    Private uow As UnitOfWorkEcoSun

    Private Criteria As DevExpress.Data.Filtering.CriteriaOperator


    Public Sub New(ByVal ltyp As eTpoh, ByVal lZdrojUOW As UnitOfWorkSun, ByVal lAplikaciaWin As AplikaciaWin, Optional ByVal lCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing, Optional ByVal lPomocnyObject As Object = Nothing)

        MyBase.New(lAplikaciaWin)


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        typ = ltyp
        RezimFormu = eFormRezim.Zobrazenie
        ' Kept until Load, where it becomes the filter of the grid's data source.
        Criteria = lCriteria
        uow = CType(lZdrojUOW, UnitOfWorkEcoSun)
        ' Any type other than PDFD or PDFV keeps the designer's name and caption and the panel's
        ' default postfix.
        Select Case typ
            Case eTpoh.PDFD
                Me.Name = "GridUhrPDFD"
                Me.Text = "Výber úhrady na preddavkovú faktúru došlu"
                oUPanelGridSaldoPol.DC_Postfix = "PDFD_Vyber"

            Case eTpoh.PDFV
                Me.Name = "GridUhrPDFV"
                Me.Text = "Výber úhrady na preddavkovú faktúru vystavenú"
                oUPanelGridSaldoPol.DC_Postfix = "PDFV_Vyber"
        End Select

    End Sub
    Private NerobSelectZmenu As Boolean = False


    Private Sub GridVE_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Skips all setup and data access when the form is opened in the designer.
        If Systemove.IsDesignMode() Then
            Exit Sub
        End If

        oUPanelGridSaldoPol.BarButtonItemVyber1.Caption = "Vybrať úhradu"

        ' The grid reads through this new unit of work, not the one given to the constructor.
        Dim lUoW As New UnitOfWorkEcoSun(AplikaciaData)

        Dim lSourcetSaldoPol As XPServerCollectionSourceSun = Nothing

        oUPanelGridSaldoPol.RokVisible = False
        oUPanelGridSaldoPol.JeGridSaldoPolozkove = False
        oUPanelGridSaldoPol.OpravaDisabled = True
        oUPanelGridSaldoPol.NovyDisabled = True
        oUPanelGridSaldoPol.VymazDisabled = True
        oUPanelGridSaldoPol.NechcemNovyDvojklik = True

        lSourcetSaldoPol = New XPServerCollectionSourceSun(lUoW, GetType(tSaldoPol), Criteria, False)
        oUPanelGridSaldoPol.InitAsParent(lSourcetSaldoPol, Nothing, AplikaciaWin, False, False)


    End Sub

    Private Sub GridVyberObjadnavok_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Clears row 0's selection once the form first appears, so no record starts out selected.
        oUPanelGridSaldoPol.GridView.UnselectRow(0)
    End Sub

End Class
End Namespace
