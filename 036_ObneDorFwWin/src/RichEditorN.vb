' Hosts two rich-edit controls, a body editor and an optional Predmet editor, for editing
' mail-merge templates whose merge data comes from xpc. Load either opens the existing files or
' points the RTF save options at their paths. It also builds the mail-merge data source and can
' switch on the merged-data view. Merge field names come from the oStlpceHelper column list, or
' else from the Panel grid columns, and stay cached in mergeFieldsOut until the column dialog
' clears them. Text-change events set per-editor dirty flags only after Load has finished, and
' Shown clears them again. The save button and form closing write each dirty, writable editor,
' while the Enter handlers move the ribbon controller between the editors.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Linq

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win.Info
Imports ObneDor.Fw.Data

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit.Commands

Partial Public Class RichEditorN
    Inherits ObneDor.Fw.Win.bXtraRibbonForm

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents FileRibbonPage1 As DevExpress.XtraRichEdit.UI.FileRibbonPage
    Friend WithEvents HomeRibbonPage1 As DevExpress.XtraRichEdit.UI.HomeRibbonPage
    Friend WithEvents MailingsRibbonPage1 As DevExpress.XtraRichEdit.UI.MailingsRibbonPage
    Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    Public WithEvents BRichEditControlBody As ObneDor.Fw.Win.bRichEditControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BRichEditControlPredmet As ObneDor.Fw.Win.bRichEditControl
    Friend WithEvents layPredmet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemUloz As DevExpress.XtraBars.BarButtonItem

    Private Subor As String
    Private Predmet As String
    Public xpc As Object
    Private Panel As uPanelGrid
    Public ShowMerged As Boolean
    Private oStlpceHelper As StlpceHelper
    Private lFiPredmet As IO.FileInfo
    Private lFiSubor As IO.FileInfo
    Private uow As UnitOfWorkSun
    Private SuborReadOnly As Boolean
    Private PredmetReadOnly As Boolean
    Private pomXpocolection As XPCollectionSun
    Private kolekciaSablony As XPCollectionSunSablona
    ''' <summary>
    ''' When True, Load takes the viewer branch, and the Enter handlers leave the ribbon controller
    ''' and page visibility untouched.
    ''' </summary>
    Private pozerac As Boolean
    Private ajPredmet As Boolean
    ''' <summary>
    ''' Set as the last step of Load, so text-change events raised while documents load are not
    ''' counted as user edits.
    ''' </summary>
    Private uznabehol As Boolean

    ''' <summary>
    ''' Cache of merge field names shared by both editors; setting it to Nothing forces
    ''' CustomizeMergeFields to rebuild it.
    ''' </summary>
    Private mergeFieldsOut As List(Of MergeFieldName)

    ''' <summary>
    ''' Each editor's current command factory service is fetched first so the wrapper can receive
    ''' it, then unregistered and replaced by the wrapper; the Predmet editor is wrapped only when
    ''' JePredmet is true.
    ''' </summary>
    Private Sub SetCommandFactory()
        Dim factory As New CustomRichEditCommandFactoryService(BRichEditControlBody, BRichEditControlBody.GetService(Of DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService)())
        BRichEditControlBody.RemoveService(GetType(DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService))
        BRichEditControlBody.AddService(GetType(DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService), factory)
        If JePredmet Then
            factory = New CustomRichEditCommandFactoryService(BRichEditControlPredmet, BRichEditControlPredmet.GetService(Of DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService)())
            BRichEditControlPredmet.RemoveService(GetType(DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService))
            BRichEditControlPredmet.AddService(GetType(DevExpress.XtraRichEdit.Services.IRichEditCommandFactoryService), factory)
        End If
    End Sub

    ''' <summary>
    ''' Dirty flags per editor, read by UlozVsetko and cleared after a successful save or in Shown.
    ''' </summary>
    Private editovalTelo As Boolean
    Private editovalpredmet As Boolean

    ''' <summary>
    ''' Releases the template collection, pomXpocolection and uow, then saves any pending edits
    ''' without prompting (bezOtazky = True).
    ''' </summary>
    Private Sub RichEditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If kolekciaSablony IsNot Nothing Then kolekciaSablony.Dispose()
        kolekciaSablony = Nothing

        If pomXpocolection IsNot Nothing Then
            pomXpocolection.Dispose()
            pomXpocolection = Nothing
        End If

        If uow IsNot Nothing Then
            uow.Dispose()
            uow = Nothing
        End If

        UlozVsetko(True)
    End Sub

    ''' <summary>
    ''' Runs only if an editor is dirty and at least one of the two files is not read-only. With
    ''' bezOtazky False the user confirms through Yn, and the message uses the plural resource when
    ''' JePredmet is true.
    ''' </summary>
    Private Sub UlozVsetko(ByVal bezOtazky As Boolean)
        If editovalpredmet Or editovalTelo Then
            If Not SuborReadOnly Or Not PredmetReadOnly Then
                Dim ok As Boolean = False
                Dim novy As Boolean = False

                If bezOtazky Then
                    ok = True
                Else
                    If Yn(String.Format(My.Resources.Chcete_uložiť_zmeny_vykonané_v0, IIf(JePredmet, My.Resources.dokumentoch, My.Resources.dokumente).ToString)) Then ok = True
                End If

                If ok Then
                    ' An editor is saved only if it is dirty, its file flag is not read-only and
                    ' the control itself is not ReadOnly; saving clears its flag and disables the
                    ' save button.
                    If editovalTelo And Not SuborReadOnly And Not BRichEditControlBody.ReadOnly Then
                        BRichEditControlBody.SaveDocument()
                        novy = True
                        editovalTelo = False
                        BarButtonItemUloz.Enabled = False
                    End If

                    If JePredmet Then
                        If editovalpredmet And Not PredmetReadOnly And Not BRichEditControlPredmet.ReadOnly Then
                            BRichEditControlPredmet.SaveDocument()
                            novy = True
                            editovalpredmet = False
                            BarButtonItemUloz.Enabled = False
                        End If
                    End If

                    ' The Wait notice appears only on the silent path and only if something was
                    ' written. For example, if the body is edited, the Predmet editor is not, and
                    ' SuborReadOnly is False, the body is saved, novy becomes True and Wait is
                    ' shown.
                    If bezOtazky Then
                        If novy Then Wait(My.Resources.Uložené0)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Skipped entirely in the designer. The viewer branch hides the column and save buttons, shows
    ''' all ribbon pages except File, and shows the Predmet layout according to ajPredmet.
    ''' </summary>
    Private Sub RichEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Systemove.IsDesignMode Then
            If Not pozerac Then
                MailingsRibbonPage1.Text = My.Resources.Údaje

                ' No file yet: nothing is loaded, but the save options get RTF as the default
                ' format and lFiSubor's full path as the default name, so a later SaveDocument
                ' targets that file.
                If Not lFiSubor.Exists Then

                    Dim ro As RichEditControlOptionsBase = BRichEditControlBody.Options
                    Dim newOptions As DocumentSaveOptions = ro.DocumentSaveOptions

                    newOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf
                    newOptions.DefaultFileName = lFiSubor.FullName
                Else
                    BRichEditControlBody.LoadDocument(lFiSubor.FullName)
                End If

                NastavDataSourceSablony()

                If JePredmet Then
                    If Not lFiPredmet.Exists Then

                        Dim ro As RichEditControlOptionsBase = BRichEditControlPredmet.Options
                        Dim newOptions As DocumentSaveOptions = ro.DocumentSaveOptions

                        newOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Rtf
                        newOptions.DefaultFileName = lFiPredmet.FullName

                    Else
                        BRichEditControlPredmet.LoadDocument(lFiPredmet.FullName)
                    End If

                    ' Both editors merge from the same data source, so their fields resolve
                    ' against the same records.
                    BRichEditControlPredmet.Options.MailMerge.DataSource = BRichEditControlBody.Options.MailMerge.DataSource
                End If

                document = BRichEditControlBody.Document
                Me.Text = New IO.FileInfo(Subor).Name

                ' ForceExecute with a default UI state switches the merged-data view on in each
                ' editor when the form is opened with ShowMerged.
                If ShowMerged Then
                    Dim command1 As New ToggleViewMergedDataCommand(BRichEditControlBody)
                    Dim state1 As DevExpress.Utils.Commands.ICommandUIState = command1.CreateDefaultCommandUIState()
                    command1.ForceExecute(state1)

                    Dim command2 As New ToggleViewMergedDataCommand(BRichEditControlPredmet)
                    Dim state2 As DevExpress.Utils.Commands.ICommandUIState = command2.CreateDefaultCommandUIState()
                    command2.ForceExecute(state2)
                End If

                ' Visibility of the Predmet layout depends on the Predmet string being non-empty,
                ' not on JePredmet.
                If ExtensionsString.IsEmpty(Predmet) Then
                    layPredmet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    layPredmet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If

                ' Nothing has been edited yet, so saving starts disabled.
                BarButtonItemUloz.Enabled = False

            Else
                BarButtonItem1.Visibility = BarItemVisibility.Never
                BarButtonItemUloz.Visibility = BarItemVisibility.Never

                If Not ajPredmet Then
                    layPredmet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    layPredmet.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
                For Each item As DevExpress.XtraBars.Ribbon.RibbonPage In RibbonControl1.Pages
                    item.Visible = True
                Next

                RibbonControl1.SelectedPage = HomeRibbonPage1
                FileRibbonPage1.Visible = False
            End If
        End If
        uznabehol = True
    End Sub

    ''' <summary>
    ''' Handles both editors with one cache. Columns from oStlpceHelper are sorted by Stlpec and get
    ''' their captions from DajNadpisStlpca; without a helper, the Panel grid columns supply
    ''' FieldName and Caption.
    ''' </summary>
    Private Sub richEditControl1_CustomizeMergeFields(ByVal sender As Object, ByVal e As CustomizeMergeFieldsEventArgs) Handles BRichEditControlBody.CustomizeMergeFields, BRichEditControlPredmet.CustomizeMergeFields
        If mergeFieldsOut Is Nothing Then
            mergeFieldsOut = New List(Of MergeFieldName)
            If oStlpceHelper IsNot Nothing Then
                For Each PomSt As tStlpec In oStlpceHelper.ZoznamStlpcov.Stlpce.OrderBy(Function(x) x.Stlpec)
                    mergeFieldsOut.Add(New MergeFieldName(PomSt.Stlpec, oStlpceHelper.DajNadpisStlpca(PomSt)))
                Next
            Else
                ' With neither a helper nor a Panel, the exit leaves an empty cached list, so
                ' every later call returns an empty array of names.
                If Panel Is Nothing Then Exit Sub

                For Each item As GridColumn In Panel.GridView.Columns
                    mergeFieldsOut.Add(New MergeFieldName(item.FieldName, item.Caption))
                Next
            End If
        End If

        e.MergeFieldsNames = mergeFieldsOut.ToArray()
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        DefinovanieStlpcovForm(False, Nothing)
    End Sub

    ''' <summary>
    ''' The nacitaj and KohoNajst arguments do not reach the helper call. On OK the column list is
    ''' reloaded, the field cache is dropped so the next CustomizeMergeFields rebuilds it, and the
    ''' data source is rebuilt for the new columns.
    ''' </summary>
    Public Sub DefinovanieStlpcovForm(ByVal nacitaj As Boolean, ByVal KohoNajst As String)
        If oStlpceHelper.DefinovanieStlpcovForm(True, Nothing) = Windows.Forms.DialogResult.OK Then
            oStlpceHelper.ZoznamStlpcov = oStlpceHelper.DajZoznamStlpcov(True)
            If mergeFieldsOut IsNot Nothing Then
                mergeFieldsOut.Clear()
            End If
            mergeFieldsOut = Nothing
            NastavDataSourceSablony()
        End If
    End Sub

    ''' <summary>
    ''' When xpc is an XPCollectionSun, it is wrapped in a new XPCollectionSunSablona limited to the
    ''' current column list; otherwise xpc is used directly. The previous template collection is
    ''' held in tmp1 and disposed only after the editors have been given the new source.
    ''' </summary>
    Private Sub NastavDataSourceSablony()
        Dim tmp1 As XPCollectionSunSablona = kolekciaSablony

        If TypeOf xpc Is XPCollectionSun Then
            kolekciaSablony = New XPCollectionSunSablona(CType(xpc, XPCollectionSun), oStlpceHelper.ZoznamStlpcov.Stlpce)
            BRichEditControlBody.Options.MailMerge.DataSource = kolekciaSablony
        Else
            BRichEditControlBody.Options.MailMerge.DataSource = xpc
        End If

        If JePredmet Then BRichEditControlPredmet.Options.MailMerge.DataSource = BRichEditControlBody.Options.MailMerge.DataSource

        If tmp1 IsNot Nothing Then tmp1.Dispose()

    End Sub

    ''' <summary>
    ''' Saves without prompting; it shares the same path as form closing.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUloz.ItemClick
        UlozVsetko(True)

    End Sub

    ''' <summary>
    ''' Focusing the Predmet editor retargets ribbon commands to it and hides every page except
    ''' Mailings, including File.
    ''' </summary>
    Private Sub BRichEditControl2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BRichEditControlPredmet.Enter
        If Not pozerac Then
            RichEditBarController1.Control = BRichEditControlPredmet
            For Each obj As DevExpress.XtraBars.Ribbon.RibbonPage In RibbonControl1.Pages
                If Not obj Is MailingsRibbonPage1 Then
                    obj.Visible = False
                End If
            Next

            FileRibbonPage1.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Marks the body dirty and enables saving, but only after Load has completed.
    ''' </summary>
    Private Sub BRichEditControlBody_RtfTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BRichEditControlBody.RtfTextChanged
        If uznabehol Then
            editovalTelo = True
            BarButtonItemUloz.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same as the body handler, for the Predmet editor's flag.
    ''' </summary>
    Private Sub BRichEditControlPredmet_RtfTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BRichEditControlPredmet.RtfTextChanged
        If uznabehol Then
            editovalpredmet = True
            BarButtonItemUloz.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the merged-view flag from the editor the controller currently targets to the other
    ''' one, so both show data or fields together.
    ''' </summary>
    Private Sub ToggleViewMergedDataItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ToggleViewMergedDataItem1.ItemClick
        If RichEditBarController1.Control.Equals(BRichEditControlBody) Then
            BRichEditControlPredmet.Options.MailMerge.ViewMergedData = BRichEditControlBody.Options.MailMerge.ViewMergedData
        ElseIf RichEditBarController1.Control.Equals(BRichEditControlPredmet) Then
            BRichEditControlBody.Options.MailMerge.ViewMergedData = BRichEditControlPredmet.Options.MailMerge.ViewMergedData
        End If
    End Sub

    ''' <summary>
    ''' Focusing the body editor retargets ribbon commands to it, restores all pages, selects
    ''' Mailings and keeps File hidden.
    ''' </summary>
    Private Sub BRichEditControl1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BRichEditControlBody.Enter
        If Not pozerac Then RichEditBarController1.Control = BRichEditControlBody

        If Not pozerac Then
            For Each item As DevExpress.XtraBars.Ribbon.RibbonPage In RibbonControl1.Pages
                item.Visible = True
            Next

            RibbonControl1.SelectedPage = MailingsRibbonPage1
            FileRibbonPage1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clears dirty flags raised between Load and first display, so opening the form alone never
    ''' counts as an edit.
    ''' </summary>
    Private Sub RichEditorN_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        editovalpredmet = False
        editovalTelo = False
        BarButtonItemUloz.Enabled = False
    End Sub

End Class
