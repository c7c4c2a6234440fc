' Supplies the rich edit control's merge-field list, and swaps in a Save As command that sets the
' parent control's caption after saving. The field list is built on the first CustomizeMergeFields
' event and kept in mergeFieldsOut. Its source is oStlpceHelper's column list when that helper is
' set, and otherwise the grid columns of Panel. Confirming the column definition dialog reloads
' the helper's list and clears that cache, so the next event rebuilds it.
' CustomRichEditCommandFactoryService wraps an existing factory service, returning
' CustomSaveDocumentAsCommand for FileSaveAs and forwarding every other command id unchanged.
Imports System.Windows
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports DevExpress
Imports DevExpress.Drawing
Imports DevExpress.XtraRichEdit
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Export
Imports DevExpress.XtraPrinting.Export.Pdf

Imports System.Xml.Linq
Imports System.IO
Imports System.Xml.Serialization

Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer

Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.ComTypes

Imports DevExpress.Docs
Imports DevExpress.Compression
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraRichEdit.Localization
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.API.Layout
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports DevExpress.XtraRichEdit.Utils.Commands
Imports DevExpress.XtraRichEdit.Controls
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.XtraRichEdit.Core.Localization
Imports DevExpress.XtraSpreadsheet
Imports System.Runtime.Remoting
Imports ObneDor.Fw.Data

Partial Public Class RichEditor
    Inherits bXtraForm

    Private Panel As uPanelGrid
    Private oStlpceHelper As StlpceHelper
    ''' <summary>
    ''' Cached merge-field names shared by the event handler and DefinovanieStlpcovForm; Nothing
    ''' means the list has not been built yet or was invalidated.
    ''' </summary>
    Private mergeFieldsOut As List(Of MergeFieldName)

    Private Sub richEditControl1_CustomizeMergeFields(ByVal sender As Object, ByVal e As CustomizeMergeFieldsEventArgs) Handles BRichEditControl1.CustomizeMergeFields
        ' With both sources missing, e.MergeFieldsNames is left as the event supplied it.
        If Panel Is Nothing And oStlpceHelper Is Nothing Then Exit Sub
        If mergeFieldsOut Is Nothing Then
            mergeFieldsOut = New List(Of MergeFieldName)()
            If oStlpceHelper IsNot Nothing Then
                ' Helper columns take priority over grid columns and are ordered by Stlpec, so
                ' columns stored as B, A produce fields A then B.
                For Each oStlpec As tStlpec In oStlpceHelper.ZoznamStlpcov.Stlpce.OrderBy(Function(x As tStlpec) x.Stlpec)
                    mergeFieldsOut.Add(New MergeFieldName(oStlpec.Stlpec, oStlpceHelper.DajNadpisStlpca(oStlpec)))
                Next
            Else
                ' Grid fallback keeps the grid's column order and uses each column's FieldName as
                ' the field and its Caption as the display name.
                For Each column As GridColumn In Panel.GridView.Columns
                    mergeFieldsOut.Add(New MergeFieldName(column.FieldName, column.Caption))
                Next
            End If
        End If
        e.MergeFieldsNames = mergeFieldsOut.ToArray()
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        DefinovanieStlpcovForm()
    End Sub

    Sub DefinovanieStlpcovForm(Optional nacitaj As Boolean = False, Optional KohoNajst As String = Nothing)
        Dim Dr As DialogResult = oStlpceHelper.DefinovanieStlpcovForm(True, Nothing)
        If Dr = Windows.Forms.DialogResult.OK Then
            ' Only an OK result reloads the column list; dropping the cache makes the next
            ' CustomizeMergeFields rebuild from the new list.
            oStlpceHelper.ZoznamStlpcov = oStlpceHelper.DajZoznamStlpcov(True)
            mergeFieldsOut?.Clear()
            mergeFieldsOut = Nothing
        End If
    End Sub

End Class

Public Class CustomRichEditCommandFactoryService
    Implements IRichEditCommandFactoryService

    Private ReadOnly service As IRichEditCommandFactoryService
    Private ReadOnly control As RichEditControl

    Public Sub New(ByVal control As RichEditControl, ByVal service As IRichEditCommandFactoryService)
        Guard.ArgumentNotNull(control, "control")
        Guard.ArgumentNotNull(service, "service")
        Me.control = control
        Me.service = service
    End Sub

    Public Function CreateCommand(ByVal id As RichEditCommandId) As RichEditCommand Implements IRichEditCommandFactoryService.CreateCommand
        If id = RichEditCommandId.FileSaveAs Then
            Return New CustomSaveDocumentAsCommand(control)
        End If
        Return service.CreateCommand(id)
    End Function
End Class

Public Class CustomSaveDocumentAsCommand
    Inherits SaveDocumentAsCommand

    Public Sub New(ByVal control As IRichEditControl)
        MyBase.New(control)
    End Sub

    Protected Overrides Sub ExecuteCore()
        ' The base save runs first so that CurrentFileName holds the chosen path; FileInfo.Name
        ' keeps only the file name and extension, e.g. C:\Docs\Letter.docx gives Letter.docx.
        MyBase.ExecuteCore()
        Dim CesteDokumentu As New System.IO.FileInfo(CType(Me.Control, bRichEditControl).Options.DocumentSaveOptions.CurrentFileName)
        CType(Me.Control, bRichEditControl).Parent.Text = CesteDokumentu.Name
    End Sub
End Class
