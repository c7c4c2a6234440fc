' Edit form for a tParameterPolozka item: it binds the item's text fields and type combo to its
' properties and shows the list fields only for list-based types. Both constructors skip setup in
' design mode. Otherwise they run InitializeComponent before InitControls, because the bindings
' need the controls to exist. InitControls links a new item to its parent group, titles the form
' from the group name and sets the starting list visibility. Each later type change applies the
' visibility again.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditParameter
    Public Sub New()
        If Systemove.IsDesignMode Then
            Return
        End If
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitControls()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        If Systemove.IsDesignMode Then
            Return
        End If

        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitControls()

    End Sub

    Private ReadOnly Property Skupina As tParameterSkupina
        Get
            ' The cast throws if EditObject holds a type other than tParameterPolozka.
            Dim pobjekt = CType(EditObject, tParameterPolozka)
            Return pobjekt.Skupina
        End Get
    End Property

    Private Sub InitControls()

        ' A parent group is assigned only to a new item, and only when a parent is given. Existing
        ' items keep their group.
        If EditMod = EditMod.Novy Then
            If ParentObject IsNot Nothing Then
                CType(EditObject, tParameterPolozka).Skupina = CType(ParentObject, tParameterSkupina)
            End If
        End If
        ' If there is no group or no group name, the title is left unchanged and ZakazPrezeranie
        ' is set instead.
        If Skupina?.Nazov IsNot Nothing Then
            Text = Skupina.Nazov
        Else
            ZakazPrezeranie = True
        End If

        BindXpoTextEdit(BTextEditParameter, NameOf(tParameterPolozka.Parameter))
        BindXpoTextEdit(BTextEditKodParametra, NameOf(tParameterPolozka.KodParameter))
        BindXpoTextEdit(BTextEditParameterIneJazyky, NameOf(tParameterPolozka.ParameterIneJazyky))
        BindImageComboBoxEditEnum(BImageComboBoxEditeParameterTyp, GetType(eParameterTyp), NameOf(tParameterPolozka.Typ), False)
        BindXpoTextEdit(BTextEditZoznam, NameOf(tParameterPolozka.Zoznam))
        BindXpoTextEdit(BTextEditZoznamIneJazyky, NameOf(tParameterPolozka.ZoznamIneJazyky))
        ZmenVisibility()
    End Sub

    Private Sub ZmenVisibility()

        ' AndAlso runs the CInt conversion only after MaHodnotu passes. HodnotaZoZoznamu or
        ' ViacHodnotZoZoznamu shows both list rows, and any other type or an empty value hides
        ' them.
        If DataSpolFun.MaHodnotu(BImageComboBoxEditeParameterTyp?.EditValue) AndAlso
            (CInt(BImageComboBoxEditeParameterTyp.EditValue) = eParameterTyp.HodnotaZoZoznamu OrElse CInt(BImageComboBoxEditeParameterTyp.EditValue) = eParameterTyp.ViacHodnotZoZoznamu) Then
            BLayoutControlItemZoznam.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLayoutControlItemZoznamIneJazyky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemZoznam.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemZoznamIneJazyky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Keeps the list rows in step with the selected type as soon as it changes.
    ''' </summary>
    Private Sub BImageComboBoxEditeParameterTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditeParameterTyp.EditValueChanged
        Call ZmenVisibility()
    End Sub
End Class
End Namespace
