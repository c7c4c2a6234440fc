' Handlers for a card grid's toolbar that adjust a card's best price through a price list,
' recalculate cards against movements, narrow the server-side filter and start an internal order.
' The price handler needs the hosting form to be a GridKarta whose parent document carries an
' organization; it resolves or creates a price-list item in the shared unit of work Uow and hands
' it to UpravitNajCenuCennik. The filter override runs the base toolbar logic first and then, for
' tDokladOVPFD parents, replaces the fixed criteria of the server collection source. Each price or
' recalculation action ends with RefreshGrid so the grid shows the new values.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Spreadsheet.Constants
Imports DevExpress.Office.Utils
Imports DevExpress.Office
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.Spreadsheet
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet.Localization
Imports Newtonsoft.Json
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.EcoSun.Win.Pu
Imports System.IO.Compression
Imports System.Drawing
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraCharts.Designer.Native
Imports System.Security.Cryptography
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Docs
Imports ObneDor.NmvsApiClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKarta
    Inherits ObneDor.Fw.Win.uPanelGrid

#Region "Polozka kartoteky"

    ''' <summary>
    ''' Resolves the price-list item that should hold the focused card's best price, then passes
    ''' card and item to UpravitNajCenuCennik and reloads the grid.
    ''' </summary>
    Private Sub BarButtonItemUpravitNajCenu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUpravitNajCenu.ItemClick
        Dim oTK As ObneDor.EcoSun.Data.tKarta = GetFocusedKarta()
        Dim oObjednavka As tDokladFenrevelShop = Nothing
        Dim oCennik As tCennik
        Dim oCP As tCennikPolozka
        Dim oCena = oTK?.NajlepsiaCena
        Dim sIdCennikList As String = String.Empty

        ' Nothing happens without a focused card, a known best-price type and an organization on
        ' the parent order, so no dialog opens in those cases.
        If oTK Is Nothing Then Return
        If oTK?.NajCenaTyp Is Nothing Then Return
        If TypeOf Me.ParentForm Is GridKarta Then
            oObjednavka = CType(Me.ParentForm, GridKarta).ParentDoklad
        End If
        If oObjednavka?.Organizacia Is Nothing Then Return
        ' When the best price does not already come from a price-list item, a price list of the
        ' order's organization is picked and the item is located or created there; otherwise the
        ' existing item is loaded by NajCenaOid.
        If oTK.NajCenaTyp <> GetType(tCennikPolozka) Then


            Dim sOID As Guid
            ' Only links that actually point to a price list are kept, projected to name and Oid
            ' for the choice below.
            Dim oZoznamCennikov = (From co In New XPQuery(Of tCennikOrganizacia)(Uow)
                                   Where co.Organizacia.Oid = oObjednavka.Organizacia.Oid And co.Cennik IsNot Nothing
                                   Select New clsCennikNazovOid With {
                                       .Nazov = co.Cennik.Nazov,
                                       .Oid = co.Cennik.Oid
                                   }).ToList

            ' With no linked lists the action stops; with exactly one it is used directly; with,
            ' say, three, a combo dialog lists them sorted by name and cancelling it aborts.
            Select Case oZoznamCennikov.Count
                Case 0 : Return
                Case 1 : sOID = oZoznamCennikov.FirstOrDefault.Oid
                Case Is > 1
                    Dim oItems As New List(Of DialogZadajCombo.ZadajComboPolozka)
                    For Each oCN In oZoznamCennikov.OrderBy(Function(x) x.Nazov)
                        sIdCennikList.IfEmpty(oCN.Oid.ToString)
                        oItems.Add(New DialogZadajCombo.ZadajComboPolozka(oCN.Nazov, oCN.Oid.ToString))
                    Next
                    Dim oDialog As New DialogZadajCombo($"Výber z cenníkov pre: {(CType(oObjednavka, tDokladFenrevelShop)).Organizacia.Nazov}", "Cenník", oItems, sIdCennikList)

                    If oDialog.ShowDialog = DialogResult.OK Then
                        sOID = Guid.Parse(oDialog.NavratID)
                    Else
                        Return
                    End If
            End Select


            oCennik = Uow.FindObjectByOid(Of tCennik)(sOID, False)

            Dim sKatalog As tKatalog = oTK.Katalog
            ' The item is matched by the card's catalog Oid, so at most the first item for that
            ' catalog is used.
            oCP = oCennik.CennikPolozky.Cast(Of tCennikPolozka).Where(Function(x) x.Katalog.Oid = sKatalog.Oid).FirstOrDefault
            If oCP Is Nothing Then
                ' A missing item is created in Uow with the catalog's name; it is not committed
                ' here, so saving depends on the surrounding unit of work.
                oCP = New tCennikPolozka(Uow) With {
                        .Cennik = oCennik,
                        .Nazov = sKatalog.Nazov,
                        .Katalog = sKatalog
                    }

            End If
        Else
            oCP = Uow.FindObject(Of tCennikPolozka)(
       CriteriaOperator.Parse($"{NameOf(tCennikPolozka.Oid)} = ?", oTK.NajCenaOid)
   )

        End If
        ' Runs for both branches, so oCP may come either from the chosen list or from the stored
        ' best-price Oid.
        UpravitNajCenuCennik(oTK, oCP)
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemPrepocetSPohybmi_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetSPohybmi.ItemClick
        PrepocetVsetky3(oAplikaciaData)
        RefreshGrid()
    End Sub

    Public Overrides Sub NastavCriteriaToolbarVyber()
        ' The focused row Oid is captured before the base call and restored at the end, so
        ' rebuilding the filter does not lose the user's position.
        Dim oAktivnyRowGriduOid = AktivnyRowGriduOID
        MyBase.NastavCriteriaToolbarVyber()

        ' Extra filtering applies only when the grid is hosted by a GridKarta for a tDokladOVPFD
        ' document.
        If ParentForm IsNot Nothing AndAlso TypeOf ParentForm Is GridKarta AndAlso TypeOf (CType(ParentForm, GridKarta).ParentDoklad) Is tDokladOVPFD Then
            Dim oFinalCriteria = Me.FixCriteria
            If TypeOf Me.DataSource Is XPServerCollectionSourceSun Then
                ' The fixed criteria is the AND of the grid's own fix criteria, the warehouse
                ' selection, the form parameter criteria and, when present, the category helper's
                ' criteria.
                oFinalCriteria = CriteriaOperator.And(oFinalCriteria, Me.CriteriaVyberSkladu)
                oFinalCriteria = CriteriaOperator.And(oFinalCriteria, CType(Me.ParentForm, GridKarta).GridFormParam.Criteria)
                If Me.ObjektKategorieHelper IsNot Nothing Then
                    oFinalCriteria = CriteriaOperator.And(oFinalCriteria, Me.ObjektKategorieHelper.Criteria)
                End If
                Dim srv As XPServerCollectionSourceSun = CType(Me.DataSource, XPServerCollectionSourceSun)
                ' Only the server-mode source takes this combined filter; other data sources keep
                ' what the base method set.
                srv.FixedFilterCriteria = oFinalCriteria
            End If
        End If

        AktivnyRowGriduOID = oAktivnyRowGriduOid

    End Sub

#End Region

    ''' <summary>
    ''' Delegates to VytvorInternuObjednavku without any refresh of the grid.
    ''' </summary>
    Private Sub BarButtonItemGenIntObj_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenIntObj.ItemClick
        VytvorInternuObjednavku()
    End Sub
End Class
End Namespace
