' Swaps the banded grid customization form's column list for a custom list box and adds a text box
' whose text is kept in Pattern. CreateListBox lets the base build its list, removes the base
' column list from the columns page, and places the new list box there. It also writes the new box
' into the base class's private "_columns" field, so base code works with it. Each edit in the
' text box sets Pattern through data binding, and each Pattern set repopulates the active list
' box.
Imports System.Reflection
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.Customization


Public Class bBandedCustomizationForm
    Inherits Views.BandedGrid.Customization.BandedCustomizationForm
    ' columns 加入搜尋列
    Private listBox As MyBandedColumnCustomizationListBox

    Private _pattern As String
    Public Property Pattern() As String
        Get
            Return _pattern
        End Get
        Set(ByVal value As String)
            _pattern = value
            ' Repopulating on every set keeps the list in step with the text box as the user
            ' types.
            ActiveListBox.Populate()
        End Set
    End Property
    Private fPatternEdit As TextEdit
    Public Sub New(ByVal view As bBandedGridView)
        MyBase.New(view)
    End Sub

    Protected Overrides Sub CreateListBox()
        MyBase.CreateListBox()
        ' GetField returns Nothing if the base type has no such private field, and the SetValue
        ' call below would then throw.
        Dim fld As FieldInfo = GetType(Views.BandedGrid.Customization.BandedCustomizationForm).GetField("_columns", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The base column list is removed first so that only the replacement fills the columns
        ' page.
        ColumnsPage.Controls.Remove(Columns)
        listBox = New MyBandedColumnCustomizationListBox(Me)
        listBox.Dock = DockStyle.Fill
        listBox.BorderStyle = BorderStyles.NoBorder
        listBox.Populate()
        SetActiveListBox(listBox)
        ' Without this, the base class would keep pointing at the removed list.
        fld.SetValue(Me, listBox)
        Me.ColumnsPage.Controls.Add(listBox)
        fPatternEdit = New TextEdit()
        fPatternEdit.Dock = DockStyle.Top
        Controls.Add(fPatternEdit)
        ' OnPropertyChanged pushes each edit into Pattern at once, not only when the box loses
        ' focus.
        fPatternEdit.DataBindings.Add("EditValue", Me, "Pattern", True, DataSourceUpdateMode.OnPropertyChanged)
    End Sub

End Class
