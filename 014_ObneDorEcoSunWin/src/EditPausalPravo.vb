' Edits a tPausalPravo record inside the form's edit unit of work. The parameterized constructor
' fills default values and binds each editor to the object. The Load handler then focuses the date
' editor and sets the window caption from the table name. Picking an item in the grid lookup
' copies the object's current Popis and Hodnota into their editors.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class EditPausalPravo
    Private lParentObject As tVycisleniePravo

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Skipped in the designer, because the defaults and bindings need a live EditObject and
        ' EditUnitOfWork.
        If Fw.Base.Systemove.IsDesignMode Then Return
        InitProperties()
    End Sub
    '
    Private Sub InitProperties()
        If EditMod = 0 Then
            editPravo.Datum = Now
        End If
        ' Defaults are inherited from the object's own Vycislenie when it is set, otherwise from
        ' the form's ParentObject.
        If editPravo.Vycislenie Is Nothing Then
            lParentObject = ParentObject
        Else
            lParentObject = editPravo.Vycislenie
        End If
        If editPravo.Stupen Is Nothing Then editPravo.Stupen = lParentObject.Stupen
        ' Offers only VAT rates whose validity range contains the current moment, with both ends
        ' inclusive.
        Dim lXpcDphSadzba As New XPCollection(EditUnitOfWork, GetType(tDphSadzba), DevExpress.Data.Filtering.CriteriaOperator.Parse("PlatnostOd <= ? and PlatnostDo >= ? ", Now, Now))
        ' Assigned before the lookup is bound, so the editor opens showing the inherited rate.
        If CType(EditObject, tPausalPravo).DphSadzba Is Nothing Then
            CType(EditObject, tPausalPravo).DphSadzba = lParentObject.DphSadzba
        End If
        BindXpoLookup(BLookUpEditSadzbaDPH, "Percento", lXpcDphSadzba, "DPHSadzba!", New String() {"Percento"})
        BindXpoDateEdit(BDateEditDatum, "Datum")
        BindXpoGridLookup(BGridLookUpEditXnoUkon, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tNahradaPravo)), "NahradaPrav!", New String() {"Nazov"}, 0)
        BindXpoLookup(BLookUpEditXpcStupen, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)), "Stupen!", New String() {"Nazov"})
        '
        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BCalcEditHodnota, "Hodnota")
        BindXpoTextEdit(BCalcEditHodnotaSDph, "HodnotaSDph")
        If Not editPravo.UlohaVezba Is Nothing Then BLinkLabelUloha.Text = editPravo.UlohaVezba.LogString
        '
    End Sub

    Private Sub BLinkLabelUloha_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelUloha.LinkClicked
        ' Opens the linked task in its own edit window in modify mode.
        AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.UlohaVezba, CType(AplikaciaWin, AplikaciaWinEcoSun).DajEditUlohaTyp, AplikaciaWin, oPomocnyObjekt, EditMod.Modif, Nothing)
    End Sub

    Private Sub frmEditAdresa_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Return
        LoadInitControls()
        Me.Text = AplikaciaData.NazovTabulky(EditUnitOfWork, EditObject.ClassInfo.ClassType, eTypSlova.Jednotne)

    End Sub
    Public Overloads Sub LoadInitControls()
        BDateEditDatum.Select()
    End Sub
    '
    Public ReadOnly Property editPravo As tPausalPravo
        Get
            Return EditObject
        End Get
    End Property
    '
    Private Sub BGridLookUpEditXnoUkon_EditValueChanged_1(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoUkon.EditValueChanged
        ' Reloads the editors from the object after the lookup changes, so they show whatever
        ' Popis and Hodnota it now holds.
        BTextEditPopis.EditValue = editPravo.Popis
        BCalcEditHodnota.EditValue = editPravo.Hodnota
    End Sub
End Class
