' An edit-detail form for an inspection definition record. The constructor that takes edit
' parameters binds each editor to a property of the edited object, and narrows the group and
' inspection-type lookups to the record's DruhUtz unless that value is Rozvadzace. When the form
' loads, or the New bar command runs, in insert mode, the record is prefilled from ParentObject (a
' group, another definition or a device) and the inherited editors are locked. Changing the device
' kind re-filters both lookups through a helper on EditZariadenieUtz.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
Public Class EditCisDefPrehliadkyUTZ
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Leaves the editors unbound, because InitProperties is not called here.
    ''' </summary>
    Sub New()

        ' Táto metóda je vyžadovaná pre Windows Form Designer.
        InitializeComponent()
        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().
    End Sub

    Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)

        ' InitProperties must follow InitializeComponent, since the designer code creates the
        ' controls it binds.
        MyBase.New(EDP)

        ' Táto metóda je vyžadovaná pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód za volanie InitializeComponent().
        InitProperties()
    End Sub

    Private Sub InitProperties()

        BImageComboBoxEditDruhZariadenia.SetParams(Me, "DruhUtz", GetType(ObneDor.EcoSun.Data.EnumDruhUTZ), False)

        ' The lookup collection is built on EditUnitOfWork, so a picked object comes from the same
        ' unit of work that edits the record.
        BindXpoLookup(BLookUpEditXnoVykonavatel,
                      "Vykonavatel",
                      New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUtzVykonavatelPrehliadky)),
                      "VykonavatelPrehliadky!",
                      New String() {"Vykonavatel"}
                     )

        BindXpoTextEdit(BTextEditInterval, "Interval")
        BindImageComboBoxEditEnum(BImageComboBoxEditMierka, GetType(ObneDor.EcoSun.Data.eMierka), "Mierka", False)

        ' The branch is chosen once, from DruhUtz as it stands when the form is built. For
        ' Rozvadzace every group and inspection type is offered. For any other kind, the criteria
        ' "DruhUtz = ?" shows only rows of that kind. In insert mode DruhUtz may be set later by
        ' FieldsFromParent; the editor's EditValueChanged handler then re-filters.
        If CType(EditObject, ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky).DruhUtz = ObneDor.EcoSun.Data.EnumDruhUTZ.Rozvadzace Then
            BindXpoLookup(BLookUpEditXnoSkupinaKod,
                           "SkupinaKod",
                           New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tSkupinaUtz)),
                           "SkupinaUtz!",
                           New String() {"SkupinaKod",
                                         "SkupinaNazov"}
                           )

            BindXpoLookup(BLookUpEditXnoDruhPrehliadky,
                           "Nazov",
                           New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUtzDruhPrehliadky)),
                           "DruhPrehliadky!",
                           New String() {ObneDor.EcoSun.Data.tDruhPrehliadky.Fields.Nazov.PropertyName}
                           )

        Else
            BindXpoLookup(BLookUpEditXnoSkupinaKod,
                           "SkupinaKod",
                           New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tSkupinaUtz),
                                                                DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhUtz = ? ",
                                                                                       CType(EditObject, ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky).DruhUtz)),
                           "SkupinaUtz!",
                           New String() {"SkupinaKod",
                                         "SkupinaNazov"}
                           )

            BindXpoLookup(BLookUpEditXnoDruhPrehliadky,
                           "Nazov",
                           New ObneDor.Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(ObneDor.EcoSun.Data.tUtzDruhPrehliadky),
                                                                DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhUtz = ? ",
                                                                                       CType(EditObject, ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky).DruhUtz)),
                           "DruhPrehliadky!",
                           New String() {"Nazov"}
                           )
        End If

        BindXpoTextEdit(BMemoEditPopis, "Popis")
        BindXpoCheckEdit(BCheckEditLenSkuskaPrvehoKs, "LenSkuskaPrvehoKs")

        BindImageComboBoxEditEnum(BImageComboBoxEditGenerovatPodla, GetType(ObneDor.EcoSun.Data.EnumGenerujPodla), "GenerujPodla", False)

    End Sub

    Private Sub NovyZaznam()

        ' Prefilling happens only for new records; editing an existing record leaves its values
        ' and editors untouched.
        If EditMod = ObneDor.Fw.Win.EditMod.Insert Then
            BCheckEditLenSkuskaPrvehoKs.Checked = False
            FieldsFromParent()
        End If
    End Sub

    Private Sub SetFieldsFromParent()

        ' Locks the kind and group editors, so a record created under a parent keeps the kind and
        ' group taken from it.
        BImageComboBoxEditDruhZariadenia.Enabled = False
        With CType(EditObject, ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky)
            BImageComboBoxEditDruhZariadenia.EditValue = .DruhUtz
            BImageComboBoxEditDruhZariadenia.Enabled = False
            BLookUpEditXnoSkupinaKod.EditValue = .SkupinaUtz
            BLookUpEditXnoSkupinaKod.Enabled = False
        End With

    End Sub

    Private Sub FieldsFromParent()

        ' Without a parent nothing is prefilled and both editors stay enabled.
        If ParentObject Is Nothing Then Exit Sub

        With CType(EditObject, ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky)

            ' An exact type comparison, so an object of a type derived from tSkupinaUtz falls to
            ' the Else branch.
            If ParentObject.GetType Is GetType(ObneDor.EcoSun.Data.tSkupinaUtz) Then

                ' Only Yes saves the parent; No and Cancel both continue. The record is added to
                ' the parent's CisDefiniciePrehliadky only when the parent has unsaved changes.
                If ParentObject.MaZmeny Then
                    If MsgBox("Rodičovský záznam obsahuje zmeny. Uložiť zmeny ?", MsgBoxStyle.YesNoCancel, "Vysporiadanie zmien") = MsgBoxResult.Yes Then
                        ParentObject.SaveAndCommit()
                    End If
                    CType(ParentObject, ObneDor.EcoSun.Data.tSkupinaUtz).CisDefiniciePrehliadky.Add(EditObject)
                End If

                .DruhUtz = CType(ParentObject, ObneDor.EcoSun.Data.tSkupinaUtz).DruhUtz
                .SkupinaUtz = CType(ParentObject, ObneDor.EcoSun.Data.tSkupinaUtz)
                SetFieldsFromParent()
            Else
                If TypeOf ParentObject Is ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky Then
                    .DruhUtz = CType(ParentObject, ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky).DruhUtz
                    If CType(ParentObject, ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky).SkupinaUtz IsNot Nothing Then
                        ' The group is fetched by Oid through the edited record's own Session, so
                        ' the assigned reference belongs to that session. If no object with that
                        ' Oid is found, SkupinaUtz stays unset while DruhUtz is still copied.
                        If .Session.GetObjectByKey(Of ObneDor.EcoSun.Data.tSkupinaUtz)(CType(ParentObject, ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky).SkupinaUtz.Oid) IsNot Nothing Then
                            .SkupinaUtz = .Session.GetObjectByKey(Of ObneDor.EcoSun.Data.tSkupinaUtz)(CType(ParentObject, ObneDor.EcoSun.Data.tUtzCisDefiniciaPrehliadky).SkupinaUtz.Oid)
                        End If
                    End If
                End If
                ' A separate If rather than ElseIf. SetFieldsFromParent below runs for every
                ' parent that is not a group, even when neither type matched; the editors are then
                ' locked with whatever values the record already holds.
                If TypeOf ParentObject Is ObneDor.EcoSun.Data.tZariadenie Then
                    .DruhUtz = CType(ParentObject, ObneDor.EcoSun.Data.tZariadenie).DruhUtz
                    If CType(ParentObject, ObneDor.EcoSun.Data.tZariadenie).Skupina IsNot Nothing Then
                        If .Session.GetObjectByKey(Of ObneDor.EcoSun.Data.tSkupinaUtz)(CType(ParentObject, ObneDor.EcoSun.Data.tZariadenie).Skupina.Oid) IsNot Nothing Then
                            .SkupinaUtz = .Session.GetObjectByKey(Of ObneDor.EcoSun.Data.tSkupinaUtz)(CType(ParentObject, ObneDor.EcoSun.Data.tZariadenie).Skupina.Oid)
                        End If
                    End If
                End If
                SetFieldsFromParent()
            End If
        End With

    End Sub

    Private Sub BImageComboBoxEditDruhZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditDruhZariadenia.EditValueChanged

        ' Both lookups are re-filtered by the newly chosen kind, including when
        ' SetFieldsFromParent assigns the value in code.
        EditZariadenieUtz.NastavFilterPodlaDruhuUtz(BLookUpEditXnoSkupinaKod, BImageComboBoxEditDruhZariadenia)
        EditZariadenieUtz.NastavFilterPodlaDruhuUtz(BLookUpEditXnoDruhPrehliadky, BImageComboBoxEditDruhZariadenia)
    End Sub

    Private Sub EditCisDefPrehliadkyUTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Skipped at design time, so the designer does not run the prefill.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            NovyZaznam()
        End If
    End Sub

    Public Overrides Sub BarKlikNovy()

        MyBase.BarKlikNovy()

        ' NovyZaznam runs after the base command and acts only if EditMod is Insert at that point.
        NovyZaznam()
    End Sub

End Class
End Namespace
