' Lets the user pick where a workplace is located: a municipality, a district or a region from
' search lookups, or one of several fixed choices in a radio group. The constructor keeps the unit
' of work and the incoming code, then binds the three lookups to collections from that unit of
' work. NastavFormular turns the incoming code into a radio index and a preselected lookup value.
' The constructor does not call it, so callers must call it to get the preselection. On Shown and
' on every radio change, only the lookup that matches the selected index stays visible.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class VyberMiestaPracoviska
    Inherits bXtraForm

    Private ReadOnly uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Private in_Hodnota As String

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lUOW As ObneDor.EcoSun.Data.UnitOfWorkEcoSun, ByRef lHodnota As String)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        uow = lUOW
        in_Hodnota = lHodnota
        InitPolozky()
    End Sub

    Private Sub InitPolozky()

        ' Each lookup lists only rows whose code is not empty, so every selectable item has a code
        ' that NastavFormular can match later.
        SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoVyberObce, "NazovObce", New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(ObneDor.Fw.Data.tObce), DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of ObneDor.Fw.Data.tObce)(Function(x) Not String.IsNullOrEmpty(x.KodObce_New)), False), Nothing, {"KodObce_New", "NazovObce", "KodObce"}, Nothing, 0, "")
        SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoVyberOkresu, "Okres", New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(ObneDor.Fw.Data.tOkres), DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of ObneDor.Fw.Data.tOkres)(Function(x) Not String.IsNullOrEmpty(x.OkresKod)), False), Nothing, {"OkresKod", "Okres"}, Nothing, 0, "")
        SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoVyberKraja, "Kraj", New ObneDor.Fw.Data.XPServerCollectionSourceSun(uow, GetType(ObneDor.Fw.Data.tKraj), DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of ObneDor.Fw.Data.tKraj)(Function(x) Not String.IsNullOrEmpty(x.KrajKod)), False), Nothing, {"KrajKod", "Kraj"}, Nothing, 0, "")
    End Sub

    Public Sub NastavFormular()
        If String.IsNullOrEmpty(in_Hodnota) Then
            BRadioGroupUrcenieMiesta.SelectedIndex = 0
        Else
            ' Each exact code is checked before the length tests. Otherwise these six-character
            ' codes would be caught by the length-6 branch and searched for as municipalities.
            If in_Hodnota = "500000" Then
                BRadioGroupUrcenieMiesta.SelectedIndex = 3
            ElseIf in_Hodnota = "999999" Then
                BRadioGroupUrcenieMiesta.SelectedIndex = 4
            ElseIf in_Hodnota = "900000" Then
                BRadioGroupUrcenieMiesta.SelectedIndex = 5
            ElseIf in_Hodnota = "999996" Then
                BRadioGroupUrcenieMiesta.SelectedIndex = 6
            ElseIf in_Hodnota = "999997" Then
                BRadioGroupUrcenieMiesta.SelectedIndex = 7
            ElseIf in_Hodnota = "999998" Then
                BRadioGroupUrcenieMiesta.SelectedIndex = 8

            ElseIf in_Hodnota.Length = 6 Then
                BSearchLookUpEditXnoVyberObce.EditValue = uow.FindObject(Of ObneDor.Fw.Data.tObce)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(ObneDor.Fw.Data.tObce.KodObce_New)), in_Hodnota))
                BRadioGroupUrcenieMiesta.SelectedIndex = 0
            ElseIf in_Hodnota.Length = 3 Then
                BSearchLookUpEditXnoVyberOkresu.EditValue = uow.FindObject(Of ObneDor.Fw.Data.tOkres)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(ObneDor.Fw.Data.tOkres.OkresKod)), in_Hodnota))
                BRadioGroupUrcenieMiesta.SelectedIndex = 1
            ElseIf in_Hodnota.Length = 1 Then
                BSearchLookUpEditXnoVyberKraja.EditValue = uow.FindObject(Of ObneDor.Fw.Data.tKraj)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(ObneDor.Fw.Data.tKraj.KrajKod)), in_Hodnota))
                BRadioGroupUrcenieMiesta.SelectedIndex = 2

            End If
        End If

    End Sub

    Private Sub VyberMiestaPracoviska_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NastavPolozkuVyberuMiesta()
    End Sub


    Private Sub NastavPolozkuVyberuMiesta()
        ' All three lookups are hidden first, so for index 3 and above no lookup is shown.
        lciVyberObce.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciVyberOkresu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        lciVyberKraja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Select Case BRadioGroupUrcenieMiesta.SelectedIndex
            Case 0
                lciVyberObce.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case 1
                lciVyberOkresu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case 2
                lciVyberKraja.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case 3
            Case 4
            Case 5
        End Select

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Keeps the visible lookup in step when the user switches the radio choice, including when
    ''' NastavFormular sets the index in code.
    ''' </summary>
    Private Sub BRadioGroupUrcenieMiesta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupUrcenieMiesta.SelectedIndexChanged
        NastavPolozkuVyberuMiesta()
    End Sub

    ''' <summary>
    ''' The layout control raises LayoutUpgrade when it restores a saved layout whose version
    ''' differs, and the event is passed on to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
