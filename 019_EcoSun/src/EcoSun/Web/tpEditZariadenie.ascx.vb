' Sets up an edit tab for a device record. InitData points the tab's XPO data sources at the edit
' control's shared unit of work, sets the priority combo's enum type, the icon and the item menu,
' and attaches a custom-callback handler to a lookup's grid. That handler splits pipe-separated
' parameters sent with the callback.
Imports System.Data.SqlClient
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports DevExpress.Web.ASPxGridView
Imports DevExpress.Web.ASPxPopupControl
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Namespace EcoSun.Web

Partial Public Class tpEditZariadenie
    Inherits tpEdit

    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Init


    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Load

    End Sub

    Public Sub New()

    End Sub

    Public Overrides Sub InitData()
        ' Sharing one unit of work keeps looked-up objects in the same session as the edited
        ' object, which XPO requires when one persistent object references another.
        Me.XpoDataSourceOrganizacia.Session = EditControl.uow


        AddHandler Me.BASPxGridLookup3.GridView.CustomCallback, AddressOf Me.GridView_CustomCallback

        Me.XpoDataSourcePrevadzka.Session = EditControl.uow

        Me.XpoDataSourceKategoriaZariadenia.Session = EditControl.uow
        Me.XpoDataSourceFormaZariadenia.Session = EditControl.uow
        Me.XpoDataSourceStavZariadenia.Session = EditControl.uow
        Me.XpoDataSourceUmiestnenie.Session = EditControl.uow
        Me.XpoDataSourceDovodVyradenia.Session = EditControl.uow
        Me.XpoDataSourceVyrobcaZariadeni.Session = EditControl.uow

        Me.ASPxComboBoxPriorita.TypEnum = GetType(EnumPriorita)

        Me.XpoDataSourcePriradeny.Session = EditControl.uow
        Me.IconEdit = "~/Images/BO_Product.png"

        Me.menuPoloziek = New menuZariadenia(True)
    End Sub

    Public Sub PoVytvoreniEdit() Handles EditControl.PoVytvoreniEditObject
    End Sub

    Private Sub GridView_CustomCallback(ByVal sender As Object, ByVal e As DevExpress.Web.ASPxGridView.ASPxGridViewCustomCallbackEventArgs)
        ' For example, "bind|NULL" splits into "bind" and "NULL"; a bare "bind" has no second
        ' element, so reading args(1) would throw.
        Dim args As String() = e.Parameters.Split("|"c)
        Select Case args(0)
            Case "bind"
                If args(1) = "NULL" Then

                    Return
                End If


                Return
        End Select
    End Sub

End Class

End Namespace
