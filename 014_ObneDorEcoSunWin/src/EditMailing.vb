' An edit form for one mailing record that binds its text, date, lookup and radio controls to the
' edited object's fields and shows three child grids for its sent, prepared and attachment
' collections. The radio group picks the template kind, and its change handler both stores the
' file-dialog filter in TypSuboru and toggles controls. The template button handler reads that
' filter and the same radio index to decide how a template is chosen, created or opened.
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.clsString
Imports ObneDor.Fw.Win

Public Class EditMailing

    ''' <summary>
    ''' File-dialog filter for the template browse button. It is assigned only in
    ''' BRadioGroup1_SelectedIndexChanged, so it follows the last template kind selected there.
    ''' </summary>
    Dim TypSuboru As String

#Region "Konštruktory"

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The base constructor receives EDP before the designer controls are created. InitProperties
    ''' runs last because binding needs both the controls and the edited object.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        Me.InitializeComponent()
        InitProperties()
    End Sub

#End Region

#Region "Init"

    Private Sub InitProperties()
        MyBase.BindXpoTextEdit(Me.BTextEditCisloMailingu, "CisloMailingu")
        MyBase.BindXpoTextEdit(Me.BTextEditPopis, "Popis")
        MyBase.BindXpoDateEdit(Me.BDateEditVytvorene, "DatumVytvorenia")
        MyBase.BindXpoTextEdit(BButtonEditSablona, "Sablona")
        MyBase.BindXpoTextEdit(BTextEditPredmet, tMailing.Fields.Predmet.PropertyName)
        ' SelectedIndex is bound straight to TypSablony, so the stored value is the radio index
        ' itself (0, 1 or 2).
        Me.BRadioGroup1.DataBindings.Add(New Binding("SelectedIndex", Me.EditCollection, tMailing.Fields.TypSablony.PropertyName, True))
        ' Both lookup collections use EditUnitOfWork, so a chosen category or user is loaded in
        ' the same unit of work as the edited mailing.
        MyBase.BindXpoLookup(Me.BLookUpKategoria, "Nazov", New XPCollectionSun(EditUnitOfWork, GetType(tKategoriaMailingu)), "Kategoria!", New String() {"Nazov"})
        MyBase.BindXpoLookup(Me.BLookUpVytvoril, "LoginMeno", New XPCollectionSun(Me.EditUnitOfWork, GetType(tUzivatel)), "Vytvoril!", New String() {"LoginMeno"})
        SetGridPanels()
    End Sub

    ''' <summary>
    ''' Each panel is attached by property name to a child collection of EditObject.
    ''' </summary>
    Friend Sub SetGridPanels()
        Me.UPanelGridOdoslane.InitAsChildEdit(Me.EditObject, "Odoslane", Nothing, Me.AplikaciaWin, True, Nothing, True)
        Me.UPanelGridPripravene.InitAsChildEdit(Me.EditObject, "Pripravene", Nothing, Me.AplikaciaWin, True, Nothing, True)
        Me.UPanelGridFilePrilohyMailu.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True, Nothing, True)

    End Sub

#End Region

#Region "Funkcie"

    Private Sub frmEditMailing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoadInitControls()

    End Sub

    Public Sub LoadInitControls()

    End Sub

    Private Sub BButtonEditSablona_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablona.ButtonClick

        Dim oZoznamMailing As XPCollectionSun(Of tMailZoznam) = CType(UPanelGridPripravene.GridControl.DataSource, XPCollectionSun(Of tMailZoznam))

        ' Button 0 browses for a template, starting in the default templates folder and filtered
        ' by TypSuboru.
        If e.Button.Index = 0 Then

            Dim oFileDialog As New OpenFileDialog
            oFileDialog.InitialDirectory = AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Sablony, Fw.Base.EnumDefDir.Templates)
            oFileDialog.Filter = Me.TypSuboru
            oFileDialog.FilterIndex = 1
            oFileDialog.RestoreDirectory = True

            If oFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.BButtonEditSablona.EditValue = oFileDialog.FileName
            End If
        ElseIf e.Button.Index = 1 Then


            ' Button 1 acts only for RTF, and the change handler also disables it for the other
            ' kinds. After the editor closes, the field takes the editor's current file name, so
            ' whatever file it last saved to becomes the template path.
            If Me.BRadioGroup1.SelectedIndex = 0 Then
                Dim oEditor As New RichEditor(My.Resources.Pro_EditMailing_NovaSablona, Me.AplikaciaData, True, Me.UPanelGridPripravene)
                oEditor.SetSimpleView()
                oEditor.ShowDialog()
                Me.BButtonEditSablona.EditValue = oEditor.BRichEditControl1.Options.DocumentSaveOptions.CurrentFileName
            End If

        ElseIf e.Button.Index = 2 Then

            ' Button 2 acts only when a path is entered and the file exists. RTF opens in the
            ' built-in editor with its third argument False, unlike True for a new template. Other
            ' kinds are opened through the shell's file association.
            If Not String.IsNullOrEmpty(Me.BButtonEditSablona.Text) Then
                If My.Computer.FileSystem.FileExists(Me.BButtonEditSablona.EditValue.ToString) Then

                    If Me.BRadioGroup1.SelectedIndex = 0 Then
                        Dim oEditor As New RichEditor(Me.BButtonEditSablona.EditValue.ToString, Me.AplikaciaData, False, Me.UPanelGridPripravene)
                        oEditor.SetSimpleView()
                        oEditor.ShowDialog()
                        Me.BButtonEditSablona.EditValue = oEditor.BRichEditControl1.Options.DocumentSaveOptions.CurrentFileName
                    Else
                        Diagnostics.Process.Start(Me.BButtonEditSablona.EditValue)
                    End If

                Else
                    Info.Zakaz(String.Format(ml_string(2207, "Súbor {0} neexistuje!"), Me.BButtonEditSablona.EditValue))
                End If

            End If
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Runs when the prepared-list panel loads and also hides buttons on the sent-list panel,
    ''' including its add and remove recipient buttons.
    ''' </summary>
    Private Sub UPanelGridPripravene_Load(sender As Object, e As EventArgs) Handles UPanelGridPripravene.Load
        Me.UPanelGridPripravene.BarButtonVsetkym.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridPripravene.BarButtonOznacenym.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Me.UPanelGridOdoslane.BarButtonVsetkym.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridOdoslane.BarButtonOznacenym.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridOdoslane.BarButtonPridatAdresátov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridOdoslane.BarButtonOdobratAdresatov.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.UPanelGridOdoslane.BarButtonItemPridatZdistZoznamu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub

    ''' <summary>
    ''' Index 0 (RTF) enables the subject and the new-template button. Index 1 (HTML) keeps the
    ''' subject enabled and disables that button. Index 2 (OFT) disables both. Any other index
    ''' changes nothing, so TypSuboru keeps its previous value.
    ''' </summary>
    Private Sub BRadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroup1.SelectedIndexChanged
        If CType(sender, bRadioGroup).SelectedIndex = 0 Then   ' Je RTF 
            Me.BTextEditPredmet.Enabled = True
            TypSuboru = My.Resources.Pro_EditMailing_MailingoveRTFSablonyRtfRtf
            Me.BButtonEditSablona.Properties.Buttons(1).Enabled = True
        ElseIf CType(sender, bRadioGroup).SelectedIndex = 1 Then  ' Je html
            Me.BTextEditPredmet.Enabled = True
            TypSuboru = My.Resources.Pro_EditMailing_MailingoveHTMLSablonyHtmHtmlHtmHtml
            Me.BButtonEditSablona.Properties.Buttons(1).Enabled = False
        ElseIf CType(sender, bRadioGroup).SelectedIndex = 2 Then  ' Je OFT (outlook)
            Me.BTextEditPredmet.Enabled = False
            TypSuboru = ml_string(2209, "Outlook OFT šablóny (*.oft)|*.oft")
            Me.BButtonEditSablona.Properties.Buttons(1).Enabled = False

        End If
    End Sub

End Class
