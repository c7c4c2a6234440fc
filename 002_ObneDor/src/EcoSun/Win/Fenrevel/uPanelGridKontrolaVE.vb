' Shows a list of items in an editable grid where only the scanned quantity column is meant to be
' typed into. Rows are coloured by comparing the issued quantity (Vydaj) with the scanned quantity
' (MnozstvoScan). Each edited value is written into the focused item and passed to the parent
' GridKontrolaVE form. That form then awaits ObjednajPrepravu(True) and moves focus back to its
' EAN box. InitColumns and PodmieneneFormatovanie must run after the grid columns exist. PoInit
' creates the hide-scanned helper before the base initialisation runs.
Option Compare Text

Imports System.ComponentModel.DataAnnotations
Imports System.IO.Compression
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Data
Imports ObneDor.EcoSun.Data

Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Data


Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridKontrolaVE
    Inherits uPanelGrid

#Region " Probjmenne "

    ''' <summary>
    ''' Remains Nothing until PoInit runs outside design mode.
    ''' </summary>
    Public SkryNaskenovane As SkryNaskenovanHelper
    ''' <summary>
    ''' Declared WithEvents so every value change in this editor reaches NabindujData. It is
    ''' registered in InitColumns and handed to cells in CustomRowCellEditForEditing.
    ''' </summary>
    Public WithEvents lrepositoryCalcEdit As New bRepositoryItemCalcEdit
    ''' <summary>
    ''' Set by InitColumns; stays Nothing if the grid has no MnozstvoScan column.
    ''' </summary>
    Dim lcolumnHodnota As GridColumn
    Private ReadOnly Property lGridkontrolaVe As GridKontrolaVE
        Get
            ' Implicitly converts the parent form to GridKontrolaVE, so the panel expects to be
            ' hosted on that form type. Nothing means it has no parent yet.
            If ParentForm Is Nothing Then Return Nothing Else Return ParentForm
        End Get
    End Property
#End Region


#Region " Konstruktor "

    Public Sub New()
        ' Toto vola Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If Systemove.IsDesignMode Then Exit Sub
        ' New, edit and copy are hidden and disabled, so items can be changed only through in-cell
        ' editing.
        BarButtonItemNovy.Visibility = BarItemVisibility.Never
        BarButtonItemOprava.Visibility = BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        NovyDisabled = True
        OpravaDisabled = True
        NechcemEditEnter = True

    End Sub


    ''' <summary>
    ''' Looks the column up by field name, so it only works after the columns are bound. Each call
    ''' adds the calc editor to RepositoryItems again.
    ''' </summary>
    Public Sub InitColumns()
        If Systemove.IsDesignMode Then Exit Sub
        GridView.OptionsBehavior.Editable = True
        lcolumnHodnota = GridView.Columns(NameOf(tPol.MnozstvoScan))
        If lcolumnHodnota IsNot Nothing Then
            lcolumnHodnota.OptionsColumn.AllowEdit = True
            lcolumnHodnota.OptionsColumn.AllowMove = False
            lcolumnHodnota.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold
            lcolumnHodnota.AppearanceCell.FontStyleDelta = FontStyle.Bold
        End If

        lrepositoryCalcEdit.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ' Edit mask with two decimal places.
        lrepositoryCalcEdit.EditMask = SpolFun.NastavFormatCisla(2)
        GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {lrepositoryCalcEdit})
        ' Removes any sort so rows keep the order of their source.
        GridView.ClearSorting()
    End Sub

    Public ReadOnly Property Pol As tPolFS
        Get
            If Not Systemove.IsDesignMode Then
                ' Converts the focused row object to tPolFS; returns Nothing when no row has
                ' focus.
                If FocusedObject Is Nothing Then Return Nothing Else Return FocusedObject
            End If
            Return Nothing
        End Get
    End Property

    Private Sub GridView_CustomRowCellEditForEditing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEditForEditing

        ' With no focused item, the grid keeps its default editor.
        If Pol Is Nothing Then Exit Sub

        If e.Column.FieldName = NameOf(tPol.MnozstvoScan) Then
            e.RepositoryItem = lrepositoryCalcEdit
        End If
    End Sub

    Private Sub uPanelGridKontrolaVE_RefreshChildData() Handles Me.RefreshChildData
        If oFwObrazkovyHelper Is Nothing Then Exit Sub
        oFwObrazkovyHelper.ZobrazObrazkyVOkne()
    End Sub

    Public Overrides Sub RestoreControls(AkySubor As String)
        MyBase.RestoreControls(AkySubor)
        ' Images are switched on only when a layout file name was supplied.
        If String.IsNullOrEmpty(AkySubor) Then Exit Sub
        If Not (oFwObrazkovyHelper Is Nothing) Then oFwObrazkovyHelper.ZapniVypniObrazky(True)
    End Sub

#End Region

    ''' <summary>
    ''' Adds three whole-row colour rules. Each one is added only if UzJeConditionExpresion finds no
    ''' existing rule with the same expression, so repeated calls don't duplicate them. Example:
    ''' Vydaj 5 and scanned 3 gives pink, 5 and 5 gives green, 5 and 7 gives blue.
    ''' </summary>
    Public Sub PodmieneneFormatovanie()
        Dim tst1 As StyleFormatCondition = Nothing
        Dim tst2 As StyleFormatCondition = Nothing
        Dim tst3 As StyleFormatCondition = Nothing
        ' The inner Format yields a finished string such as "[Vydaj] = [MnozstvoScan]". The outer
        ' Format has no placeholders left and returns it unchanged.
        Dim zelenepole As String = String.Format(String.Format("[{0}] = [{1}]", NameOf(tPolFS.Vydaj), NameOf(tPolFS.MnozstvoScan)))
        Dim cervenepole As String = String.Format(String.Format("[{0}] > [{1}]", NameOf(tPolFS.Vydaj), NameOf(tPolFS.MnozstvoScan)))
        Dim modrepole As String = String.Format(String.Format("[{0}] < [{1}]", NameOf(tPolFS.Vydaj), NameOf(tPolFS.MnozstvoScan)))

        If Not UzJeConditionExpresion(zelenepole) Then
            tst1 = New StyleFormatCondition()
            tst1.ApplyToRow = True
            tst1.Appearance.BackColor = System.Drawing.Color.LightGreen
            tst1.Appearance.Options.UseBackColor = True
            tst1.Condition = FormatConditionEnum.Expression
            tst1.Expression = zelenepole
            ' Add the condition to the GridView.FormatConditions collection.
            GridView.FormatConditions.Add(tst1)
        End If

        If Not UzJeConditionExpresion(cervenepole) Then
            tst2 = New StyleFormatCondition()
            tst2.ApplyToRow = True
            tst2.Appearance.BackColor = System.Drawing.Color.LightPink
            tst2.Appearance.Options.UseBackColor = True
            tst2.Condition = FormatConditionEnum.Expression
            tst2.Expression = cervenepole
            ' Add the condition to the GridView.FormatConditions collection.
            GridView.FormatConditions.Add(tst2)
        End If

        If Not UzJeConditionExpresion(modrepole) Then
            tst3 = New StyleFormatCondition()
            tst3.ApplyToRow = True
            tst3.Appearance.BackColor = System.Drawing.Color.LightBlue
            tst3.Appearance.Options.UseBackColor = True
            tst3.Condition = FormatConditionEnum.Expression
            tst3.Expression = modrepole
            ' Add the condition to the GridView.FormatConditions collection.
            GridView.FormatConditions.Add(tst3)
        End If

    End Sub

#Region " PoInit "
    Public Overrides Sub PoInit()
        If Not Systemove.IsDesignMode Then
            ' Adds the bar items and builds the helper before the base PoInit runs.
            PridajPolozkyNaHlavnyBar(Bar2, 5)
            SkryNaskenovane = New SkryNaskenovanHelper(Me, BarEditItemSkryNaskenovane)
        End If
        MyBase.PoInit()
    End Sub
#End Region


    ''' <summary>
    ''' The target is Polozka if given, otherwise the focused item. The sender's late-bound
    ''' editvalue goes into Poznamka when textedit is True, otherwise into MnozstvoScan. Returns
    ''' False only when there is no item.
    ''' </summary>
    Public Overloads Async Function NabindujData(sender As Object, Optional Polozka As tPolFS = Nothing, Optional textedit As Boolean = False) As Task(Of Boolean)
        Dim lpol As tPolFS = If(Polozka Is Nothing, Pol, Polozka)
        If lpol Is Nothing Then Return False
        If textedit Then lpol.Poznamka = sender.editvalue Else lpol.MnozstvoScan = sender.editvalue
        If lGridkontrolaVe IsNot Nothing Then
            lGridkontrolaVe.Polozka = lpol
            ' Refreshing before the await shows the new value and row colour at once. The row is
            ' found again by Oid in case it has moved.
            GridView.RefreshRow(GridView.LocateByValue(NameOf(tPolFS.Oid), lpol.Oid))
            Await lGridkontrolaVe.ObjednajPrepravu(True)
            lGridkontrolaVe.BTextEditEAN.Focus()

        End If

        ' Refreshes again after the parent's work, and also covers the case where there is no
        ' parent form.
        GridView.RefreshRow(GridView.LocateByValue(NameOf(tPolFS.Oid), lpol.Oid))
        Return True
    End Function

    ''' <summary>
    ''' As an Async Sub, any exception from NabindujData is raised on the UI context rather than
    ''' returned to a caller.
    ''' </summary>
    Private Async Sub lrepositoryCalcEdit_EditValueChanged(sender As Object, e As EventArgs) Handles lrepositoryCalcEdit.EditValueChanged
        Await NabindujData(sender)
    End Sub

    ''' <summary>
    ''' Keeps the parent form's Polozka in step with the focused row before calling its
    ''' NastavFocus(False).
    ''' </summary>
    Private Async Sub uPanelGridKontrolaVE_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles Me.FocusedRowChanged
        If lGridkontrolaVe IsNot Nothing Then
            lGridkontrolaVe.Polozka = Pol
            Await lGridkontrolaVe.NastavFocus(False)
        End If
    End Sub

End Class
End Namespace
