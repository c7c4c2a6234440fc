' Edit form for one detail entry of a control report definition row, which binds its editors to
' the edited object's properties and links the entry to its parent row if it has none.
' EnableDisable sets the fulfilment lookup's enabled state from the row editor's value, and it
' runs again when the form is shown and whenever either editor changes.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Repository


Namespace EcoSun.Win.Pu
Public Class EditKontrolnyVykazDefiniciaDetail


    Public Sub New()
        ' Toto volanie je potrebné pre Návrhára.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor calls InitProperties, so the parameterless one leaves the editors
    ''' unbound.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto volanie je potrebné pre Návrhára.
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()

        ' Sets the parent row only when the entry has none, so an existing link is kept.
        If (DirectCast(EditObject, tKontrolnyDefiniciaVykazDetail)).KontrolnyVykazDefiniciaRiadok Is Nothing Then _
                DirectCast(EditObject, tKontrolnyDefiniciaVykazDetail).KontrolnyVykazDefiniciaRiadok = CType(ParentObject, tKontrolnyDefiniciaVykazRiadok)

        ' Lookup items are keyed by Kod and show the Kod and Popis columns.
        BindXpoLookup(BLookUpEditPlnenie, "Kod", New XPCollectionSun(EditUnitOfWork, GetType(tDphPlnenie)), "DphPlnenie!", New String() {"Kod", "Popis"})

        BindImageComboBoxEditEnum(BImageComboBoxEditTypDph, GetType(eDphTyp), "TypDph", False)
        BindXpoTextEdit(BTextEditRiadok, "Riadok")

        BindXpoCheckEdit(BCheckEditDobropis, "Dobropis")
        BindXpoCheckEdit(BCheckEditObcan, "NezdanOsoba_Obcan")
        BindXpoCheckEdit(BCheckEditZjednodusenyDoklad, "ZjednodusenyDoklad")
        BindXpoCheckEdit(BCheckEditERP, "ERP")

        InitPanels()

    End Sub

    Private Sub BLookUpEditDPHcast_EditValueChanged(sender As Object, e As EventArgs)
        EnableDisable()
    End Sub

    Private Sub BLookUpEditPlnenie_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditPlnenie.EditValueChanged

        EnableDisable()
    End Sub

    Private Sub BTextEditRiadok_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditRiadok.EditValueChanged
        EnableDisable()
    End Sub

    Private Sub EnableDisable()

        ' Enabled is the negation of DataSpolFun.MaHodnotu for the row editor's value.
        BLookUpEditPlnenie.Enabled = Not DataSpolFun.MaHodnotu(BTextEditRiadok.EditValue)

    End Sub


    ''' <summary>
    ''' Sets the lookup's state from the bound value before any edit is made.
    ''' </summary>
    Private Sub EditDphVykazDefiniciaDetail_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        EnableDisable()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
