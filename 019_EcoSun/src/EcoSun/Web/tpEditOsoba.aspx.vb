' Sets up a person edit page by pointing each XPO data source at the edit control's unit of work,
' so all lookups share one session, and by filtering some of them. InitData does this setup and
' hooks a custom callback on the third grid lookup's grid. When that callback receives
' "bind|<oid>", it limits the establishment source to one organization and rebinds the grid.
Option Strict Off
Imports System
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Web.ASPxGridView
Imports DevExpress.Web.Data
Imports DevExpress.Web.ASPxEditors
Imports System.Web

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Web
Partial Public Class tpEditOsoba
    Inherits tpEdit

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init

    End Sub


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub


    Public Overrides Sub InitData()
        XpoDataSourceTitul.Session = EditControl.uow
        XpoDataSourceOrganizacia.Session = EditControl.uow
        XpoDataSourceZaradenie.Session = EditControl.uow
        ' Without this handler, client callbacks from that lookup's grid would not reach
        ' GridView_CustomCallback.
        AddHandler CType(BASPxGridLookup3.GridView, ASPxGridView).CustomCallback, AddressOf GridView_CustomCallback
        XpoDataSourcePrevadzka.Session = EditControl.uow
        XpoDataSourceStavOsoby.Session = EditControl.uow
        XpoDataSourceDolezitostOsoby.Session = EditControl.uow
        XpoDataSourceZdrojOsoby.Session = EditControl.uow
        XpoDataSourceKategoriaOsoby1.Session = EditControl.uow
        XpoDataSourceKategoriaOsoby2.Session = EditControl.uow
        XpoDataSourceKategoriaOsoby3.Session = EditControl.uow
        XpoDataSourcePriradeny.Session = EditControl.uow
        Me.SetCriteriaXpoDatasource(XpoDataSourcePriradeny, "", "Neplatny=False")
        XpoDataSourceAdresa.Session = EditControl.uow

        XpoDataSourceKomunikacneCislo1.Session = EditControl.uow
        ' The four number sources differ only in the TypCisla.TypID value (1 to 4), so each lists
        ' one kind of number.
        SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo1, "Osoba", " AND TypCisla.TypID = 1")
        XpoDataSourceKomunikacneCislo2.Session = EditControl.uow
        SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo2, "Osoba", " AND TypCisla.TypID = 2")
        XpoDataSourceKomunikacneCislo3.Session = EditControl.uow
        SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo3, "Osoba", " AND TypCisla.TypID = 3")
        XpoDataSourceKomunikacneCislo4.Session = EditControl.uow
        SetCriteriaXpoDatasource(XpoDataSourceKomunikacneCislo4, "Osoba", " AND TypCisla.TypID = 4")

        Me.IconEdit = "~/Images/BO_Contact.png"
        Me.menuPoloziek = New menuOsoby(True)

    End Sub
    Private Sub GridView_CustomCallback(ByVal sender As Object, ByVal e As DevExpress.Web.ASPxGridView.ASPxGridViewCustomCallbackEventArgs)
        Dim parameters As String = e.Parameters
        ' For example, "bind|5" splits into param(0) = "bind" and param(1) = "5".
        Dim param() As String = parameters.Split(New Char() {"|"c})
        'ocakava PARAM: ID OBJEKTU
        If param(0) = "bind" Then
            ' The value "NULL" leaves the establishment source's criteria unchanged.
            If (param(1) = "NULL") Then
            Else
                ' Parse puts param(1) in place of the ? placeholder, and ToString turns the result
                ' back into criteria text.
                Me.SetCriteriaXpoDatasource(XpoDataSourcePrevadzka, "", CriteriaOperator.Parse("[Organizacia.Oid] = ? ", param(1)).ToString())
                XpoDataSourcePrevadzka.DataBind()
                ' The data source is rebound before the grid, so the grid shows the filtered rows.
                CType(BASPxGridLookup3.GridView, ASPxGridView).DataBind()
            End If
        End If
    End Sub

End Class
End Namespace
