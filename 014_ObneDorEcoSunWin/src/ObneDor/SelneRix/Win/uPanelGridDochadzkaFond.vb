' Two toolbar actions run DochadzkaPrepocty: one computes a fund for the parent tOsoba in the
' panel's shared Uow, the other computes a global fund in its own unit of work and then opens an
' editable list of tDochadzkaMesiac rows without a Pracovnik.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win.Utils
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Xpo.DB
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports System.Data.SqlClient
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Namespace Global.ObneDor.SelneRix.Win
Public Class uPanelGridDochadzkaFond
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
        End If

    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()


    End Sub

    Private Sub BarButtonItemNapocet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNapocet.ItemClick
        ' Uses the panel's Uow and does not commit, so the results stay pending with the panel's
        ' other edits.
        Dim oPrepocty As New DochadzkaPrepocty(Uow)
        ' DirectCast throws unless the parent object is a tOsoba.
        Dim oOsoba = DirectCast(ParentObject, tOsoba)
        oPrepocty.GenerujFond(oOsoba)


    End Sub

    Private Sub uPanelGridDochadzkaFond_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            ' Outside the designer, adding new rows to this grid is switched off.
            VypniNovy()
        End If

    End Sub

    Private Sub BarButtonItemGlobalFond_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGlobalFond.ItemClick
        Using oUOW As New UnitOfWorkSelneRix(oAplikaciaData)

            Dim oPrepocty As New DochadzkaPrepocty(oUOW)
            oPrepocty.GenerujGlobalnyFond()
            ' This commit saves the generated global fund by itself; the later commit saves only
            ' what is edited in the dialog.
            oUOW.CommitChanges()
            Dim Vyber As New frmVyberZGridu(GetType(tDochadzkaMesiac), oUOW, oAplikaciaWin, CriteriaOperator.Parse("isnull(Pracovnik)"), Nothing, 0D)
            Vyber.RezimFormu = eFormRezim.EDIT
            Vyber.ShowDialog()
            oUOW.CommitChanges()

        End Using


    End Sub

End Class
End Namespace
