' Provides an edit form for a tSkupinaVtz group record, built on the shared detail-edit base form.
' The parameterised constructor binds the text fields, the template checklist and a child grid of
' inspection definitions to the edited object. Load and the New command both run NovyZaznam, which
' fills defaults for a new record from the caller's helper object and from the parent record.
' Changing the kind lookup rebinds the report-category lookup so it only lists categories of that
' kind.
Imports System.Linq
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports System.Drawing.Printing
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Runtime.CompilerServices
Imports System.ComponentModel
Imports DevExpress.Utils.Design
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class EditSkupinaVTZ : Inherits _frmEditDetail
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        InitProperties()
        ' This runs after InitProperties, so the bindings are already in place when the helper
        ' object is set.
        oPomocnyObjekt = CType(EditObject, tSkupinaVtz)
    End Sub

    Private ReadOnly Property EditSkupina As tSkupinaVtz
        Get
            ' TryCast yields Nothing instead of throwing when EditObject is another type, so
            ' callers must allow for a null group.
            Return TryCast(EditObject, tSkupinaVtz)
        End Get
    End Property

    Private Sub InitProperties()
        BCheckedComboBoxEditSuborySablony.Adresar = AplikaciaData.Cesty.UsersDir("Protokoly", True)
        BEnumGridLookUpEditDruhVTZ.SetParams(Me, "DruhVtz", GetType(EnumDruhVTZ))
        BEnumGridLookUpEditTypElektrickehoZariadenia.SetParams(me, "TypZariadeniaElektricke", GetType(EnumTypCiselnika))
        BindXpoTextEdit(BTextEditSkupinaKod, tSkupinaVtz.Fields.SkupinaKod.PropertyName)
        BindXpoTextEdit(BMemoEditSkupinaNazov, tSkupinaVtz.Fields.SkupinaNazov.PropertyName)
        BindCheckedComboBox(BCheckedComboBoxEditSuborySablony, Nothing, "", "", tSkupinaVtz.Fields.SablonyWebProtokolov.PropertyName)
        ' The null-conditional skips the preselection when there is no group; it also skips it
        ' when the template list is empty.
        If EditSkupina?.SablonyWebProtokolov.IsNotEmpty Then
            ' The stored value is a semicolon-separated list, and each entry is trimmed; "a.docx;
            ' b.docx" preselects "a.docx" and "b.docx".
            BCheckedComboBoxEditSuborySablony.DefaultneZakliknute = CType(EditObject, tSkupinaVtz).SablonyWebProtokolov.Split(";"c).Select(Function(s) s.Trim()).ToList
        End If

        SetGridPanels()
    End Sub

    Friend Sub SetGridPanels()
        ' Shows the group's CisDefiniciePrehliadky records in a child grid, and opens
        ' EditCisDefPrehliadky to edit a row.
        UPanelGridDefiniciaPrehliadok.InitAsChildEdit(EditObject, "CisDefiniciePrehliadky", GetType(EditCisDefPrehliadky), AplikaciaWin, True, Nothing, True)
    End Sub

    Private Sub EditSkupinaVTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The designer also raises Load, where no record exists.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        NovyZaznam()

        ' A kind of 0 means none has been chosen yet, so the electrical-type row stays visible, as
        ' it does for electrical groups; for any other kind the row is hidden and its editor
        ' disabled.
        Select Case CType(EditObject, tSkupinaVtz).DruhVtz
            Case 0
                LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case EnumDruhVTZ.Elektrické
                LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case Else
                BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = False
                LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select
    End Sub

    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
        ' The base command creates the record, and the defaults must then be applied to it again.
        NovyZaznam()
        BTextEditSkupinaKod.Focus()
    End Sub

    Private Sub NovyZaznam()
        If EditMod = EditMod.Novy Then
            ' The caller can fix the kind by passing an Integer; the kind editor is then locked.
            If EDP.PomocnyObjekt IsNot Nothing AndAlso TypeOf EDP.PomocnyObjekt Is Integer Then
                CType(EditObject, tSkupinaVtz).DruhVtz = CType(EDP.PomocnyObjekt, EnumDruhVTZ)
                BEnumGridLookUpEditDruhVTZ.Enabled = False
            End If
            FieldsFromParent()
        End If
    End Sub

    Private Sub FieldsFromParent()
        If ParentObject IsNot Nothing Then
            If ParentObject.MaZmeny Then
                ' Only Yes saves the parent; No and Cancel both continue without saving.
                If MsgBox("Rodičovský záznam obsahuje zmeny. Uložiť zmeny ?", MsgBoxStyle.YesNoCancel, "Vysporiadanie zmien") = MsgBoxResult.Yes Then
                    ParentObject.SaveAndCommit()
                End If
            End If

            If CType(ParentObject, tVtzZariadenieElektricke) IsNot Nothing Then
                ' The electrical-device type is copied from the parent and locked, so the group
                ' matches its parent.
                CType(EditObject, tSkupinaVtz).TypZariadeniaElektricke = CType(ParentObject, tVtzZariadenieElektricke).TypZariadeniaElektricke
                BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue = CType(EditObject, tSkupinaVtz).TypZariadeniaElektricke
                BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = False
            End If
        End If
    End Sub

    Private Sub EditSkupinaVTZ_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Focus goes to the code only once a kind is set.
        If CType(EditObject, tSkupinaVtz).DruhVtz <> 0 Then BTextEditSkupinaKod.Focus()
    End Sub

    Private Sub bTextEdit_LostFocus(sender As Object, e As System.EventArgs) Handles Me.LostFocus
        If Not IsNothing(Me) Then
            ' Pushes pending control edits into the current item of EditCollection when the form
            ' loses focus.
            If Me.CanFocus Then Me.BindingContext(EditCollection).EndCurrentEdit()
        End If
    End Sub

    Private Sub BEnumGridLookUpEditDruhVTZ_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditDruhVTZ.EditValueChanged
        SetKategRs()
    End Sub

    Private Sub SetKategRs()
        ' The old binding and columns are cleared first, because adding a second binding to the
        ' same property would fail in WinForms.
        BLookUpEditXnoKategoriaReviznejSpravy.DataBindings.Clear()
        BLookUpEditXnoKategoriaReviznejSpravy.Properties.Columns.Clear()
        If DataSpolFun.MaHodnotu(BEnumGridLookUpEditDruhVTZ.EditValue) Then
            ' The "?" parameter filters categories to the selected kind; with no kind selected,
            ' the Else branch lists every category.
            Dim xpc_KategReviznejSpravy = New XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy), CriteriaOperator.Parse("DruhVtz = ?", BEnumGridLookUpEditDruhVTZ.EditValue))
            BindXpoLookup(BLookUpEditXnoKategoriaReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName, xpc_KategReviznejSpravy, tSkupinaVtz.Fields.KategReviznejSpravy.PropertyName & "!", {tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName})
        Else
            Dim xpc_KategReviznejSpravy = New XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy))
            BindXpoLookup(BLookUpEditXnoKategoriaReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName, xpc_KategReviznejSpravy, tSkupinaVtz.Fields.KategReviznejSpravy.PropertyName & "!", {tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName})
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
