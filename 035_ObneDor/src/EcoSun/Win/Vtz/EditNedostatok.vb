' Edits a tNedostatok record that belongs to a parent tPrehliadka or tUtzPrehliadka. The
' constructor binds the controls to the edited object. The Load handler does three things: it
' numbers a new record, narrows the tDruhNedostatku lookup by the parent's DruhVtz or DruhUtz, and
' finally sets bolLoad. Only once that flag is set do the lookup and checkbox handlers write back
' to the object, copying description text and computing the removal deadline from the parent's
' Datum. A button opens a separate tUloha editor in its own unit of work, prefilled from this
' record.
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Namespace EcoSun.Win.Vtz
Public Class EditNedostatok
    Inherits _frmEditDetail

    ''' <summary>
    ''' Stays False until Load finishes, so the EditValueChanged and CheckedChanged events raised
    ''' while controls are bound and initialized neither overwrite object values nor prepend
    ''' description text.
    ''' </summary>
    Private bolLoad As Boolean = False


    ''' <summary>
    ''' DirectCast throws InvalidCastException if EditObject is not a tNedostatok.
    ''' </summary>
    Public ReadOnly Property EditObjectNedostatok() As tNedostatok
        Get
            Return DirectCast(EditObject, tNedostatok)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitProperties runs only outside the designer, because the bindings need EditUnitOfWork and
    ''' live data.
    ''' </summary>
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované návrhárom.
        InitializeComponent()

        ' Pridajte všetky inicializášne kódy po volaní InitializeComponent().
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        ' Starts with an unfiltered source over all tDruhNedostatku. Load replaces it with a
        ' filtered source when a parent object exists.
        BindXpoGridLookup(BGridLookUpEditXnoDruhNedostatku, "KodNedostatku", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDruhNedostatku)), "DruhNedostatku!", {"NormaCYREZA.Oznacenie", "Kategoria", "ClanokCYREZA.Oznacenie", "KodNedostatku", "PopisNedostatku"}, 0)

        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoDateEdit(BDateEditTerminOdstranenia, "TerminOdstranenia")
        BindXpoDateEdit(BDateEditDatumOdstranenia, "DatumOdstranenia")
        BindXpoCheckEdit(BCheckEditNedostatokOdstraneny, "NedostatokOdstraneny")
        BindXpoTextEdit(BMemoEditTextNedostatku, "TextNedostatku")
        BindXpoTextEdit(BMemoEditPopisNedostatku, "TextNedostatku")

        BindXpoLookupView(BLookUpEditNedostatokZadal, "LoginMeno", XpViewPlatniUzivatelia(Nothing), "NedostatokZadal!", {tUzivatel.Fields.LoginMeno.PropertyName}, 0)
    End Sub

    ''' <summary>
    ''' A cleared value fails MaHodnotu, so the object's DruhNedostatku and the fields derived from
    ''' it are left as they were.
    ''' </summary>
    Private Sub BGridLookUpEditXnoDruhNedostatku_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoDruhNedostatku.EditValueChanged
        If Not bolLoad Then Exit Sub
        If MaHodnotu(BGridLookUpEditXnoDruhNedostatku.EditValue) Then
            EditObjectNedostatok.DruhNedostatku = DirectCast(BGridLookUpEditXnoDruhNedostatku.EditValue, tDruhNedostatku)
            SetFieldsFromDruhNedostatku()
        End If
    End Sub

    Private Sub BCheckEditNedostatokOdstraneny_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNedostatokOdstraneny.CheckedChanged
        If Not bolLoad Then Exit Sub
        ' sender is read late-bound to get EditValue. The same value drives both the object
        ' property and the date editor's state.
        EditObjectNedostatok.NedostatokOdstraneny = CBool(sender.EditValue)
        NastavDatumOdstranenia(CBool(sender.EditValue))
    End Sub
    '_Sprava Nastavenia dátumu odstránenia
    Private Sub NastavDatumOdstranenia(lStavOdstranenia As Boolean)
        ' When checked, the date editor is enabled and prefilled with the current time only if the
        ' object has no date yet (DBNull or the default Date), so an existing date is kept. When
        ' unchecked, the editor is set to Date.MinValue and disabled.
        If lStavOdstranenia = True Then
            BDateEditDatumOdstranenia.Enabled = True
            If IsDBNull(DirectCast(EditObject, tNedostatok).DatumOdstranenia) Then
                BDateEditDatumOdstranenia.EditValue = Date.Now
            Else
                If DirectCast(EditObject, tNedostatok).DatumOdstranenia = Nothing Then
                    BDateEditDatumOdstranenia.EditValue = Date.Now
                End If
            End If
        Else
            BDateEditDatumOdstranenia.EditValue = Date.MinValue
            BDateEditDatumOdstranenia.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Proposes the next number as the parent's Nedostatky count plus one: with 3 existing items
    ''' Cislo becomes "4". With no parent, an empty collection or a parent of neither exact type
    ''' (GetType Is does not match subclasses), it stays "1".
    ''' </summary>
    Public Sub LoadInitControls()
        Dim i As Integer
        Dim oPrehliadkaUpload As tPrehliadka
        Dim oPrehliadkaUTZUpload As tUtzPrehliadka
        i = 1
        If ParentObject IsNot Nothing Then
            If ParentObject.GetType() Is GetType(tPrehliadka) Then
                oPrehliadkaUpload = DirectCast(ParentObject, tPrehliadka)
                If oPrehliadkaUpload IsNot Nothing Then
                    If oPrehliadkaUpload.Nedostatky.Count > 0 Then i = oPrehliadkaUpload.Nedostatky.Count + 1
                End If
            ElseIf ParentObject.GetType() Is GetType(tUtzPrehliadka) Then
                oPrehliadkaUTZUpload = DirectCast(ParentObject, tUtzPrehliadka)
                If oPrehliadkaUTZUpload IsNot Nothing Then
                    If oPrehliadkaUTZUpload.Nedostatky.Count > 0 Then i = oPrehliadkaUTZUpload.Nedostatky.Count + 1
                End If
            End If
        End If

        ' Written to both the object and the control so the displayed value matches immediately.
        EditObjectNedostatok.Cislo = i.ToString
        BTextEditCislo.EditValue = EditObjectNedostatok.Cislo

        ' The Rennolor flag from application-wide data shows or hides two layout items. The cast
        ' throws if AplikaciaData is not AplikaciaDataEcosun.
        If DirectCast(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Rennolor = True Then
            EmptySpaceItemRennolor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItemRennolor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            EmptySpaceItemRennolor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemRennolor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub SetFieldsFromDruhNedostatku()
        Dim oDruhNedostatku As tDruhNedostatku = Nothing
        If MaHodnotu(BGridLookUpEditXnoDruhNedostatku.EditValue) Then
            ' The kind's PopisNedostatku is prepended to the memo's current text rather than
            ' replacing it. With memo "abc" and description "X" the text becomes "Xabc", and
            ' choosing another kind prepends again.
            oDruhNedostatku = DirectCast(BGridLookUpEditXnoDruhNedostatku.EditValue, tDruhNedostatku)
            '_Sprava Toto bude nastavovat detail nedostatku
            EditObjectNedostatok.TextNedostatku = oDruhNedostatku.PopisNedostatku & BMemoEditTextNedostatku.Text
            BMemoEditTextNedostatku.Text = EditObjectNedostatok.TextNedostatku
            ' The deadline is the parent's Datum plus DniNaOdstranenie days, so 14 gives a date
            ' two weeks after the inspection. Without a parent, TerminOdstranenia and its editor
            ' are left unchanged.
            If ParentObject?.GetType() Is GetType(tPrehliadka) Then
                EditObjectNedostatok.TerminOdstranenia = DirectCast(ParentObject, tPrehliadka).Datum.AddDays(oDruhNedostatku.DniNaOdstranenie)
            ElseIf ParentObject?.GetType() Is GetType(tUtzPrehliadka) Then
                EditObjectNedostatok.TerminOdstranenia = DirectCast(ParentObject, tUtzPrehliadka).Datum.AddDays(oDruhNedostatku.DniNaOdstranenie)
            End If
            If ParentObject IsNot Nothing Then BDateEditTerminOdstranenia.EditValue = EditObjectNedostatok.TerminOdstranenia
            ' The radio index comes from the kind's TypTerminuOdstranenia. Only index 2 leaves the
            ' deadline editable; any other index locks it so the computed date stands.
            BRadioGroupTerminOdstranenia.SelectedIndex = oDruhNedostatku.TypTerminuOdstranenia
            '_Sprava Nastaví čítčanie podľa typu
            If BRadioGroupTerminOdstranenia.SelectedIndex = 2 Then
                BDateEditTerminOdstranenia.Enabled = True
            Else
                BDateEditTerminOdstranenia.Enabled = False
            End If
        End If
    End Sub

    Private Sub EditNedostatok_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim oDruhNedostatku As tDruhNedostatku = Nothing
        Dim oXpCollectionView As XPServerCollectionSourceSun = Nothing

        Dim oZariadenie As tZariadenie

        Dim oKategReviznejSpravy As tCisKategoriaReviznejSpravy = Nothing
        ' Only new records get a proposed number and a disabled, reset removal date. Existing
        ' records keep their stored values.
        If EditMod = EditMod.Novy Then
            LoadInitControls()
            NastavDatumOdstranenia(False)
        End If

        If Not ParentObject Is Nothing Then
            If ParentObject.GetType Is GetType(tPrehliadka) Then
                oPomocnyObjekt = DirectCast(ParentObject, tPrehliadka)
                oZariadenie = DirectCast(ParentObject, tPrehliadka).Zariadenie
                ' The null-conditional chain yields Nothing if Zariadenie, Skupina or the category
                ' is missing, and then the filter uses only DruhVtz. Otherwise it also matches the
                ' category Oid. Each ? placeholder is filled by the following arguments in order.
                oKategReviznejSpravy = oZariadenie?.Skupina?.KategReviznejSpravy
                If oKategReviznejSpravy Is Nothing Then
                    oXpCollectionView = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDruhNedostatku), CriteriaOperator.Parse("DruhVtz = ?", DirectCast(ParentObject, tPrehliadka).DruhVtz), False)
                Else
                    oXpCollectionView = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDruhNedostatku), CriteriaOperator.Parse(
                    "DruhVtz = ? And KategReviznejSpravy.Oid = ?",
                    DirectCast(ParentObject, tPrehliadka).DruhVtz, oKategReviznejSpravy.Oid), False)
                End If

            ElseIf ParentObject.GetType Is GetType(tUtzPrehliadka) Then
                oPomocnyObjekt = DirectCast(ParentObject, tUtzPrehliadka)
                oZariadenie = DirectCast(ParentObject, tUtzPrehliadka).Zariadenie
                ' For a UTZ parent the kinds are filtered by DruhUtz alone.
                oXpCollectionView = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDruhNedostatku), CriteriaOperator.Parse(
                "DruhUtz = ?", DirectCast(ParentObject, tUtzPrehliadka).DruhUtz), False)
            End If

            ' Existing bindings are removed first, because WinForms throws ArgumentException when
            ' the same control property is bound twice.
            BGridLookUpEditXnoDruhNedostatku.DataBindings.Clear()

            BindXpoGridLookup(BGridLookUpEditXnoDruhNedostatku, "KodNedostatku", oXpCollectionView, "DruhNedostatku!", {"NormaCYREZA.Oznacenie", "Kategoria", "ClanokCYREZA.Oznacenie", "KodNedostatku", "PopisNedostatku"}, 0)
        End If

        ' If no kind is selected, or the selected kind's TypTerminuOdstranenia fails MaHodnotu,
        ' the radio group is forced to index 2. It is then disabled and serves only as a display
        ' driven by the kind.
        If MaHodnotu(BGridLookUpEditXnoDruhNedostatku.EditValue) Then
            oDruhNedostatku = DirectCast(BGridLookUpEditXnoDruhNedostatku.EditValue, tDruhNedostatku)
            If MaHodnotu(oDruhNedostatku.TypTerminuOdstranenia) = False Then
                'Ak sa zmenil typ terminu odstránenia na 0 vnimiť ako typ podľa dníalebo    
                BRadioGroupTerminOdstranenia.SelectedIndex = 2
            End If
        Else
            BRadioGroupTerminOdstranenia.SelectedIndex = 2

        End If
        BRadioGroupTerminOdstranenia.Enabled = False
        ' Set last so every change made during Load is ignored by the handlers.
        bolLoad = True

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Builds the task editor on a new UnitOfWorkEcoSun with Commit = True, separate from this
    ''' form's EditUnitOfWork, so saving the task does not depend on saving this record.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim oUnitOfWorkEditDetailUloha As New UnitOfWorkEcoSun(AplikaciaData)
        Dim oEditDetailParametre As New EditDetailParametre
        Dim oUloha As tUloha
        Dim oTypAktivity As tTypAktivity = Nothing
        oEditDetailParametre.EditObjectType = GetType(tUloha)
        oEditDetailParametre.Commit = True
        oEditDetailParametre.AplikaciaWin = AplikaciaWin
        oEditDetailParametre.Uow = oUnitOfWorkEditDetailUloha
        Dim oEditDetailUloha As EditUlohaBase
        oEditDetailUloha = SpolFunES.DajUlohaEditForm(oEditDetailParametre)

        oUloha = DirectCast(oEditDetailUloha.EditObject, tUloha)
        ' The activity type is looked up by the name "Nedostatok" in the task's own session, so
        ' the reference belongs to the same unit of work as the task.
        oTypAktivity = DatoveFunkcieEcosun.GetTypAktivityByNazov("Nedostatok", DirectCast(oUloha.Session, UnitOfWorkEcoSun), True)
        oUloha.PlanAktivita = oTypAktivity

        ' Zadanie and PopisUlohy are copied from the current, possibly unsaved, values of the
        ' edited object.
        If EditObjectNedostatok.DruhNedostatku IsNot Nothing Then oUloha.Zadanie = EditObjectNedostatok.DruhNedostatku.PopisNedostatku
        oUloha.PopisUlohy = EditObjectNedostatok.TextNedostatku


        If EditObjectNedostatok.Prehliadka IsNot Nothing AndAlso DirectCast(EditObjectNedostatok.Prehliadka, tUloha).Zariadenie IsNot Nothing Then
            ' GetObjectByOid loads the equipment into the task's unit of work so that it does not
            ' reference an object from this form's session. If both parent references are set, the
            ' UTZ branch runs second and its value wins.
            oUloha.Zariadenie = DirectCast(DirectCast(oUloha, XpoEcoSun).Uow, UnitOfWorkSun).GetObjectByOid(DirectCast(EditObjectNedostatok.Prehliadka, tUloha).Zariadenie)
        End If
        If EditObjectNedostatok.PrehliadkaUTZ IsNot Nothing AndAlso DirectCast(EditObjectNedostatok.PrehliadkaUTZ, tUloha).Zariadenie IsNot Nothing Then
            oUloha.Zariadenie = DirectCast(DirectCast(oUloha, XpoEcoSun).Uow, UnitOfWorkSun).GetObjectByOid(DirectCast(EditObjectNedostatok.PrehliadkaUTZ, tUloha).Zariadenie)
        End If
        ' Shown non-modally, so this handler returns at once and this form stays usable.
        oEditDetailUloha.Show()

    End Sub

End Class
End Namespace
