' Adds a filter text box above the grid's column customization list. The box's EditValue is bound
' to Pattern with OnPropertyChanged, so each edit sets Pattern at once, and its setter repopulates
' the active list box. The list itself is a MyColumnCustomizationListBox built around this form.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.Customization
Imports DevExpress.XtraEditors.Customization
Imports DevExpress.XtraEditors
Imports System.ComponentModel

<ToolboxBitmap(GetType(CustomizationForm)), ToolboxItem(True)>
Public Class bCustomizationForm
    Inherits CustomizationForm

    Private _pattern As String

    Private fPatternEdit As TextEdit

    Public Sub New(view As GridView)
        MyBase.New(view)
        ' The caption comes from a resource string and is set on whatever form hosts this
        ' customization control.
        Me.FindForm.Text = My.Resources.Výber_stĺpcov
    End Sub


    Public Property Pattern As String
        Get
            Return _pattern
        End Get
        Set(value As String)
            _pattern = value
            ActiveListBox.Populate()
        End Set
    End Property

    ''' <summary>
    ''' The fill-docked list is added before the top-docked editor, so the editor takes its strip at
    ''' the top and the list fills the space left below it.
    ''' </summary>
    Protected Overrides Sub CreateListBox()
        'create a listbox
        MyBase.CreateListBox()
        ActiveListBox.Dock = DockStyle.Fill
        ActiveListBox.Populate()
        Controls.Add(ActiveListBox)
        'create a text editor 
        fPatternEdit = New TextEdit
        fPatternEdit.Dock = DockStyle.Top

        Controls.Add(fPatternEdit)
        ' The binding's formatting flag is True and updates are pushed on every change rather than
        ' on validation.
        fPatternEdit.DataBindings.Add("EditValue", Me, "Pattern", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged)
    End Sub

    Protected Overrides Function CreateCustomizationListBox() As CustomizationListBoxBase
        Dim lb As New MyColumnCustomizationListBox(Me)
        Return lb
    End Function
End Class
