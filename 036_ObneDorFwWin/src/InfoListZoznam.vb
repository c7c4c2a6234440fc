''' <summary>
''' Shows a running list of text messages held only in an in-memory XPO store, each row with a
''' sequence number, a picture chosen from Base.EnumObrazok and an optional note shown as a preview
''' line under the row. The constructor runs Inicializuj, which creates the unit of work and the
''' bound collection, so rows can be added with PridajRiadok only after construction. NastavNadpis
''' sets an optional heading that is also used as the print header. The picture combo, or
''' NastavFilter, limits the rows to one picture value. Closing the form notifies the owning
''' InfoList through NullWindow.
''' </summary>
Public Class InfoListZoznam
    Inherits bXtraForm

    Private oInfoList As ObneDor.Fw.Win.InfoList
    Private MemoryUow As Data.UnitOfWorkSun

    Private oColectionInfoTextov As DevExpress.Xpo.XPCollection

    ''' <summary>
    ''' Stays False until Inicializuj finishes, so setting the combo's starting value there does not
    ''' already apply a filter through EditValueChanged.
    ''' </summary>
    Private uzjenacitane As Boolean = False
    ''' <summary>
    ''' Last sequence number handed out; it is raised before each use, so the first row gets 1.
    ''' </summary>
    Private lporcislo As Integer = 0

    Public Sub New(ByVal lAplikaciaWin As Win.AplikaciaWin, lInfoList As InfoList)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        oInfoList = lInfoList

        Inicializuj()
    End Sub

    Private Sub Inicializuj()
        ' AutoCreateOption.DatabaseAndSchema lets the in-memory store create the tInfoText schema
        ' on first use, so no database is needed and the rows last only as long as this unit of
        ' work.
        MemoryUow = New Data.UnitOfWorkSun(CType(New Data.SimpleDataLayerSun(New DevExpress.Xpo.DB.InMemoryDataStore(DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)), Data.IDataLayerSun))
        MemoryUow.AplikaciaData = Me.AplikaciaData
        Me.oColectionInfoTextov = New DevExpress.Xpo.XPCollection(MemoryUow, GetType(Data.tInfoText))
        Me.BGridControl1.DataSource = Me.oColectionInfoTextov

        BGridView1.OptionsView.ShowColumnHeaders = False
        ' The same resource name array feeds both the grid column and the filter combo, so each
        ' picture value shows the same image in both places.
        Dim tImageRes() As String = {"Action_New", "State_Validation_Invalid", "Attention", "Action_AboutInfo", "None_clip"}
        Me.AddImageComboPicturesInColumnEnum(BGridView1, BGridControl1, "Obrazok", GetType(Base.EnumObrazok), tImageRes, My.Resources.ResourceManager)
        SetRowStyle()

        uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(Base.EnumObrazok), ImageComboBoxEdit1, tImageRes, My.Resources.ResourceManager)
        ImageComboBoxEdit1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        ImageComboBoxEdit1.EditValue = Base.EnumObrazok.Prazdny
        ShowPreview(BGridView1)
        Me.uzjenacitane = True
    End Sub

    ''' <summary>
    ''' A null or empty text clears the memo and hides its layout item. Any other text is shown and
    ''' later becomes the centre print header.
    ''' </summary>
    Public Sub NastavNadpis(lpopis As String)
        If String.IsNullOrEmpty(lpopis) Then
            BMemoEdit1.Text = ""
            LayoutControlItemNadpis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            BMemoEdit1.Text = lpopis
            LayoutControlItemNadpis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Public Sub SetRowStyle()
        Dim CriticalErrorCondition As New Win.bStyleFormatConditionStatic
        CriticalErrorCondition.Column = BGridView1.Columns("Popis")
        ' Parse binds the enum value as a parameter and ToString turns it back into expression
        ' text. The condition is limited to the Popis cell, not the whole row, for rows whose
        ' picture is PrichadzajuceFakturaIcon.
        CriticalErrorCondition.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[Obrazok] = ?     ", Base.EnumObrazok.PrichadzajuceFakturaIcon).ToString
        CriticalErrorCondition.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        CriticalErrorCondition.ApplyToRow = False
        BGridView1.FormatConditions.Add(CriticalErrorCondition)
    End Sub

    Public Sub PridajRiadok(lpopis As String, lPoznamka As String, lObrazok As Base.EnumObrazok)
        Dim TextRiadok As New Data.tInfoText(MemoryUow)

        lporcislo += 1
        TextRiadok.PorCislo = lporcislo
        TextRiadok.Popis = lpopis
        ' An empty note leaves Poznamka unset, so the preview line stays blank. A non-empty note
        ' gets two tabs in front, which indents it in the preview.
        If String.IsNullOrEmpty(lPoznamka) Then
        Else
            TextRiadok.Poznamka = vbTab + vbTab + lPoznamka
        End If
        TextRiadok.Obrazok = lObrazok
        TextRiadok.DatumZapisu = Now

        Me.oColectionInfoTextov.Add(TextRiadok)
        ' Moves focus to the new last row so the latest message is in view.
        Me.BGridView1.MoveLast()
        Me.BGridControl1.Refresh()

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub ShowPreview(ByVal BGridView1 As DevExpress.XtraGrid.Views.Grid.GridView)
        Dim enable As Boolean = True
        ' Poznamka is shown as a preview under each row. AutoCalcPreviewLineCount sizes it to the
        ' wrapped text, and ColumnAutoWidth is switched off.
        BGridView1.PreviewFieldName = "Poznamka"
        BGridView1.OptionsView.ShowPreview = enable
        BGridView1.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.True
        BGridView1.OptionsView.AutoCalcPreviewLineCount = enable


        BGridView1.Appearance.Row.Options.UseTextOptions = enable
        BGridView1.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        BGridView1.OptionsView.ColumnAutoWidth = Not enable
    End Sub

    ''' <summary>
    ''' If the grid has no column named lFieldName, nothing is changed. A null resource manager
    ''' falls back to the project resources. The repository item is registered with the grid control
    ''' and then set as the column editor.
    ''' </summary>
    Public Sub AddImageComboPicturesInColumnEnum(ByVal BGridView1 As DevExpress.XtraGrid.Views.Grid.GridView, ByVal BGridControl1 As DevExpress.XtraGrid.GridControl, ByVal lFieldName As String, ByVal TypEnumu As Type, ByVal NameImageRes() As String, ByVal lResourceManager As System.Resources.ResourceManager)
        Dim tGridColumn As DevExpress.XtraGrid.Columns.GridColumn = Nothing
        tGridColumn = BGridView1.Columns(lFieldName)
        If tGridColumn IsNot Nothing Then

            If lResourceManager Is Nothing Then
                lResourceManager = My.Resources.ResourceManager
            End If

            Dim ictbi As New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
            ictbi.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
            uPanelGrid.SetImageComboPicturesInColumnEnum(TypEnumu, ictbi, NameImageRes, lResourceManager)
            BGridControl1.RepositoryItems.Add(ictbi)
            tGridColumn.ColumnEdit = ictbi
        End If
    End Sub

    Private Sub InfoListZoznam_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Lets the owning InfoList drop its reference to this window.
        oInfoList.NullWindow()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        BGridView1.OptionsPrint.PrintPreview = True
        Dim preview As DevExpress.XtraPrinting.PrintableComponentLink = TlacoveFunkcie.GetPrintableLink

        preview.Component = Me.BGridControl1
        Dim lOpis As String = My.Resources.Opis_prehľadu
        If String.IsNullOrEmpty(Me.BMemoEdit1.Text) = False Then
            lOpis = Me.BMemoEdit1.Text
        End If

        ' Header slots run left, centre, right, so only the centre shows the heading, or the
        ' Opis_prehľadu resource when the memo is empty. The footer gets the current date and time
        ' on the left and the localized page N of M text on the right.
        Dim lppString_Stred As String = ""
        Dim lHeaderString_Stred As String = lOpis
        Dim lHeaderString_Vpravo As String = ""


        Dim lppsChangeFormat As String = Now.ToString
        Dim lFooterString_Stred As String = ""
        Dim lFooterString_Vpravo As String = My.Resources._Stránka_z

        Dim tHeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter = preview.PageHeaderFooter
        tHeaderFooter.Header.Content.Clear()
        tHeaderFooter.Header.Content.Add(lppString_Stred)
        tHeaderFooter.Header.Content.Add(lHeaderString_Stred)
        tHeaderFooter.Header.Content.Add(lHeaderString_Vpravo)

        tHeaderFooter.Footer.Content.Add(lppsChangeFormat)
        tHeaderFooter.Footer.Content.Add(lFooterString_Stred)
        tHeaderFooter.Footer.Content.Add(DevExpress.XtraPrinting.Localization.PreviewLocalizer.GetString(
           DevExpress.XtraPrinting.Localization.PreviewStringId.PageInfo_NOfM))
        Dim uform As New frmReportPreview(preview, Me.AplikaciaWin, BGridView1.Name, Nothing) With {.Text = "Tlač prehľadu Texty, info"}
        uform.Show()
    End Sub

    Public Sub NastavFilter(ByVal lImageComboBoxEdit1EditValue As Base.EnumObrazok)
        ' Setting EditValue raises EditValueChanged, which applies the filter once initialization
        ' is done.
        Me.ImageComboBoxEdit1.EditValue = lImageComboBoxEdit1EditValue
    End Sub

    Private Sub ZobrazFilter(ByVal lImageComboBoxEdit1EditValue As Base.EnumObrazok)
        If lImageComboBoxEdit1EditValue = Base.EnumObrazok.Prazdny Then
            ' Prazdny means no filter and shows all rows. The cast relies on DataSource being the
            ' XPCollection set in Inicializuj.
            CType(Me.BGridControl1.DataSource, DevExpress.Xpo.XPCollection).Filter = Nothing
        Else
            CType(Me.BGridControl1.DataSource, DevExpress.Xpo.XPCollection).Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("Obrazok = ? ", lImageComboBoxEdit1EditValue)
        End If

        Me.BGridControl1.Refresh()
    End Sub

    Private Sub ImageComboBoxEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles ImageComboBoxEdit1.EditValueChanged
        If Me.uzjenacitane = True Then
            Dim lImageComboBoxEdit1EditValue As Base.EnumObrazok = CType(ImageComboBoxEdit1.EditValue, Base.EnumObrazok)
            ZobrazFilter(lImageComboBoxEdit1EditValue)
        End If
    End Sub
End Class
