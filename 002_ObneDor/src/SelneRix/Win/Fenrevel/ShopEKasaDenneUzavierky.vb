' Lists the fiscal printer's daily closings for a date range and opens the documents of a chosen
' day. The constructor stores the printer and dates. The Load handler reads the closings once into
' the grid, skipping this in the designer. The view button hands the focused closing to a modal
' document form.
Imports DevExpress.XtraReports.UI
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class ShopEKasaDenneUzavierky
    Private ReadOnly Fiscal As FiscalSelneRix
    Private Uzavierky As List(Of FiscalSelneRix.DennaUzavierkaItem)
    Private DatumOd As Date
    Private DatumDo As Date

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The parent form is used only to copy its icon onto this one.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As System.Windows.Forms.Form, pFiscal As FiscalSelneRix, pDatumOd As Date, pDatumDo As Date)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Icon = pParentForm.Icon
        Fiscal = pFiscal
        DatumOd = pDatumOd
        DatumDo = pDatumDo
    End Sub

    ''' <summary>
    ''' Načíta denné uzávierky
    ''' </summary>
    Private Sub NacitajUzavierky()
        ' A wait indicator covers the printer query, which runs on the UI thread, and is hidden
        ' again after the grid is bound.
        SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, New Point(), False)
        Uzavierky = Fiscal.VratDenneUzavierky(DatumOd, DatumDo)
        BGridControlUzavierky.DataSource = Uzavierky
        ' An empty result disables viewing, so the click handler normally sees at least one row.
        BSimpleButtonZobrazitDen.Enabled = Uzavierky.Count > 0
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)
    End Sub

    Private Sub ShopEKasaDenneUzavierky_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return
        NacitajUzavierky()
    End Sub

    Private Sub BSimpleButtonZobrazitDen_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobrazitDen.Click
        ' With no focused row, or a row of another type, TryCast gives Nothing and the click does
        ' nothing.
        Dim lUzavierka = TryCast(BGridViewUzavierky.GetRow(BGridViewUzavierky.FocusedRowHandle), FiscalSelneRix.DennaUzavierkaItem)
        If lUzavierka Is Nothing Then Return
        ' The closing's date and its start and end document numbers go to the document form, which
        ' opens modally.
        Dim lShopEKasaDoklady As New ShopEKasaDoklady(AplikaciaWin, FindForm(), Fiscal, lUzavierka.Datum, lUzavierka.DokladStart, lUzavierka.DokladKoniec)
        lShopEKasaDoklady.ShowDialog()
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Close()
    End Sub
End Class
End Namespace
