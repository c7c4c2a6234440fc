' Edit form that binds its editors to properties of the edited object: contract and amount text
' fields, start and end dates, two calculation-method enum lookups, a category lookup, and a
' lookup over tDDS records shown by Nazov. When a parent object is given, the header label shows
' that parent's employee name.
Option Strict Off
Option Explicit On

Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class EditPamDDS

    ''' <summary>
    ''' Only builds the controls; bindings are set up only through the EditDetailParametre
    ''' constructor.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované ods Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        ' Bindings need the controls created by InitializeComponent, so this call must follow it.
        Call InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditCisloZmluvy, "CisloZmluvy")
        Me.BindXpoTextEdit(BTextEditHodnotaZamestnanec, "HodnotaZamestnanec")
        Me.BindXpoTextEdit(BTextEditHodnotaZamestnavatel, "HodnotaZamestnavatel")
        Me.BindXpoTextEdit(BTextEditMinCiastka, "MinHodnotaZamtel")
        Me.BindXpoDateEdit(BDateEditZaciatokSporenia, "PlatnostOd")
        Me.BindXpoDateEdit(BDateEditKoniecSporenia, "PlatnostDo")

        Me.BEnumGridLookUpEditVypocetZamestnanec.SetParams(Me, "SposobVypoctuZamestnanec", GetType(enumSposobVypoctuDDS), False)
        Me.BEnumGridLookUpEditVypocetZamestnavatel.SetParams(Me, "SposobVypoctuZamestnavatel", GetType(enumSposobVypoctuDDS), False)
        Me.BEnumGridLookUpEditKategoria.SetParams(Me, "Kategoria", GetType(enumKategoriaDDS), False)

        ' The tDDS list is loaded through the form's EditUnitOfWork.
        Me.BindXpoLookup(Me.BLookUpEditDDSka, "Nazov", New XPCollectionSun(Me.EditUnitOfWork, GetType(tDDS)), "PoistovnaDDS!", New String() {"Nazov"})

        If Not ParentObject Is Nothing Then
            ' Assumes the parent is a tPamPracovnyPomer whose Zamestnanec is a tOsoba.
            Me.UPanelEditLabel1.Controls(0).Text = CType(CType(ParentObject, data.tPamPracovnyPomer).Zamestnanec, data.tOsoba).CeleMenoBezFunkcie
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
