' Edits a stock card that is a variant of a parent card, binding its catalog fields, stock limits
' and storage positions to editors. The variant code box decides which catalog record the card
' points to. The catalog the card had when opened is kept in OriginalKatalog. If the code box
' later swaps in another catalog, the original one gets its application logic switched off before
' validation and is deleted before save. After the card is saved, its current catalog is saved and
' committed as well.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditKartaVariant
    Private ReadOnly Property EditKarta As tKarta
        Get
            Return DirectCast(EditObject, tKarta)
        End Get
    End Property

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        InitControls()
    End Sub

    ''' <summary>
    ''' Set only by InitControls, which only the parameterized constructor calls. This is the
    ''' catalog the card started with.
    ''' </summary>
    Dim OriginalKatalog As tKatalog
    Private Sub InitControls()
        OriginalKatalog = EditKarta.Katalog
        ' The code box is filled once and not bound, so typed codes reach the catalog only through
        ' BTextEditKod_Validated.
        BTextEditKod.EditValue = EditKarta.Katalog.VariantKod
        BindXpoTextEdit(BTextEditNazov, $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.VariantNazov)}")
        BindXpoTextEdit(BCalcEditDoporZasoba, NameOf(EditKarta.DoporucZasoba))
        BindXpoTextEdit(BCalcEditSpodnyLimit, NameOf(EditKarta.SpodnyLimit))
        BindXpoTextEdit(BTextEditKatalogoveCislo, $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.KatalogoveCislo)}")
        BindXpoTextEdit(BButtonEditEAN11, $"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.EAN)}")
        ' The capacity editor is bound, and its layout item shown, only when the Kaktus flag is
        ' set.
        If AplikaciaData.SpolocneAppData.Kaktus Then
            BindXpoTextEdit(BCalcEditKapacita, NameOf(EditKarta.VariantKapacita))
            BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        BButtonEditEAN11.Inicializacia(EditUnitOfWork, New Tuple(Of Type, String)(GetType(tKatalog), NameOf(tKatalog.EAN)), New Tuple(Of Type, String)(GetType(tEANKarty), NameOf(tEANKarty.Ean)), New Tuple(Of Type, String)(GetType(tMjPV), NameOf(tMjPV.Ean)))
        ' Without the buttons, the ButtonClick handler that opens the grid of extra EAN codes
        ' cannot be triggered.
        If Not CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ViacEAN Then BButtonEditEAN11.Properties.Buttons.Clear()
        ' One query helper is shared by both storage position lookups.
        Dim helper = New ObneDor.Fw.Data.QueryHelper(GetQuery(Of tSkladovaPozicia), Nothing, "New(Oid)", "", "")
        BindSearchLookUpEditLinq(BLookUpEditPozVSklade, NameOf(tSkladovaPozicia.Nazov), helper, "SkladovaPozicia!", New String() {NameOf(tSkladovaPozicia.Nazov)}, 750, 0)
        BindSearchLookUpEditLinq(BLookUpEditPozVSklade2, NameOf(tSkladovaPozicia.Nazov), helper, "SkladovaPozicia2!", New String() {NameOf(tSkladovaPozicia.Nazov)}, 750, 0)
    End Sub

    Private Sub BSimpleButtonKatalog_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKatalog.Click
        ' Cards without a parent variant have nothing to open. The parent opens read-only in View
        ' mode.
        If EditKarta?.VariantRodic Is Nothing Then Exit Sub
        Dim lEDP As New EditDetailParametre
        lEDP.AplikaciaWin = AplikaciaWin
        lEDP.EditMod = EditMod.View
        lEDP.EditObject = EditKarta.VariantRodic
        lEDP.EditObjectType = GetType(tKarta)
        Dim frm = New EditKatalogKarta(lEDP)
        frm.ShowDialog()
    End Sub

    Private Sub BButtonEditEAN1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditEAN11.ButtonClick
        Dim frm = New frmVyberZGridu(GetType(tEANKarty), EditKarta.Katalog, "EANy", AplikaciaWin, "Ďalšie EAN kódy", Nothing, Nothing)
        frm.ShowDialog()
    End Sub

    Private Sub BButtonEditEAN1_NacitajKatalog() Handles BButtonEditEAN11.nacitajNeulozeneEany
        BButtonEditEAN11.neulozeneEany = DajNeulozeneEany(EditKarta.Katalog)
    End Sub

    ''' <summary>
    ''' The list starts with the catalog's main EAN, then adds each additional EAN, then each unit's
    ''' EAN. Duplicates and empty values are kept as they are.
    ''' </summary>
    Private Function DajNeulozeneEany(katalog As tKatalog) As List(Of String)
        Dim list = New List(Of String)
        list.Add(katalog.EAN)
        For Each EAN As tEANKarty In katalog.EANy
            list.Add(EAN.Ean)
        Next
        For Each EAN In katalog.VsetkyMJ
            list.Add(EAN.Ean)
        Next
        Return list
    End Function

    Private Sub EditKatalogVariant_AfterSave() Handles Me.AfterSave
        ' The catalog is flagged modified and saved and committed explicitly, after the card's own
        ' save.
        EditKarta.Katalog.SetModified()
        EditKarta.Katalog.SaveAndCommit()
    End Sub

    Private Sub EditKartaVariant_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ActiveControl = BTextEditKod
    End Sub

    Private Sub BTextEditKod_Validated(sender As Object, e As EventArgs) Handles BTextEditKod.Validated
        ' And evaluates both sides, so OriginalKatalog.NovyZaznam is read even when the box is
        ' empty. Code matching runs only while the original catalog is still new.
        If Fw.Data.DataSpolFun.MaHodnotu(BTextEditKod.EditValue) And OriginalKatalog.NovyZaznam Then
            ' Under Option Compare Text this match ignores case, so typing "a1" picks a saved
            ' variant coded "A1".
            Dim vyberKatalog = EditKarta.VariantRodic.Katalog.Varianty.Cast(Of tKatalog)().Where(Function(k) k.VariantKod = BTextEditKod.EditValue.ToString()).Select(Function(k) k).FirstOrDefault()
            ' Falling back to the original catalog re-enables its application logic, which
            ' BeforeValidate may have switched off after an earlier swap.
            If vyberKatalog Is Nothing OrElse vyberKatalog.NovyZaznam Then
                OriginalKatalog.AplikacnaLogikaVypnuta = False
                EditKarta.Katalog = OriginalKatalog
            Else
                EditKarta.Katalog = vyberKatalog
            End If
            EditKarta.Katalog.VariantKod = BTextEditKod.EditValue?.ToString()
        Else
            ' Here the box is empty or the original catalog is already saved. An unchanged code is
            ' left alone; any other value clears the catalog's code instead of storing it.
            If EditKarta.Katalog.VariantKod = CStr(BTextEditKod.EditValue) Then
                Exit Sub
            End If
            EditKarta.Katalog.VariantKod = Nothing
        End If
    End Sub

    Private Sub EditKartaVariant_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        ' The original catalog is deleted only when a different existing variant replaced it. Its
        ' application logic is off during the delete.
        If Not EditKarta.Katalog Is OriginalKatalog Then
            OriginalKatalog.AplikacnaLogikaVypnuta = True
            OriginalKatalog.Delete()
        End If
    End Sub

    Private Sub EditKartaVariant_BeforeValidate() Handles Me.BeforeValidate
        If Not EditKarta.Katalog Is OriginalKatalog Then
            OriginalKatalog.AplikacnaLogikaVypnuta = True
        End If
    End Sub

End Class
End Namespace
