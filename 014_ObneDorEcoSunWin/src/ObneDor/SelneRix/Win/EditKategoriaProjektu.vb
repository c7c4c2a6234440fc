' Edit form for a project category record. The constructor that takes EditDetailParametre binds
' the code, name, number and type editors and a child grid to the edit object, plus extra fields
' depending on the Zaldera and CC application flags. On load the form focuses the name box, sets
' the subcategory item's layout visibility, and for new records presets the type from the parent
' collection's criteria.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data, ObneDor.Fw.Win, ObneDor.SelneRix.Data

Namespace Global.ObneDor.SelneRix.Win
Public Class EditKategoriaProjektu

    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        ' Binding runs after InitializeComponent, because it uses the designer-created controls.
        InitProperties()
    End Sub


    Private Sub InitProperties()
        BindXpoTextEdit(BCalcEditCislo, tKategoriaPripadu.Fields.Cislo.PropertyName)
        BindXpoTextEdit(BTextEditKod, "Kod")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindImageComboBoxEditEnum(BLookUpEditTyp, GetType(eTypPripadu), "Typ", False)
        UPanelGridChild1.InitAsChildEdit(Me.EditObject, "PodKategoria", Nothing, Me.AplikaciaWin, True, Nothing, True)
        ' The subcategory picker is bound only under Zaldera. LoadInitControls shows its layout
        ' item under the same flag.
        If (CType(AplikaciaData, AplikaciaDataSelnerix)).SpolocneAppData.Zaldera Then
            BindCheckedComboBox(BCheckedComboBoxEditXpcPodKategorie, New XPCollectionSun(Of tPodKategoriaPripadu)(EditUnitOfWork), "Nazov", "Oid", "PodKategorieOid")
        End If
        ' The approval mail field is bound only when the CC flag is set; otherwise it stays
        ' unbound.
        If (CType(AplikaciaData, AplikaciaDataSelnerix)).SpolocneAppData.CC Then
            BindXpoTextEdit(Me.BTextEditFinalneSchvalenieMail, "FinalneSchvalenieMail")
        End If
    End Sub

    Private Sub frmEditKategoriaAktivity_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        LoadInitControls()
        ' Existing records keep their stored type; only new ones get it from the parent criteria.
        If EditMod = EditMod.New Then
            'automaticky sa nastavi TYP, pod KATEGORIA v prípade ak je pridávanie v riadku pod kategóriou
            Me.BLookUpEditTyp.EditValue = GlobalData.DajTypZCriteria(ParentCollection)
        End If
    End Sub

    Private Sub LoadInitControls()
        BTextEditNazov.Select()
        If (CType(AplikaciaData, AplikaciaDataSelnerix)).SpolocneAppData.Zaldera Then
            Me.BLayoutControlItemPodKategorie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.BLayoutControlItemPodKategorie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub LayoutControlKatAktivity_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles LayoutControlKatAktivity.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
