' Image combo box repository item with helpers that remove, rename or mark items by matching each
' item's Value against given enum values. Each helper stops scanning the items at the first match
' for a value, and ignores values that no item matches.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.ComponentModel.Design
Imports System.Data.Common
Imports System.Drawing.Imaging
Imports System.ComponentModel.Design.Serialization
Imports System.CodeDom
<ToolboxItem(True)>
Public Class bRepositoryItemImageComboBox
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox


    ''' <summary>
    ''' Holds marked item values as text, filled by NastavDisabledItem.
    ''' </summary>
    Private disabledItems As Generic.List(Of String)

    Public Sub New()
        MyBase.New()
        disabledItems = New Generic.List(Of String)
    End Sub

    Private Sub Properties_DrawItem(sender As Object, e As DevExpress.XtraEditors.ListBoxDrawItemEventArgs) Handles Me.DrawItem

    End Sub


    ''' <summary>
    ''' Leaving the inner loop right after Remove means enumeration never continues over a
    ''' collection that has just changed, so only the first equal item is removed per value.
    ''' </summary>
    Public Sub OdstranItem(zoznamEnum() As [Enum])
        If zoznamEnum IsNot Nothing Then
            For Each item As [Enum] In zoznamEnum
                For Each comItem As DevExpress.XtraEditors.Controls.ImageComboBoxItem In Me.Items
                    If comItem.Value = item Then
                        Items.Remove(comItem)
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub


    ''' <summary>
    ''' Names pair with values by position, so ZoznamNazvov needs at least as many entries as
    ''' zoznamEnum; i advances even for unmatched values, so with values {A, B} and names {"x",
    ''' "y"}, B gets "y" even when A has no item.
    ''' </summary>
    Public Sub PremenujItem(zoznamEnum() As [Enum], ZoznamNazvov() As String)
        If zoznamEnum IsNot Nothing Then
            Dim i As Integer = -1
            For Each item As [Enum] In zoznamEnum
                i += 1
                For Each comItem As DevExpress.XtraEditors.Controls.ImageComboBoxItem In Me.Items
                    If comItem.Value = item Then
                        comItem.Description = ZoznamNazvov(i)
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub


    ''' <summary>
    ''' Records only the value's text and leaves Items untouched; repeated calls can add the same
    ''' text again.
    ''' </summary>
    Public Sub NastavDisabledItem(zoznamEnum() As [Enum])
        If zoznamEnum IsNot Nothing Then
            For Each item As [Enum] In zoznamEnum
                For Each comItem As DevExpress.XtraEditors.Controls.ImageComboBoxItem In Me.Items
                    If comItem.Value = item Then
                        disabledItems.Add(comItem.Value.ToString)
                        Exit For
                    End If
                Next
            Next
        End If
    End Sub

End Class
