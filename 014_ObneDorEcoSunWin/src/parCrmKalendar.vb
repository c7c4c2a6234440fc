' Settings page for calendar options. On load, its checkboxes and day-count editors are bound to
' either the global or the per-user settings object, and the chosen Google calendar name is loaded
' as plain combo text. The connect button signs in to Google and fills the combo with calendar
' names, and Validator writes the combo text back to the user settings. The colour mode controls
' whether the custom-labels checkbox can be used, and that checkbox in turn enables the button
' that opens the label grid.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class parCrmKalendar

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The combo is not data-bound, so this is where the chosen calendar name is saved. It always
    ''' returns True, with no check of the name.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        NastaveniaUzivatel.GmailKalendar = ComboBoxKalendar.Text
        Return True
    End Function

    Private Sub par_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetParams(BImageComboBoxEditKalendarFarba, NastaveniaGlobal, NameOf(NastaveniaGlobal.KalendarFarbaPodla), GetType(eKalendarFarbaPodla))

        ' These three options are stored in the global settings, while the bindings below write to
        ' the per-user settings.
        chkVlastneLabely.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, NameOf(NastaveniaGlobal.KalendarVlastneLabely), True))
        chkKalendarZobrazovatAktivitu.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, NameOf(NastaveniaGlobal.KalendarZobrazovatAktivitu), True))
        chkKalendarIkonyUloh.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, NameOf(NastaveniaGlobal.KalendarIkonyUloh), True))

        chkNezobrazovatOtazkuPriPresune.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, NameOf(NastaveniaUzivatel.KalendarBezOtazkyPriDrop), True))
        BTextEditDniSpet.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, NameOf(NastaveniaUzivatel.KalendarDniMinus), True))
        BTextEditDniVpred.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, NameOf(NastaveniaUzivatel.KalendarDniPlus), True))

        ' Only the text is restored here; the item list stays empty until a successful connect.
        ComboBoxKalendar.Text = NastaveniaUzivatel.GmailKalendar
        ' Sets the label button's state from the value the checkbox holds after binding.
        CheckVlastneLabely()

        Me.OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    Private Sub BSimpleButtonSetLabels_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSetLabels.Click
        Dim lGridKalendarLabel = New GridKalendarLabel(Me.ParentFormEcoSun.AplikaciaWinEcoSun)
        lGridKalendarLabel.ShowDialog()
    End Sub


    Private Sub BCheckEditVlastneLabely_CheckedChanged(sender As Object, e As EventArgs) Handles chkVlastneLabely.CheckedChanged
        CheckVlastneLabely()
    End Sub

    Private Sub CheckVlastneLabely()
        If chkVlastneLabely.Checked Then
            BSimpleButtonSetLabels.Enabled = True
        Else
            BSimpleButtonSetLabels.Enabled = False
        End If
    End Sub

    Private Sub btnConnect_Click(sender As Object, e As EventArgs) Handles btnConnect.Click
        Dim lGoogleKalendar As New GoogleKalendar(Me.ParentFormEcoSun.AplikaciaWin, Nothing, Me.NastaveniaUzivatel.Session)
        Dim lGoogleAuthorizationCodeFlowErrorDescription As String = String.Empty
        ' Clearing before sign-in means a failed attempt leaves the combo empty and disabled.
        GoogleKalendarComboVymaz()
        If (lGoogleKalendar.Prihlasit(lGoogleAuthorizationCodeFlowErrorDescription) = False) Then
            Info.Zakaz(My.Resources.Pro_parCrmKalendar_PrihlasenieKuGoogleKalendaruZlyhalo, lGoogleAuthorizationCodeFlowErrorDescription)
            Exit Sub
        End If
        ' A successful sign-in with no calendars ends with a warning, and the combo stays
        ' disabled.
        If (lGoogleKalendar.KalendareZoznam.Count = 0) Then
            Info.Vystraha(My.Resources.Pro_parCrmKalendar_NacitanieZoznamuGoogleKalendarovZlyhalo)
            Exit Sub
        End If

        For Each lKalendar In lGoogleKalendar.KalendareZoznam
            ComboBoxKalendar.Items.Add(lKalendar.Summary)
        Next

        ' Selecting the first calendar replaces any name restored from settings.
        ComboBoxKalendar.SelectedIndex = 0
        ComboBoxKalendar.Enabled = True
    End Sub

    Private Sub btnDisconnect_Click(sender As Object, e As EventArgs) Handles btnDisconnect.Click
        Dim lGoogleKalendar As New GoogleKalendar(Me.ParentFormEcoSun.AplikaciaWin, Nothing, Me.NastaveniaUzivatel.Session)

        ' If sign-out fails, the combo keeps its items and no message is shown.
        If (lGoogleKalendar.Odhlasit() = False) Then Exit Sub

        GoogleKalendarComboVymaz()
        Info.Oznam(My.Resources.Pro_parCrmKalendar_OdhlasenieBoloUspesne)
    End Sub

    Private Sub GoogleKalendarComboVymaz()
        ComboBoxKalendar.Items.Clear()
        ComboBoxKalendar.Text = String.Empty
        ComboBoxKalendar.Enabled = False
    End Sub
    Private Sub BImageComboBoxEditKalendarFarba_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditKalendarFarba.EditValueChanged
        ' An empty editor value is ignored, so the checkbox state is left as it is.
        If DataSpolFun.MaHodnotu(BImageComboBoxEditKalendarFarba.EditValue) = False Then Exit Sub

        If CInt(BImageComboBoxEditKalendarFarba.EditValue) = eKalendarFarbaPodla.VlastnehoVyberu Then
            chkVlastneLabely.Enabled = True
        Else
            ' Any other colour mode clears the global setting and unchecks the box, which also
            ' disables the label button through CheckedChanged.
            NastaveniaGlobal.KalendarVlastneLabely = False
            chkVlastneLabely.Checked = False
            chkVlastneLabely.Enabled = False
        End If
    End Sub
End Class
