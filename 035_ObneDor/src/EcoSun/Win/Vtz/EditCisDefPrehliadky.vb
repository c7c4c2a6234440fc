' Edits one inspection definition (tCisDefiniciePrehliadky). The constructor binds each editor to
' a field of the edited object and sets up the child grid of replaced definitions. When a new
' record opens, on load or through the New button, fields are pre-filled from the parent object
' and those editors are locked. Changing the equipment kind or the electrical type re-filters the
' group and inspection-type lookups through shared EditZariadenieVtz helpers. Each lookup change
' re-checks whether the child grid's New button may be enabled.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win.ClassComponentMenuItem
Imports ObneDor.Fw.Win.bDockPanel
Imports ObneDor.Fw.Win.ClassControlHelper
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
Public Class EditCisDefPrehliadky

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The parameterless constructor only builds the controls. Binding happens here, after the base
    ''' constructor has received EDP, because InitProperties reads EditObject and EditUnitOfWork.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.InitProperties()
    End Sub
    Private Sub InitProperties()
        Me.BEnumGridLookUpEditDruhZariadenia.SetParams(Me, tCisDefiniciePrehliadky.Fields.DruhVtz.PropertyName, GetType(EnumDruhVTZ))
        Me.BindXpoLookup(BLookUpEditXnoVykonavatel, tVykonavatelPrehliadky.Fields.Vykonavatel.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tVykonavatelPrehliadky)), "VykonavatelPrehliadky!", tVykonavatelPrehliadky.Fields.Vykonavatel.PropertyName)

        Me.BindXpoTextEdit(Me.BTextEditInterval, tCisDefiniciePrehliadky.Fields.Interval.PropertyName)

        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditMierka, GetType(eMierka), "Mierka")

        ' The lookup filter is fixed from the kind stored at this moment. VSETKY lists every group
        ' and inspection type. Any other kind lists only those whose DruhVtz equals it, so a
        ' definition of kind X offers only groups and inspection types of kind X. Later changes of
        ' the kind are handled by the EditValueChanged handler below.
        If CType(Me.EditObject, tCisDefiniciePrehliadky).DruhVtz = EnumDruhVTZ.VSETKY Then
            Me.BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tSkupinaVtz)), "SkupinaVtz!", tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName)

            Me.BindXpoLookup(BLookUpEditXnoDruhPrehliadky, tDruhPrehliadky.Fields.Nazov.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhPrehliadky)), "DruhPrehliadky!", tDruhPrehliadky.Fields.Nazov.PropertyName)
        Else
            Me.BindXpoLookup(BLookUpEditXnoSkupinaDruh, tSkupinaVtz.Fields.SkupinaKod.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz = ? ", CType(EditObject, tCisDefiniciePrehliadky).DruhVtz)), "SkupinaVtz!", tSkupinaVtz.Fields.SkupinaKod.PropertyName, tSkupinaVtz.Fields.SkupinaNazov.PropertyName)

            Me.BindXpoLookup(BLookUpEditXnoDruhPrehliadky, tDruhPrehliadky.Fields.Nazov.PropertyName, New XPCollectionSun(Me.EditUnitOfWork, GetType(tDruhPrehliadky), CriteriaOperator.Parse("DruhVtz = ? ", CType(EditObject, tCisDefiniciePrehliadky).DruhVtz)), "DruhPrehliadky!", tDruhPrehliadky.Fields.Nazov.PropertyName)
        End If

        Me.BEnumGridLookUpEditTypElektrickehoZariadenia.SetParams(Me, tCisDefiniciePrehliadky.Fields.TypZariadeniaElektricke.PropertyName, GetType(EnumTypCiselnika))

        Me.BindXpoTextEdit(Me.BTextEditPopis, tCisDefiniciePrehliadky.Fields.Popis.PropertyName)

        Me.BindXpoCheckEdit(Me.BCheckEditVynechatNoveZariadenie, tCisDefiniciePrehliadky.Fields.VynechatNoveZariadenie.PropertyName)

        Me.BindImageComboBoxEditEnum(Me.BLookUpEditGenerujPodla, GetType(EnumGenerujPodla), tCisDefiniciePrehliadky.Fields.GenerujPodla.PropertyName)
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditPodlaPredpisu, GetType(EnumPodlaPredpisu), "PodlaPredpisu")
        Me.BindXpoTextEdit(Me.BTextEditPredpis, "Predpis")

        Me.BindXpoCheckEdit(Me.BCheckEditOdoslatEmailNotifikaciuZodpovednemu, "VtzPrehliadkyNotifikacia")
        Me.BindXpoTextEdit(Me.BCalcEditNotifikaciaPocetDniPred, "VtzPrehliadkyNotifPocDniPred")
        Me.BindXpoTextEdit(Me.BSpinEditOpakovatKazdych, "VtzPrehliadkyNotifOpakovanie")
        Me.BindXpoTextEdit(Me.BTextEdit1ZasielatAjNaTietoAdresy, "VtzPrehliadkyNotifikaciaDalsieAdresy")

        ' The repeat count accepts values from 0 up to Int32.MaxValue.
        Me.BSpinEditOpakovatKazdych.Properties.MinValue = Decimal.Zero
        Me.BSpinEditOpakovatKazdych.Properties.MaxValue = Int32.MaxValue

        SetGridPanels()
    End Sub

    Private Sub SetGridPanels()
        ' The child grid shows the edited object's NahradeneDefinicie collection, and each of its
        ' rows is edited with EditNahradenaPrehliadka.
        UPanelGridNahradenePrehliadky1.InitAsChildEdit(Me.EditObject, tCisDefiniciePrehliadky.Fields.NahradeneDefinicie.PropertyName, GetType(EditNahradenaPrehliadka), Me.AplikaciaWin, True, Nothing, True)
    End Sub

    ''' <summary>
    ''' Runs from both Load and BarKlikNovy but acts only in new mode. The child grid's New button
    ''' starts disabled and stays so until PovinneHodnoty finds the kind, group and inspection type
    ''' all filled in.
    ''' </summary>
    Private Sub NovyZaznam()
        If Me.EditMod = EditMod.Novy Then
            Me.BCheckEditVynechatNoveZariadenie.Checked = False
            Me.UPanelGridNahradenePrehliadky1.BarButtonItemNovy.Enabled = False
            Me.FieldsFromParent()
        End If
    End Sub

    ''' <summary>
    ''' Copies the inherited values from the edited object into the editors and disables them, so
    ''' values taken from the parent cannot be changed in the form.
    ''' </summary>
    Private Sub SetFieldsFromParent()
        Me.BEnumGridLookUpEditDruhZariadenia.Enabled = False
        With CType(Me.EditObject, tCisDefiniciePrehliadky)
            Me.BEnumGridLookUpEditDruhZariadenia.EditValue = .DruhVtz
            Me.BEnumGridLookUpEditDruhZariadenia.Enabled = False

            Me.BLookUpEditXnoSkupinaDruh.EditValue = .SkupinaVtz
            Me.BLookUpEditXnoSkupinaDruh.Enabled = False

            Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue = .TypZariadeniaElektricke
            Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Without a parent, nothing is pre-filled. A group parent supplies all three fields. Any other
    ''' parent supplies only the fields its own type carries.
    ''' </summary>
    Private Sub FieldsFromParent()
        If Me.ParentObject Is Nothing Then Exit Sub

        With CType(Me.EditObject, tCisDefiniciePrehliadky)
            If Me.ParentObject.GetType Is GetType(tSkupinaVtz) Then
                ' If the parent group has unsaved changes, the user is asked whether to save them.
                ' Only in this case is the new definition added to the group's
                ' CisDefiniciePrehliadky collection, and it is added whether the answer is Yes, No
                ' or Cancel.
                If Me.ParentObject.MaZmeny = True Then
                    If MsgBox("Rodičovský záznam obsahuje zmeny. Uložiť zmeny ?", MsgBoxStyle.YesNoCancel, "Vysporiadanie zmien") = vbYes Then Me.ParentObject.SaveAndCommit()
                    CType(Me.ParentObject, tSkupinaVtz).CisDefiniciePrehliadky.Add(Me.EditObject)
                End If
                .DruhVtz = CType(Me.ParentObject, tSkupinaVtz).DruhVtz
                .SkupinaVtz = CType(Me.ParentObject, tSkupinaVtz)
                .TypZariadeniaElektricke = CType(Me.ParentObject, tSkupinaVtz).TypZariadeniaElektricke
                Me.SetFieldsFromParent()
            Else
                If TypeOf Me.ParentObject Is tCisDefiniciePrehliadky Then
                    .DruhVtz = CType(Me.ParentObject, tCisDefiniciePrehliadky).DruhVtz
                    If CType(Me.ParentObject, tCisDefiniciePrehliadky).SkupinaVtz IsNot Nothing Then
                        ' The group is fetched by its Oid from the edited object's own Session, so
                        ' the assigned reference belongs to the same session as the edited object.
                        ' If that key is not found there, SkupinaVtz keeps its current value.
                        If .Session.GetObjectByKey(Of tSkupinaVtz)(CType(CType(Me.ParentObject, tCisDefiniciePrehliadky).SkupinaVtz, XPObjectBase).Oid) IsNot Nothing Then .SkupinaVtz = .Session.GetObjectByKey(Of tSkupinaVtz)(CType(CType(Me.ParentObject, tCisDefiniciePrehliadky).SkupinaVtz, XPObjectBase).Oid)
                    End If
                End If
                If TypeOf Me.ParentObject Is tZariadenie Then
                    .DruhVtz = CType(Me.ParentObject, tZariadenie).DruhVtz
                    If CType(Me.ParentObject, tZariadenie).Skupina IsNot Nothing Then
                        If .Session.GetObjectByKey(Of tSkupinaVtz)(CType(CType(Me.ParentObject, tZariadenie).Skupina, XPObjectBase).Oid) IsNot Nothing Then .SkupinaVtz = .Session.GetObjectByKey(Of tSkupinaVtz)(CType(CType(Me.ParentObject, tZariadenie).Skupina, XPObjectBase).Oid)

                    End If
                End If
                ' This is an exact type comparison, so a subclass of tVtzZariadenieElektricke does
                ' not match, unlike the TypeOf checks above.
                If Me.ParentObject.GetType Is GetType(tVtzZariadenieElektricke) Then
                    .TypZariadeniaElektricke = CType(Me.ParentObject, tVtzZariadenieElektricke).TypZariadeniaElektricke
                End If
                ' The editors are locked for any non-group parent, even one that matches none of
                ' the types checked above.
                Me.SetFieldsFromParent()
            End If
        End With

    End Sub

    ''' <summary>
    ''' When the kind changes, the electrical-type editor and its layout item are adjusted, both
    ''' lookups are re-filtered for the new kind, and then the New button condition is re-checked.
    ''' </summary>
    Private Sub BEnumGridLookUpEditDruhZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditDruhZariadenia.EditValueChanged
        EditZariadenieVtz.NastavTEZPodlaDruhuVtz(Me.BEnumGridLookUpEditTypElektrickehoZariadenia, Me.BEnumGridLookUpEditDruhZariadenia, Me.LayoutControlItemTEZ)
        EditZariadenieVtz.NastavFilterPodlaDruhuVtz(Me.BLookUpEditXnoSkupinaDruh, Me.BEnumGridLookUpEditDruhZariadenia)
        EditZariadenieVtz.NastavFilterPodlaDruhuVtz(Me.BLookUpEditXnoDruhPrehliadky, Me.BEnumGridLookUpEditDruhZariadenia)
        Me.PovinneHodnoty()
    End Sub
    ''' <summary>
    ''' The group lookup is re-filtered for the chosen electrical type before the New button
    ''' condition is re-checked.
    ''' </summary>
    Private Sub BEnumGridLookUpEditTypElektrickehoZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditTypElektrickehoZariadenia.EditValueChanged
        EditZariadenieVtz.NastavFilterPodlaTEZ(Me.BLookUpEditXnoSkupinaDruh, Me.BEnumGridLookUpEditTypElektrickehoZariadenia)
        Me.PovinneHodnoty()
    End Sub
    ''' <summary>
    ''' In design mode this is skipped, since NovyZaznam needs a live edit object and parent.
    ''' </summary>
    Private Sub EditCisDefPrehliadky_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode = False Then
            Me.NovyZaznam()
        End If
    End Sub

    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        Me.NovyZaznam()
    End Sub

    ''' <summary>
    ''' Enables the button only in new mode when none of the three editors shows "-". Nothing here
    ''' disables it again, so once enabled it stays enabled even if a value is later cleared.
    ''' </summary>
    Private Sub PovinneHodnoty()
        If Me.EditMod = EditMod.Novy And Me.BEnumGridLookUpEditDruhZariadenia.Text <> "-" And Me.BLookUpEditXnoSkupinaDruh.Text <> "-" And Me.BLookUpEditXnoDruhPrehliadky.Text <> "-" Then
            Me.UPanelGridNahradenePrehliadky1.BarButtonItemNovy.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both the inspection-type and group lookups.
    ''' </summary>
    Private Sub BLookUpEditXnoDruhPrehliadky_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoDruhPrehliadky.EditValueChanged, BLookUpEditXnoSkupinaDruh.EditValueChanged
        Me.PovinneHodnoty()
    End Sub

#Region "Layout "
    ''' <summary>
    ''' Layout upgrades are handed to the shared LayoutUpgradeReset routine.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub
#End Region

End Class
End Namespace
