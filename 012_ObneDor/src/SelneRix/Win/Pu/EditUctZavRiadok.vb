' An edit form for one statement row that binds its editors to the row and to the row's
' definition, and hosts a child grid for the row's details. The parameterised constructor must run
' InitializeComponent before InitProperties, because binding needs the designer controls to exist
' and the base constructor to have supplied EditObject. The statement type is tested twice, once
' when binding and again when the form is shown, so both tests must stay in step. Before saving, a
' change to either previous-year value triggers a recount of the summary rows.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Imports Fw = ObneDor.Fw
Imports FwData = ObneDor.Fw.Data
Imports FwWin = ObneDor.Fw.Win
Imports SelneRix = ObneDor.SelneRix
Imports SelneRixWin = ObneDor.SelneRix.Win
Imports SelneRixData = ObneDor.EcoSun.Data


Namespace SelneRix.Win.Pu
Public Class EditUctZavRiadok
    Inherits FwWin._frmEditDetail

    Public Sub New()
        ' Volanie pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte inicializacne informacie za volanie InitializeComponent().
    End Sub
    ''' <summary>
    ''' Only this constructor binds the editors and builds the detail panel; the parameterless one
    ''' leaves them unbound.
    ''' </summary>
    Public Sub New(ByVal EDP As FwWin.EditDetailParametre)
        MyBase.New(EDP)
        ' Volanie pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte inicializacne informacie za volanie InitializeComponent().
        InitProperties()
    End Sub

    Public ReadOnly Property EditObjectRiadok() As SelneRixData.tUctZavRiadok
        Get
            ' This is a direct cast, so it throws if EditObject holds any other type.
            Return CType(Me.EditObject, SelneRixData.tUctZavRiadok)
        End Get
    End Property


    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditCisloRiadku, "Definicia.CisloRiadku")
        Me.BindXpoTextEdit(Me.BTextEditPopis, "Definicia.Popis")
        Me.BindXpoTextEdit(Me.BTextEditOznRiadku, "Definicia.Oznacenie")
        Me.BindXpoTextEdit(Me.BTextEditPorCislo, "Definicia.PorCislo")

        Me.BindXpoTextEdit(Me.BCalcEditKorekcia, "Korekcia")
        Me.BindXpoTextEdit(Me.BCalcEditKorekciaZaok, "KorekciaZaok")
        Me.BindXpoTextEdit(Me.BCalcEditNetto, "Netto")
        Me.BindXpoTextEdit(Me.BCalcEditNettoZaok, "NettoZaok")
        Me.BindXpoTextEdit(Me.BCalcEditMinRok, "MinRok")
        Me.BindXpoTextEdit(Me.BCalcEditMinRokZaok, "MinRokZaok")

        ' For CashFlow or Výsledovka rows, the Brutto editors show AktStav instead of Brutto; the
        ' Shown handler repeats this test to relabel the editors and hide the correction and net
        ' fields.
        If (EditObjectRiadok.Definicia.Vykaz = SelneRixData.eUctZavVykaz.CashFlow) Or (EditObjectRiadok.Definicia.Vykaz = SelneRixData.eUctZavVykaz.Výsledovka) Then
            Me.BindXpoTextEdit(Me.BCalcEditBrutto, "AktStav")
            Me.BindXpoTextEdit(Me.BCalcEditBruttoZaok, "AktStavZaok")
        Else
            Me.BindXpoTextEdit(Me.BCalcEditBrutto, "Brutto")
            Me.BindXpoTextEdit(Me.BCalcEditBruttoZaok, "BruttoZaok")
        End If

        Me.InitPanels()
    End Sub

    ''' <summary>
    ''' Each item of the Detaily collection is edited through EditUctZavDetail.
    ''' </summary>
    Public Overrides Sub InitPanels()
        ' inizializacia vnutornych panelov
        Me.UPanelGridDetaily.InitAsChildEdit(Me.EditObject, "Detaily", GetType(EditUctZavDetail), Me.AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub EditUctZavDetail_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Because And evaluates both sides, MinulyRok is always called; the previous-year editors
        ' become editable only when it returns Nothing and the row is not a summary row.
        If (DataSpolfunSelneRix.MinulyRok(Me.EditUnitOfWork) Is Nothing) And (Not EditObjectRiadok.Definicia.SumarnyRiadok) Then
            Me.BCalcEditMinRok.Properties.ReadOnly = False
            Me.BCalcEditMinRokZaok.Properties.ReadOnly = False
        End If


        If (EditObjectRiadok.Definicia.Vykaz = SelneRixData.eUctZavVykaz.CashFlow) Or (EditObjectRiadok.Definicia.Vykaz = SelneRixData.eUctZavVykaz.Výsledovka) Then
            Me.layBrutto.Text = "Akt.stav"
            layKorekcia.ContentVisible = False
            layNetto.ContentVisible = False
            Me.layBruttoZaok.Text = "Akt.stav"
            layKorekciaZaok.ContentVisible = False
            layNettoZaok.ContentVisible = False
        Else
            Me.layBrutto.Text = "Brutto"
            layKorekcia.ContentVisible = True
            layNetto.ContentVisible = True
            Me.layBruttoZaok.Text = "Brutto"
            layKorekciaZaok.ContentVisible = True
            layNettoZaok.ContentVisible = True
        End If

    End Sub

    Private Sub EditUctZavRiadok_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' ak pri ukladani zmenili hodnatu MinRok tak treba prepocitat vsetky sumarne riadky.
        Dim uctZavNap As New SelneRixData.UctZavNapocet(Me.AplikaciaData, Me.EditObjectRiadok.Vykaz)

        ' Each value is compared with its value from before editing; a change in either one starts
        ' the recount before the save goes ahead.
        If (Me.EditObjectRiadok.MinRok <> Me.EditObjectRiadok.GetOldValue("MinRok", Nothing)) Or
              (Me.EditObjectRiadok.MinRokZaok <> Me.EditObjectRiadok.GetOldValue("MinRokZaok", Nothing)) Then
            uctZavNap.NapocitajSumarneRiadkyMinRok()
        End If


    End Sub
    ''' <summary>
    ''' The layout upgrade is handed to the shared reset helper.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub


End Class
End Namespace
