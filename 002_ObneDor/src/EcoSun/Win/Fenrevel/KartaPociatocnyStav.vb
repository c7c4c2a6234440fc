' Edits a card's initial stock quantity and, where permitted, its catalog purchase price in a
' private unit of work. The constructor reloads the passed card into that unit of work and wraps
' it in a one-item collection, which Load then binds to the spin editors. OK commits the unit of
' work, while cancel only closes the form, so uncommitted edits never reach the caller's card.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class KartaPociatocnyStav
     Inherits bXtraForm

#Region "Private vars"
    Private Uow As UnitOfWorkEcoSun
    Private EditCollection As XPCollectionSun
    Private EditKarta As tKarta
#End Region

#Region "Constructors"
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pForm As Form, ByVal pKarta As tKarta)
        MyBase.New(lAplikaciaWin)

        'Volanie designera
        InitializeComponent()

        ' Nastavi ikonu
        Me.Icon = pForm.Icon

        ' Nova zasobnik pre objekty
        Uow = New UnitOfWorkEcoSun(AplikaciaData)

        ' Vyberie objekt z UOW
        EditKarta = Uow.FindObject(pKarta.GetType, CriteriaOperator.Parse("Oid = ?", pKarta.Oid))

        ' Collection 
        EditCollection = New XPCollectionSun(Uow, EditKarta.GetType, False)
        ' The binding helper receives this single-item collection together with the card.
        EditCollection.Add(EditKarta)

    End Sub
#End Region

#Region "Privat methods"
    Private Function Validacia() As Boolean
        Return True
    End Function
#End Region

#Region "Designer events"
    Private Sub KartaPociatocnyStav_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Return

        ObneDor.Fw.win.SpolFun.BindXpoTextEdit(BSpinEditStav, "Stav00", EditCollection, EditKarta, False)
        ' The price editor is bound only for users with the "VidietMarzu" permission; otherwise it
        ' stays unbound and disabled.
        If AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.cPovolene Then
            ObneDor.Fw.win.SpolFun.BindXpoTextEdit(BSpinEditCena, "Katalog.CenaPriem00", EditCollection, EditKarta, False)
        Else
            BSpinEditCena.Enabled = False
        End If
        ' Runs after the permission branch, so a warehouse with independent average prices
        ' disables price editing even for permitted users.
        If EditKarta.Sklad.NezavislePriemerneCeny Then
            BSpinEditCena.Enabled = False
        End If
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Not Validacia() Then Return

        ' Commitne zmeny do UOW
        Uow.CommitChanges()

        ' Returning OK tells the caller that changes were committed.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

#End Region

End Class
End Namespace
