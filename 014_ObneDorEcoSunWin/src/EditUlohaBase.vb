' Provides a base edit form for task records, exposing the edited object as a task plus public
' flags and an appointment reference for other code to set or read. Its two shared helpers work on
' their own: one gathers the current values of those fields in a fixed list that the task reports
' as changed, and the other sets up a lookup grid to show an activity picture column. With Option
' Compare Text, string comparisons here ignore case.
Option Compare Text
Imports DevExpress.Diagram.Core
Imports DevExpress.Map
Imports DevExpress.Pdf.Native
Imports DevExpress.RichEdit.Export.OpenDocument
Imports DevExpress.Utils
Imports DevExpress.Utils.DPI
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors.Layout
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.Model.History
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.XtraReports.Expressions
Imports DevExpress.XtraScheduler
Imports Google.Apis.Services
Imports ObneDor.EcoSun.Data.Common
Imports ObneDor.Fw.Base

Public Class EditUlohaBase : Inherits Fw.Win._frmEditDetail
    ''' <summary>
    ''' Returns the base form's EditObject converted to a task, so it throws at runtime if the
    ''' edited object is another type.
    ''' </summary>
    Public Shadows ReadOnly Property EditUloha As Data.tUloha
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(lEDP As Fw.Win.EditDetailParametre)
        MyBase.New(lEDP)
    End Sub

    Public Dokoncit As Boolean = False
    Public ZPripomieok As Boolean = False
    Public apt As DevExpress.XtraScheduler.Appointment
    Public LenAktivita As Boolean = False

    Protected Shared Function DajZmenenePoliaOpakovanejUlohy(uloha As Data.tUloha) As Dictionary(Of String, Object)
        Dim result As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        ' Each name is used both as the field checked for change and as the dictionary key, so a
        ' duplicate name would make Add throw.
        Dim zoznam As String() = New String() {"Aktivita", "CelyDen", "JePripomienka", "Kalendar", "Kategoria1", "Kategoria2", "Kategoria3", "Miesto", "NadUloha", "Opakovanie", "Organizacia", "PlanAktivita", "PopisUlohy", "Prevadzka", "Priorita", "Pripad", "Pripomienka", "PripomienkaTermin", "PripomienkaTrvanie", "SpolocnaUloha", "Tag", "Tag1", "TypSchodzky", "Uloha", "Vtz", "Zadal", "Zadanie", "Zariadenie", "Zodpovedny"}
        For Each polozka In zoznam
            ' When a task has just been marked completed, its Aktivita change is left out. For
            ' example, if Dokoncene and Aktivita both changed and Dokoncene is now true, the
            ' result holds no Aktivita entry.
            If polozka = "Aktivita" AndAlso uloha.Dokoncene AndAlso uloha.PoleBoloZmenene("Dokoncene", Nothing) Then
                Continue For
            End If
            If uloha.PoleBoloZmenene(polozka, Nothing) Then
                result.Add(polozka, uloha.GetMemberValue(polozka))
            End If
        Next
        Return result
    End Function

    Public Shared Sub PridajObrazokDoAktivity(LookUpAktivita As Fw.Win.bGridLookUpEditXno)

        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Dim ReIc As New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Dim ColEmployee As DevExpress.XtraGrid.Columns.GridColumn = Nothing
        ' When the grid view has no ObrazokAktivity column, this is Nothing and the block below is
        ' skipped, but the edit buttons are still turned off.
        ColEmployee = CType(LookUpAktivita.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns("ObrazokAktivity")
        LookUpAktivita.VypniEditTlacitka = True
        If ColEmployee IsNot Nothing Then
            ColEmployee.Caption = " "
            ReIc.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
            ReIc.NullText = " "
            ' The picture editor is registered with the lookup's repository before the column uses
            ' it.
            LookUpAktivita.Properties.RepositoryItems.Add(ReIc)
            LookUpAktivita.ZapniPictureButtons = True
            ColEmployee.ColumnEdit = ReIc
            ColEmployee.VisibleIndex = 0
            ColEmployee.Width = 20
        End If
    End Sub

End Class
