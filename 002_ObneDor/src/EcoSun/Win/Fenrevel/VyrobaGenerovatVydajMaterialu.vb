' Shows the material-issue lines of a production order in a dialog so the user can review
' quantities before documents are generated. The caller passes the order and its line collection;
' Load binds that collection to the grid, and Shown decides whether the quantity column is
' editable. When stock checking is configured, lines whose requested amount exceeds stock are
' painted red, and pressing Generate runs the same comparison through DajDostupneMnozstvo.
' Generation proceeds only if there is no shortage, or if the user confirms it. The dialog closes
' with OK so that the caller can create the documents.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class VyrobaGenerovatVydajMaterialu

    ''' <summary>
    ''' Held by reference from the caller. NaplnitMnozstvo and the grid editor change these items in
    ''' place, so the caller sees the edited quantities after the dialog closes.
    ''' </summary>
    Private ReadOnly Polozky As XPCollectionSun(Of tVyrobaVydajMaterialu)
    Private WithEvents RepositoryCalcEdit As New bRepositoryItemCalcEdit
    Private VyrobnyPrikaz As tVyrobnyPrikaz

    ''' <summary>
    ''' Time the quantity editor last got focus. It starts as Nothing (Date.MinValue), so keystrokes
    ''' that arrive before any Enter are never inside the 50 ms window.
    ''' </summary>
    Private BolRepositoryEnter As Date = Nothing

    Private ReadOnly Property ADE As AplikaciaDataEcoSun
        Get
            Return AplikaciaData
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As Form, pVyrobnyPrikaz As tVyrobnyPrikaz, pPolozky As XPCollectionSun(Of tVyrobaVydajMaterialu))
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' The dialog takes its icon from the parent form when one is given; otherwise it keeps its
        ' own.
        If pParentForm Is Nothing = False Then Me.Icon = pParentForm.Icon
        VyrobnyPrikaz = pVyrobnyPrikaz
        Polozky = pPolozky
    End Sub

    Private Sub VyrobaGenerovatVydajMaterialu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode() Then Exit Sub

        PanelGridPolozky.NechcemOznacX = True
        PanelGridPolozky.NovyDisabled = True
        PanelGridPolozky.NechcemNovyDvojklik = True
        PanelGridPolozky.NieBaseGridDvojklik = True
        PanelGridPolozky.ZobrazitBarNadpis = False
        BDateEditDatum.EditValue = Now()
        ' Polozky must be assigned before Load, because the grid binds to it here. The
        ' parameterless constructor leaves it Nothing.
        PanelGridPolozky.InitAsParent(Polozky, Nothing, AplikaciaWin, False, False, Nothing)
        PanelGridPolozky.ParentObject = VyrobnyPrikaz
        If Polozky.Count > 0 Then
            ' The first line serves as the template item only when the collection is not empty.
            PanelGridPolozky.PolozkaVzor = Polozky(0)
        End If

        InicializaciaDesign()
    End Sub

    Private Sub InicializaciaDesign()

        ' The caption shows how many documents will be created, counted from the warehouse
        ' combinations among the lines.
        BSimpleButtonGenerovat.Text = $"Generovať ({Vyroba.VratKombinacieSkladov(Polozky).Count} doklady)"

        NastavCervenyFormatGridu()
    End Sub

    Private Sub NastavCervenyFormatGridu()
        ' Existing conditions are cleared first, so calling this again does not stack duplicate
        ' red rules.
        PanelGridPolozky.GridView.FormatConditions.Clear()

        ' Highlighting is used only when the setting is 1 or 2, or when it is 0 and consent is
        ' required. In every other case the grid stays plain.
        If ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav.IsInList(1, 2) OrElse (ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav = 0 AndAlso ADE.Nastavenia.GlobalOasis.VyziadatSuhlasPreNeuvazovanieStavu) Then
        Else
            Exit Sub
        End If

        Dim cond As New StyleFormatCondition()
        cond.ApplyToRow = True
        cond.Appearance.ForeColor = Color.Red
        cond.Appearance.Options.UseForeColor = True
        cond.Condition = FormatConditionEnum.Expression

        Dim polVydajMat As String = "Mnozstvo"
        If AplikaciaData.SpolocneAppData.Rallevik Then
            polVydajMat = "Predpis"
        End If

        ' Compares Predpis for Rallevik, or Mnozstvo otherwise, against the stock field chosen as
        ' in DajDostupneMnozstvo, so the red rows match the shortage list.
        cond.Expression = $"[{polVydajMat}] > [SkladKarta.{If(ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav = 1 OrElse (ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav = 0 AndAlso ADE.Nastavenia.GlobalOasis.VyziadatSuhlasPreNeuvazovanieStavu), "Stav", "DisponibilnyStav")}]"
        PanelGridPolozky.GridView.FormatConditions.Add(cond)
    End Sub

    Private Function Validacia() As Boolean

        ' Validation is skipped entirely unless the setting is 1 or 2 or consent is required. With
        ' consent required, any setting value is checked.
        If ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav.IsInList(1, 2) OrElse ADE.Nastavenia.GlobalOasis.VyziadatSuhlasPreNeuvazovanieStavu Then
        Else
            Return True
        End If

        Dim polozkyJeNedostatok As List(Of tVyrobaVydajMaterialu) = New List(Of tVyrobaVydajMaterialu)

        Dim pozadovaneMnozstvo As Decimal
        Dim s = ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav

        For Each pol In Polozky
            ' The comparison value depends on setting s, so the list and the red rows agree.
            pozadovaneMnozstvo = DajDostupneMnozstvo(pol, s, ADE)
            If ADE.SpolocneAppDataEcoSun.Rallevik = True Then
                If pol.Predpis > pozadovaneMnozstvo Then
                    polozkyJeNedostatok.Add(pol)
                End If
            Else
                If pol.Mnozstvo > pozadovaneMnozstvo Then
                    polozkyJeNedostatok.Add(pol)
                End If

            End If
        Next

        If polozkyJeNedostatok.Count = 0 Then Return True

        ' The shortage list is built only after a shortage has been found, so no dialog appears
        ' when all lines are covered.
        Info.ListInicializacia(Me.Text, "Položky s nedostatočným stavom:", True, Integer.MinValue, Integer.MaxValue)

        For Each pol In polozkyJeNedostatok
            pozadovaneMnozstvo = DajDostupneMnozstvo(pol, s, ADE)
            ' The shortage must use the same field as the test above: Predpis for Rallevik,
            ' Mnozstvo otherwise. For example, Predpis 10 against Stav 7.5 is listed as 2.500 with
            ' the unit code.
            Dim rozdiel As Decimal = pol.Mnozstvo - pozadovaneMnozstvo

            If ADE.SpolocneAppDataEcoSun.Rallevik Then
                rozdiel = pol.Predpis - pozadovaneMnozstvo
            End If
            Info.ListRiadokPridat(
                DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                $"Sklad: ""{pol.SkladKarta.Sklad.Cislo}"", karta: ""{pol.SkladKarta.KatalogCisloNazov}"", k prevodu ešte chýba: {rozdiel:n3}{pol.SkladKarta.Katalog.MJ.Kod}",
                String.Empty)

        Next

        Info.ListShowDialog(False)

        ' Without the consent option, a shortage always blocks generation. With it, the user may
        ' override after seeing the list.
        If ADE.Nastavenia.GlobalOasis.VyziadatSuhlasPreNeuvazovanieStavu Then
            If Info.Yn("Nedostatok na sklade - vytvoriť doklady aj napriek tomu?") Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns Stav when the mode is 1, or when it is 0 and consent is required; otherwise it
    ''' returns DisponibilnyStav. For example, with mode 2, Stav 10 and DisponibilnyStav 4, the
    ''' result is 4. It is Shared, so other code can apply the same rule.
    ''' </summary>
    Public Shared Function DajDostupneMnozstvo(pol As tVyrobaVydajMaterialu, sposobPorovnania As Integer, ADE As AplikaciaDataEcoSun) As Decimal
        Dim stav As Decimal
        If sposobPorovnania = 1 OrElse (sposobPorovnania = 0 AndAlso ADE.Nastavenia.GlobalOasis.VyziadatSuhlasPreNeuvazovanieStavu) Then
            stav = pol.SkladKarta.Stav
        Else
            stav = pol.SkladKarta.DisponibilnyStav
        End If
        Return stav
    End Function
    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        If Validacia() = False Then Exit Sub
        ' OK is set only after validation passes. Closing through Zrusit leaves the result as
        ' something other than OK.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private Sub InitColumnMnozstvo(init As Boolean)
        If (DesignMode) Then
            Return
        End If

        Dim mgColumn As GridColumn = PanelGridPolozky.GridView.Columns("Mnozstvo")

        If (mgColumn IsNot Nothing) Then
            If (init) Then
                ' The whole view is made editable here, but only the Mnozstvo column gets
                ' AllowEdit and the bold calc editor.
                PanelGridPolozky.GridView.OptionsBehavior.Editable = True
                mgColumn.DisplayFormat.FormatType = FormatType.Numeric
                RepositoryCalcEdit.Buttons.Clear()
                RepositoryCalcEdit.Name = "RICE_" & mgColumn.FieldName.Replace(".", "_")
                RepositoryCalcEdit.Appearance.BackColor = Skin.GetFarbaFocusedControl
                PanelGridPolozky.GridControl.RepositoryItems.Add(RepositoryCalcEdit)
                mgColumn.ColumnEdit = RepositoryCalcEdit
                mgColumn.OptionsColumn.AllowEdit = True
                mgColumn.OptionsColumn.AllowMove = False
                mgColumn.OptionsColumn.AllowShowHide = False
                mgColumn.AppearanceHeader.FontStyleDelta = FontStyle.Bold
                mgColumn.AppearanceCell.FontStyleDelta = FontStyle.Bold
                mgColumn.AppearanceHeader.Options.UseFont = True
                mgColumn.AppearanceCell.Options.UseFont = True

            Else
                PanelGridPolozky.GridView.OptionsBehavior.Editable = False
                mgColumn.OptionsColumn.AllowEdit = False
                mgColumn.AppearanceHeader.FontStyleDelta = FontStyle.Regular
                mgColumn.AppearanceCell.FontStyleDelta = FontStyle.Regular
            End If
        End If
    End Sub
    ''' <summary>
    ''' Records the focus time, which the KeyPress handler uses to discard a keystroke that arrives
    ''' at the same moment.
    ''' </summary>
    Private Sub RepositoryCalcEditCiastocnaUhrada_Enter(sender As Object, e As EventArgs) Handles RepositoryCalcEdit.Enter
        BolRepositoryEnter = Now()
    End Sub

    Private Sub RepositoryCalcEditCiastocnaUhrada_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryCalcEdit.EditValueChanged
    End Sub

    Private Sub RepositoryCalcEditCiastocnaUhrada_KeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles RepositoryCalcEdit.KeyPress
        ' Keystroke filtering applies only to piece production, the only case in which the column
        ' is editable.
        If VyrobnyPrikaz.TypKusovaVyroba = False Then
            Exit Sub
        End If

        Dim Milisekund As Double = (Now() - BolRepositoryEnter).TotalMilliseconds
        ' A key within 50 ms of Enter is swallowed. Resetting the timestamp means only that one
        ' keystroke is dropped, and later typing is kept.
        If (Milisekund < 50) Then
            e.Handled = True
            BolRepositoryEnter = Nothing
        End If
    End Sub

    Private Sub VyrobaGenerovatVydajMaterialu_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Runs on Shown, after Load has bound the grid, so the Mnozstvo column exists when it is
        ' looked up.
        InitColumnMnozstvo(VyrobnyPrikaz.TypKusovaVyroba)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BSimpleButtonNaplnitMnozstvo_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNaplnitMnozstvo.Click
        NaplnitMnozstvo()
    End Sub

    Public Sub NaplnitMnozstvo()

        Dim stav As Decimal
        For Each pol In Polozky

            ' The stav value is set only when the mode is above 0, or when it is 0 and consent is
            ' required. In other modes it is not used, because the test below needs a mode above
            ' 0.
            If ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav > 0 Then
                stav = If(ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav = 1, pol.SkladKarta.Stav, pol.SkladKarta.DisponibilnyStav)
            ElseIf ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav = 0 AndAlso ADE.Nastavenia.GlobalOasis.VyziadatSuhlasPreNeuvazovanieStavu Then
                stav = pol.SkladKarta.Stav
            End If

            ' Lines are capped at available stock only when the mode is above 0. For example, with
            ' mode 2, Ostava 10 and DisponibilnyStav 6, Mnozstvo becomes 6. Negative stock (-2)
            ' gives 0. Ostava 4 gives 4.
            If (pol.Ostava > stav) And ADE.Nastavenia.GlobalOasis.VpMatViUvazovatStav > 0 Then
                If stav < 0 Then
                    pol.Mnozstvo = 0
                Else
                    pol.Mnozstvo = stav
                End If
            Else
                pol.Mnozstvo = pol.Ostava

            End If
        Next

    End Sub

End Class
End Namespace
