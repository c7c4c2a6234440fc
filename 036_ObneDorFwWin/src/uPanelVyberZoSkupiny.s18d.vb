' Written in round 18 (helper d) from its callers (002's FormVyberPreDepartment, which chooses the goods groups of
' a register department): a panel for choosing records out of a set. On the left the records on offer, on the
' right the chosen ones, each shown by its display member; the buttons (and a double click) move the marked or all
' records from one side to the other. The two lists handed in are the panel's own: a move changes them, so the
' caller reads its choice from its list (or from VybranePolozky) once the dialog closes.
Imports System.Collections
Imports System.ComponentModel
Imports System.Windows.Forms

<ToolboxItem(True)>
Public Class uPanelVyberZoSkupiny
    Inherits bXtraUserControl

    Private ReadOnly ListBoxNaVyber As New ListBox With {.Dock = DockStyle.Fill, .SelectionMode = SelectionMode.MultiExtended, .IntegralHeight = False}
    Private ReadOnly ListBoxVybrane As New ListBox With {.Dock = DockStyle.Fill, .SelectionMode = SelectionMode.MultiExtended, .IntegralHeight = False}
    Private _polozkyNaVyber As IList
    Private _vybranePolozky As IList

    Public Sub New()
        MyBase.New()
        Dim lTlacidla As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
        lTlacidla.Controls.Add(NoveTlacidlo(">", Sub() Presun(ListBoxNaVyber, _polozkyNaVyber, ListBoxVybrane, _vybranePolozky, False)))
        lTlacidla.Controls.Add(NoveTlacidlo(">>", Sub() Presun(ListBoxNaVyber, _polozkyNaVyber, ListBoxVybrane, _vybranePolozky, True)))
        lTlacidla.Controls.Add(NoveTlacidlo("<", Sub() Presun(ListBoxVybrane, _vybranePolozky, ListBoxNaVyber, _polozkyNaVyber, False)))
        lTlacidla.Controls.Add(NoveTlacidlo("<<", Sub() Presun(ListBoxVybrane, _vybranePolozky, ListBoxNaVyber, _polozkyNaVyber, True)))

        Dim lRozlozenie As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 3, .RowCount = 1}
        lRozlozenie.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        lRozlozenie.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 48))
        lRozlozenie.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
        lRozlozenie.Controls.Add(ListBoxNaVyber, 0, 0)
        lRozlozenie.Controls.Add(lTlacidla, 1, 0)
        lRozlozenie.Controls.Add(ListBoxVybrane, 2, 0)
        Me.Controls.Add(lRozlozenie)

        AddHandler ListBoxNaVyber.DoubleClick, Sub() Presun(ListBoxNaVyber, _polozkyNaVyber, ListBoxVybrane, _vybranePolozky, False)
        AddHandler ListBoxVybrane.DoubleClick, Sub() Presun(ListBoxVybrane, _vybranePolozky, ListBoxNaVyber, _polozkyNaVyber, False)
    End Sub

    ''' <summary>The records on offer (the list handed to InitListPolozkyNaVyber, as the moves left it).</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PolozkyNaVyber As IList
        Get
            Return _polozkyNaVyber
        End Get
    End Property

    ''' <summary>The chosen records (the list handed to InitListVybranePolozky, as the moves left it).</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property VybranePolozky As IList
        Get
            Return _vybranePolozky
        End Get
    End Property

    ''' <summary>Shows the records on offer by their member lDisplayMember.</summary>
    Public Sub InitListPolozkyNaVyber(lDisplayMember As String, lPolozky As IList)
        _polozkyNaVyber = If(lPolozky, New ArrayList)
        Napln(ListBoxNaVyber, lDisplayMember, _polozkyNaVyber)
    End Sub

    ''' <summary>Shows the records already chosen by their member lDisplayMember.</summary>
    Public Sub InitListVybranePolozky(lDisplayMember As String, lPolozky As IList)
        _vybranePolozky = If(lPolozky, New ArrayList)
        Napln(ListBoxVybrane, lDisplayMember, _vybranePolozky)
    End Sub

    Private Shared Sub Napln(lListBox As ListBox, lDisplayMember As String, lPolozky As IList)
        lListBox.BeginUpdate()
        lListBox.Items.Clear()
        lListBox.DisplayMember = lDisplayMember
        For Each lPolozka In lPolozky
            lListBox.Items.Add(lPolozka)
        Next
        lListBox.EndUpdate()
    End Sub

    ''' <summary>Moves the marked records (or all) from one side and its list to the other.</summary>
    Private Shared Sub Presun(lZListBox As ListBox, lZoZoznamu As IList, lDoListBox As ListBox, lDoZoznamu As IList, lVsetky As Boolean)
        If lZoZoznamu Is Nothing OrElse lDoZoznamu Is Nothing Then Return
        Dim lPresuvane As New List(Of Object)
        If lVsetky Then
            For Each lPolozka In lZListBox.Items
                lPresuvane.Add(lPolozka)
            Next
        Else
            For Each lPolozka In lZListBox.SelectedItems
                lPresuvane.Add(lPolozka)
            Next
        End If
        If lPresuvane.Count = 0 Then Return
        lZListBox.BeginUpdate()
        lDoListBox.BeginUpdate()
        For Each lPolozka In lPresuvane
            lZoZoznamu.Remove(lPolozka)
            lZListBox.Items.Remove(lPolozka)
            lDoZoznamu.Add(lPolozka)
            lDoListBox.Items.Add(lPolozka)
        Next
        lZListBox.EndUpdate()
        lDoListBox.EndUpdate()
    End Sub

    Private Shared Function NoveTlacidlo(lText As String, lAkcia As Action) As Button
        Dim lTlacidlo As New Button With {.Text = lText, .Width = 40}
        AddHandler lTlacidlo.Click, Sub() lAkcia()
        Return lTlacidlo
    End Function

End Class
