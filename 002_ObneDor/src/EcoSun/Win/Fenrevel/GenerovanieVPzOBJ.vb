' Shows a dialog for choosing a document type whose movement type has code 702, listed by Kod in a
' lookup editor. The constructor that takes a parent form fills the lookup, and Load then attaches
' a non-empty rule to it. On OK the choice is validated and stored in VybranyTyp for the caller to
' read after the dialog closes.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Fenrevel
Public Class GenerovanieVPzOBJ
    Inherits bXtraFormParam
    ''' <summary>
    ''' Created only in the constructor taking a parent form; the lookup collection loads through
    ''' it.
    ''' </summary>
    Dim Uow As UnitOfWorkEcoSun
    Dim EditDoklad As tDoklad
    ''' <summary>
    ''' Only this constructor creates Uow and fills the lookup; the other constructors leave the
    ''' lookup unbound.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As Form, pDoklad As tDoklad)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.Icon = pParentForm.Icon
        Uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        PoInite()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    Private Sub GenerovanieDokladu_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        Me.NaEnterZatvorForm = True
        BLayoutControlMain.BeginUpdate()
        BLayoutControlMain.EndUpdate()
        InitValidators()
    End Sub

    Public VybranyTyp As tDokladTyp
    Private Sub PoInite()
        Dim CT As New XPCollectionSun(Uow, GetType(tDokladTyp))
        ' Keeps only types whose TypPohybu has Kod 702.
        CT.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod = 702")
        Dim sortingCollection = New DevExpress.Xpo.SortingCollection
        sortingCollection.Add(New DevExpress.Xpo.SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))
        CT.Sorting = sortingCollection
        SpolFun.BindXpoLookup(BLookUpEditTyp, "KodNazov", CT, Nothing, New String() {"Kod", "Nazov"}, Nothing, 0)

        BLookUpEditTyp.HodnotaAutomatickyPamatat = True
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' Fails while the lookup is empty, because of the rule set in InitValidators, so the form
        ' stays open.
        If Not dxValidationProvider1.Validate() Then
            Exit Sub
        Else
            Me.DialogResult = DialogResult.OK
            ' Assigned before Close, so the caller sees it once ShowDialog returns OK.
            VybranyTyp = BLookUpEditTyp.EditValue
            Me.Close()
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' No type is stored here, so VybranyTyp stays Nothing for the caller.
        Me.Close()
    End Sub
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Called from Load, so the rule is in place before OK can be clicked.
    ''' </summary>
    Private Sub InitValidators()
        Dim ValidationRuleNieJePrazdny As New ValidationNieJePrazdny
        ValidationRuleNieJePrazdny.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        dxValidationProvider1.SetValidationRule(Me.BLookUpEditTyp, ValidationRuleNieJePrazdny)

    End Sub
End Class
End Namespace
