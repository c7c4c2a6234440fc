' Numeric exchange-rate editor that links itself to a currency lookup (or a fixed currency), a
' rate-date editor, a foreign-currency checkbox and an "enter in currency" toggle, all handed over
' through Init. Init must run after the control sits on its form, because it takes the form from
' FindForm and so wires the form's Shown event, which runs the first setup. Changes to the
' currency or the date queue ZmenKurz through BeginInvoke. ZmenKurz commits pending edits and
' calls NastavKurz, which looks up the rate for the date and reloads the rate list once if the
' rate comes back zero. NastavDatumaCriteria stores the currency and ten-day date filter that the
' F3 or ellipsis picker later uses, and Option Compare Text makes the currency-code comparisons
' case-insensitive.
Option Compare Text

Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


''' <summary>
''' Kurz pre menu
''' </summary>
<Global.System.ComponentModel.ToolboxItem(True)>
<Global.System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.ButtonEdit))>
Public Class bButtonEditKurz
    Inherits bButtonEdit

    ''' <summary>
    ''' Parameterless signature used to pass NastavZadavatMenu and ZmenKurz to BeginInvoke, so they
    ''' run after the current event handler has returned.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Tlačidlo výber 
    ''' </summary>
    ''' <remarks></remarks>
    Public NewButton As New Controls.EditorButton()

    ''' <summary>
    ''' Vypne všetky tri bodky tlačidlá
    ''' </summary>
    Public Property VypniTriBodkyTlacitka As Boolean = False

    ''' <summary>
    ''' The ButtonClick handler attached here is removed again in the Disposed handler.
    ''' </summary>
    Public Sub New()
        'nastavime zarovnanie textu doprava
        Me.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        'Zachytime click modifikovaneho popUpu
        AddHandler Me.Properties.ButtonClick, AddressOf BLookUp_Vyber_Click
    End Sub

    ''' <summary>
    ''' Formatting is applied only at runtime. The decimal count comes from the application settings
    ''' through EditForm, which Init sets; if the control is created before Init, EditAplikaciaData
    ''' is Nothing and the mask stays "n5".
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        If (Not Systemove.IsDesignMode) Then
            'nastavime formatovanie
            Me.Properties.DisplayFormat.FormatType = Global.DevExpress.Utils.FormatType.Numeric
            Me.Properties.Mask.EditMask = "n5"

            'Nastavime desatinny pocet miest
            If (Me.EditAplikaciaData IsNot Nothing) Then
                ' Only a setting from 1 to 15 is used: 4 gives mask "n4", while 0, a negative
                ' value or 16 keeps "n5".
                If Not (Me.EditAplikaciaData.Nastavenia.Global.PocetDesatinnychMiestKurz <= 0 Or Me.EditAplikaciaData.Nastavenia.Global.PocetDesatinnychMiestKurz > 15) Then
                    Me.Properties.Mask.EditMask = "n" & Me.EditAplikaciaData.Nastavenia.Global.PocetDesatinnychMiestKurz.ToString
                End If
            End If
            Me.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
            ' Display shows up to five decimals, so 1.25 shows as "1.25"; the empty second section
            ' lets negatives use the first section, and the third section shows zero as a blank.
            Me.Properties.DisplayFormat.FormatString = "{0:0.#####;;\ }"
            Me.ToolTip = My.Resources.Pro_bButtonEditKurz_CiselnikF3
        End If
    End Sub

    ''' <summary>Metoda prida rozsirene ikony k tlačidlu</summary>
    Private Sub AddButons()
        If (Not Systemove.IsDesignMode) Then
            NewButton.Kind = Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
            NewButton.Visible = True
            NewButton.Enabled = True
            Me.Properties.Buttons.Add(NewButton)
        End If
    End Sub

    ''' <summary>Metoda zachyti tlacitko v BLookUpe</summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Public Sub BLookUp_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' F3 opens the same picker as the ellipsis button unless VypniTriBodkyTlacitka is set.
        If e.KeyCode = Keys.F3 Then
            If Not VypniTriBodkyTlacitka Then
                OtvorVyber(sender)
            End If
        End If
    End Sub

    Public Overridable Sub BLookUp_Vyber_Click(sender As Object, e As ButtonPressedEventArgs)
        ' Only the ellipsis button opens the picker, and only while the editor is not read-only;
        ' other buttons pass through untouched.
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis And Not Me.Properties.ReadOnly Then
            OtvorVyber(sender)
        End If
    End Sub

    Public Property MenaKurzu As tMena
        Get
            Return _menaKurzu
        End Get
        Set(value As tMena)
            _menaKurzu = value
        End Set
    End Property

    Public ReadOnly Property Mena As tMena
        Get
            ' A currency lookup passed to Init takes precedence; without one, the fixed currency
            ' from MenaKurzu (set by the Init overload taking a tMena) is used.
            If (LookUpEditMena IsNot Nothing) Then
                Return LookUpEditMena.EditValueObject
            Else
                Return MenaKurzu
            End If
        End Get
    End Property

    Public ReadOnly Property EditAplikaciaWin As AplikaciaWin
        Get
            Return EditForm.AplikaciaWin
        End Get
    End Property

    Public ReadOnly Property EditAplikaciaData As AplikaciaDataEcosun
        Get
            ' Returns Nothing until Init has assigned EditForm, so callers that read settings
            ' through it must check for Nothing.
            If EditForm Is Nothing Then Return Nothing
            Return EditForm.AplikaciaData
        End Get
    End Property

#Region "Tvorba criteria podla menu"

    ''' <summary>
    ''' Without a currency there is nothing to filter by, so the picker does not open. The grid gets
    ''' the filter last stored by NastavDatumaCriteria, which is Nothing if no rate has been
    ''' computed yet.
    ''' </summary>
    Public Sub OtvorVyber(sender As Object)
        If Mena Is Nothing Then
            Exit Sub
        End If
        Dim pParametre As New GridFormParametre
        pParametre.RezimFormu = eFormRezim.Vyber
        pParametre.Criteria = CriteriaOperatorKurzu
        pParametre.VolajuciPrvok = Me
        Dim kurzGrid As New GridKurzovyListok(EditAplikaciaWin, pParametre)
        ' The currency is passed to the grid as the string form of its Oid.
        kurzGrid.NastavMenu(Mena.Oid.ToString)
        If kurzGrid.ShowDialog() = DialogResult.OK Then
            ' Only the middle rate (Stred) of the chosen rate row is copied; cancelling the dialog
            ' or choosing nothing leaves the value unchanged.
            If (Not kurzGrid.GridPanel.VybranyObject Is Nothing) Then
                Me.EditValue = CType(kurzGrid.GridPanel.VybranyObject, tKurzovyListok).Stred
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables the editor even while the form is still loading, but the rate is fetched only once
    ''' EditForm.Loaded is set.
    ''' </summary>
    Public Sub NastavKurz(DatumKurzu As Date, Optional Force As Boolean = False)
        If Mena Is Nothing Then
            Exit Sub
        End If
        'metoda zapne button
        Me.Enabled = True
        If EditForm.Loaded = False Then
            Exit Sub
        End If

        ' Also rebuilds the picker filter as a side effect; the returned date has its time
        ' removed, or is Now when no date was given.
        Dim lDatumKurzuEditValue As Date = NastavDatumaCriteria(DatumKurzu)

        Dim lKurz As Decimal? = Mena?.DajKurzPreDatum(lDatumKurzuEditValue)

        ' Only an exact zero triggers the reload and the single retry. A Nothing rate makes the
        ' comparison Nothing, which If treats as False, so Nothing goes straight into EditValue.
        If (lKurz = 0) = True OrElse (EditAplikaciaData IsNot Nothing AndAlso (lKurz = 0) = True) Then
            EditAplikaciaData.SpolocneAppDataEcoSun.NacitajKurzListok()
            lKurz = Mena.DajKurzPreDatum(lDatumKurzuEditValue)
        End If
        Me.EditValue = lKurz

        ' Pushes the new rate into the bound data source at once instead of waiting for
        ' validation; only the first binding is written.
        If Me.DataBindings.Count > 0 Then
            Me.DataBindings(0).WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Example: for a rate date D at 14:30, the time is dropped and the filter covers Datum from D
    ''' minus 10 days through D at midnight, combined with Mena equal to the currency's Oid. A date
    ''' that fails MaHodnotu or equals Date.MinValue adds no date condition, so only the currency
    ''' filter is kept, and Now is returned.
    ''' </summary>
    Private Function NastavDatumaCriteria(lDatumKurzuEditValue As Date) As Date
        Dim lWhereByDatumKurzu As CriteriaOperator = Nothing
        If DataSpolFun.MaHodnotu(lDatumKurzuEditValue) AndAlso lDatumKurzuEditValue > Date.MinValue Then
            lDatumKurzuEditValue = lDatumKurzuEditValue.Date
            Dim lOd = lDatumKurzuEditValue.AddDays(-10)
            lWhereByDatumKurzu = CriteriaOperator.Parse("Datum >= ? and Datum <=?", lOd, lDatumKurzuEditValue)
        Else
            lDatumKurzuEditValue = Now
        End If

        'nastavime filter tabulky podla data a meny
        Dim vysl As CriteriaOperator = Nothing
        If Me.Mena IsNot Nothing Then
            vysl = CriteriaOperator.Parse("Mena = ?", Mena.Oid)
        End If

        If (lWhereByDatumKurzu IsNot Nothing) Then
            vysl = CriteriaOperator.And(vysl, lWhereByDatumKurzu)
        End If

        CriteriaOperatorKurzu = vysl
        Return lDatumKurzuEditValue
    End Function

    ''' <summary>
    ''' Written by NastavDatumaCriteria and read by OtvorVyber; being public, other code can also
    ''' replace the picker filter.
    ''' </summary>
    Public CriteriaOperatorKurzu As CriteriaOperator

#End Region

#Region "Nastavovenie interface"

    ''' <summary>
    ''' Passes Nothing as the lookup, so Mena falls back to lMena. Both layout items should be
    ''' supplied, because ZapniVypni checks only lpLayoutKurz before touching both.
    ''' </summary>
    Public Overloads Sub Init(lMena As tMena, pbCheckButtonZadavatVMene As bCheckButton, pBCheckEditCM As bCheckEdit, pBDateEditDatumKurzu As bDateEdit, pbFuncAktualizujSumarCM As Func(Of Boolean), pLayoutKurz As DevExpress.XtraLayout.LayoutControlItem, pLayoutZadavatVMene As DevExpress.XtraLayout.LayoutControlItem)
        Init(Nothing, pbCheckButtonZadavatVMene, pBCheckEditCM, pBDateEditDatumKurzu)
        FuncAktualizujSumarCM = pbFuncAktualizujSumarCM
        MenaKurzu = lMena
        lpLayoutZadavatVMene = pLayoutZadavatVMene
        lpLayoutKurz = pLayoutKurz
    End Sub

    Public Overloads Sub Init(pBLookUpEditXpcMena As bLookUpEditBase, pbCheckButtonZadavatVMene As bCheckButton, pBCheckEditCM As bCheckEdit, pBDateEditDatumKurzu As bDateEdit, pbFuncAktualizujSumarCM As Func(Of Boolean), pLayoutKurz As DevExpress.XtraLayout.LayoutControlItem, pLayoutZadavatVMene As DevExpress.XtraLayout.LayoutControlItem)
        Init(pBLookUpEditXpcMena, pbCheckButtonZadavatVMene, pBCheckEditCM, pBDateEditDatumKurzu)
        FuncAktualizujSumarCM = pbFuncAktualizujSumarCM
        lpLayoutZadavatVMene = pLayoutZadavatVMene
        lpLayoutKurz = pLayoutKurz
    End Sub

    Private _menaKurzu As tMena
    Private lpLayoutKurz As DevExpress.XtraLayout.LayoutControlItem = Nothing
    Private lpLayoutZadavatVMene As DevExpress.XtraLayout.LayoutControlItem = Nothing
    ''' <summary>
    ''' Insert or Edit mode of the host form; it decides whether the Shown handler recomputes the
    ''' rate or only rebuilds the filter.
    ''' </summary>
    Private bEditMod As EditMod
    Private EditCollection As XPCollectionSun

    ''' <summary>
    ''' Both other overloads call this one first. EditForm is assigned here through FindForm, which
    ''' also wires the Shown handler. Forms other than _frmEditDetail are treated as Insert and have
    ''' no EditCollection.
    ''' </summary>
    Public Overloads Sub Init(pBLookUpEditXpcMena As bLookUpEditBase, pbCheckButtonZadavatVMene As bCheckButton, pBCheckEditCM As bCheckEdit, pBDateEditDatumKurzu As bDateEdit)
        EditForm = FindForm()

        If (TypeOf EditForm Is _frmEditDetail) Then
            Me.bEditMod = CType(EditForm, _frmEditDetail).EditMod
            Me.EditCollection = CType(EditForm, _frmEditDetail).EditCollection
        Else
            Me.bEditMod = EditMod.Insert
        End If

        LookUpEditMena = pBLookUpEditXpcMena
        CheckButtonZadavatVMene = pbCheckButtonZadavatVMene
        CheckEditCM = pBCheckEditCM
        DateEditDatumKurzu = pBDateEditDatumKurzu

    End Sub

    ''' <summary>
    ''' Assigning these WithEvents fields hooks the Handles methods below; setting them to Nothing
    ''' unhooks them.
    ''' </summary>
    Public WithEvents EditForm As bXtraForm
    Public WithEvents LookUpEditMena As bLookUpEditBase
    ''' <summary>
    ''' Callback that recalculates totals after currency, checkbox or initial-setup changes; its
    ''' Boolean result is ignored.
    ''' </summary>
    Public FuncAktualizujSumarCM As Func(Of Boolean)

    Private Sub MenaLookup_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEditMena.EditValueChanged
        ' Events raised before the form has loaded, or by a lookup without a data source, are
        ' ignored.
        If EditForm.Loaded = False Then Exit Sub

        If LookUpEditMena Is Nothing Then Exit Sub
        If LookUpEditMena.Properties.DataSource Is Nothing Then Exit Sub

        ' Queued so the UI update runs after the lookup has finished its own value-change
        ' processing.
        Me.BeginInvoke(New InvokeDelegate(AddressOf Me.NastavZadavatMenu))

        If DataSpolFun.MaHodnotu(LookUpEditMena.EditValue) Then

            ' The new currency is written to the bound object at once rather than on validation.
            LookUpEditMena.DataBindings(0).WriteValue()
            Me.BeginInvoke(New InvokeDelegate(AddressOf Me.ZmenKurz))
        Else
            ' Clearing the currency also clears the rate and disables this editor.
            Me.EditValue = Nothing
            Me.BeginInvoke(New InvokeDelegate(AddressOf Me.ZmenKurz))
            Me.Enabled = False
        End If

        ' Runs synchronously, so it runs before the queued NastavZadavatMenu and ZmenKurz;
        ' NastavZadavatMenu calls it again later.
        If FuncAktualizujSumarCM IsNot Nothing Then
            FuncAktualizujSumarCM()
        End If
    End Sub

    Public WithEvents CheckEditCM As bCheckEdit
    Public WithEvents CheckButtonZadavatVMene As bCheckButton
    Public WithEvents DateEditDatumKurzu As bDateEdit

    Private Sub pBCheckEditCM_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditCM.CheckedChanged
        NastavZadavatMenu()
    End Sub

    Private Sub CheckButtonZadavatVMene_CheckedChanged(sender As Object, e As EventArgs) Handles CheckButtonZadavatVMene.CheckedChanged
        ' A user toggle passes True, so NastavCheckZadavatVMene keeps the user's choice instead of
        ' resetting it from the currency.
        NastavZadavatMenu(True)
    End Sub

    ''' <summary>
    ''' Needs both a currency and a rate date. Ending the current edit on the form's collection
    ''' first commits pending values from the other editors to the current object before the rate is
    ''' written through the binding.
    ''' </summary>
    Public Sub ZmenKurz()
        If Mena Is Nothing Then
            Exit Sub
        End If

        If Not DataSpolFun.MaHodnotu(DateEditDatumKurzu.EditValue) Then
            Exit Sub
        End If

        If EditForm.Loaded Then
            If Me.EditCollection IsNot Nothing Then
                EditForm.BindingContext(Me.EditCollection).EndCurrentEdit()
            End If

            NastavKurz(DateEditDatumKurzu.EditValue, True)
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the content of both layout items together; without layout items it does
    ''' nothing.
    ''' </summary>
    Private Sub ZapniVypni(zapni As Boolean)
        If Me.lpLayoutKurz IsNot Nothing Then
            Me.lpLayoutKurz.ContentVisible = zapni
            Me.lpLayoutZadavatVMene.ContentVisible = zapni
        End If
    End Sub

    ''' <summary>
    ''' With a foreign-currency checkbox, the checkbox decides: unchecked clears and disables both
    ''' the currency and the rate, while checked enables the currency, and enables the rate only
    ''' once a currency is chosen. A checkbox whose value is Nothing leaves the editors as they are.
    ''' Without the checkbox, the currency lookup is always enabled.
    ''' </summary>
    Public Sub NastavZadavatMenu(Optional FromCheckedChanged As Boolean = False)
        If CheckEditCM IsNot Nothing And LookUpEditMena IsNot Nothing Then
            If CheckEditCM?.EditValue IsNot Nothing Then
                'Nastavenie pri zapnutom check Me
                If CheckEditCM.EditValue = True Then
                    LookUpEditMena.Enabled = True
                    'Nie je valuta
                    If DataSpolFun.MaHodnotu(LookUpEditMena.EditValue) Then
                        Me.Enabled = True
                        ZapniVypni(True)
                    Else
                        Me.Enabled = False
                        ZapniVypni(False)
                    End If
                Else  'Check Me je vypnuty
                    Me.EditValue = Nothing
                    Me.Enabled = False
                    ZapniVypni(False)
                    LookUpEditMena.EditValue = Nothing
                    LookUpEditMena.Enabled = False
                End If
            End If
        ElseIf LookUpEditMena IsNot Nothing Then
            LookUpEditMena.Enabled = True
            If DataSpolFun.MaHodnotu(LookUpEditMena.EditValue) Then
                Me.Enabled = True
                ZapniVypni(True)
            Else
                Me.Enabled = False
                ZapniVypni(False)
                ' With no currency chosen, the lookup shows the home currency code in brackets;
                ' for example, code ABC shows as "(ABC)".
                LookUpEditMena.Properties.NullText = "(" & EditAplikaciaData.Nastavenia.Global.DomacaMena.KodMeny & ")"
            End If
        End If

        NastavCheckZadavatVMene(FromCheckedChanged)

        If FuncAktualizujSumarCM IsNot Nothing Then
            FuncAktualizujSumarCM()
        End If

    End Sub

    ''' <summary>
    ''' Caption example: with home code ABC and chosen currency XYZ, the caption shows ABC until the
    ''' button is checked, and XYZ after.
    ''' </summary>
    Private Sub NastavCheckZadavatVMene(FromCheckedChanged As Boolean)
        If CheckButtonZadavatVMene Is Nothing Then Exit Sub
        Dim ZadavatVMene As String = EditAplikaciaData.Nastavenia.Global.DomacaMena.KodMeny
        Dim JeVybrataMena As Boolean = False
        If Mena IsNot Nothing Then
            If Not Mena.KodMeny.IsEmpty Then
                JeVybrataMena = True
            End If
        End If
        If CheckButtonZadavatVMene.Checked AndAlso JeVybrataMena Then
            ZadavatVMene = Mena.KodMeny
        End If

        CheckButtonZadavatVMene.Text = String.Format(My.Resources.Pro_bButtonEditKurz_ZadavatV0, ZadavatVMene)
        'nastavenie pri programatickej zmene nastavuju podla vyberu meny
        If FromCheckedChanged = False And EditForm.Loaded Then
            If JeVybrataMena Then
                CheckButtonZadavatVMene.Checked = True
                CheckButtonZadavatVMene.Enabled = True
            Else
                CheckButtonZadavatVMene.Checked = False
                CheckButtonZadavatVMene.Enabled = False
            End If
        Else 'nastavenie pri zmene 
            ' User-toggle path, also taken while the form is loading: a foreign currency leaves
            ' the user's choice alone, while no currency or the home currency forces the button
            ' off and resets the caption to the home code.
            If Not JeVybrataMena Then
                CheckButtonZadavatVMene.Checked = False
                CheckButtonZadavatVMene.Enabled = False
                CheckButtonZadavatVMene.Text = String.Format(My.Resources.Pro_bButtonEditKurz_ZadavatV0, EditAplikaciaData.Nastavenia.Global.DomacaMena.KodMeny)
                Exit Sub
            End If

            ' Under Option Compare Text this comparison ignores case, so "abc" matches "ABC".
            If Mena.KodMeny = EditAplikaciaData.Nastavenia.Global.DomacaMena.KodMeny Then
                CheckButtonZadavatVMene.Checked = False
                CheckButtonZadavatVMene.Enabled = False
                CheckButtonZadavatVMene.Text = String.Format(My.Resources.Pro_bButtonEditKurz_ZadavatV0, EditAplikaciaData.Nastavenia.Global.DomacaMena.KodMeny)
                Exit Sub
            End If

        End If
    End Sub

    Private Sub pBDateEditDatumKurzu_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DateEditDatumKurzu.Validating
        ' The rate is recomputed when a date is first entered or changes; the call is queued so it
        ' runs after validation finishes.
        If Not DataSpolFun.MaHodnotu(DateEditDatumKurzu.OldEditValue) And DataSpolFun.MaHodnotu(DateEditDatumKurzu.EditValue) Then
            Me.BeginInvoke(New InvokeDelegate(AddressOf Me.ZmenKurz))
        Else
            If DateEditDatumKurzu.OldEditValue <> DateEditDatumKurzu.EditValue Then
                Me.BeginInvoke(New InvokeDelegate(AddressOf Me.ZmenKurz))
            End If
        End If
    End Sub

    ''' <summary>
    ''' When True, the Shown handler does no setup, so a stored rate is not recomputed when the form
    ''' opens.
    ''' </summary>
    Public Property NeaktualizujKurz As Boolean

    Private Sub EditForm_Shown(sender As Object, e As EventArgs) Handles EditForm.Shown
        ' First full setup, run once the form is shown: new records get the rate for the entered
        ' date, while records being edited keep their stored rate and only get the picker filter
        ' rebuilt.
        If Me.NeaktualizujKurz = False Then
            'naplnim meny a nastavim zadavanie v cudzej mene
            Me.NastavZadavatMenu()

            'vynulujeme kurz
            If Me.bEditMod = EditMod.Insert Then
                Me.ZmenKurz()
            End If

            If Me.bEditMod = EditMod.Edit Then
                If DataSpolFun.MaHodnotu(DateEditDatumKurzu.EditValue) Then
                    NastavDatumaCriteria(DateEditDatumKurzu.EditValue)
                End If
            End If

            If FuncAktualizujSumarCM IsNot Nothing Then
                FuncAktualizujSumarCM()
            End If
        End If
    End Sub

#End Region

#Region "Dispose"

    Private Sub bButtonEditKurz_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.IsDisposed = True Then
            Exit Sub
        End If

        RemoveHandler Me.Properties.ButtonClick, AddressOf BLookUp_Vyber_Click
        If Me.NewButton IsNot Nothing Then
            Me.NewButton.Dispose()
        End If

        ' Setting the WithEvents fields to Nothing detaches their Handles handlers, so the
        ' released editors and the form no longer call into this control.
        Me.DateEditDatumKurzu = Nothing
        Me.CheckEditCM = Nothing
        Me.CheckButtonZadavatVMene = Nothing
        Me.LookUpEditMena = Nothing
        Me.CriteriaOperatorKurzu = Nothing
        Me.EditForm = Nothing

        Me._menaKurzu = Nothing
        Me.lpLayoutKurz = Nothing
        Me.lpLayoutZadavatVMene = Nothing
        Me.EditCollection = Nothing

    End Sub

#End Region

End Class
