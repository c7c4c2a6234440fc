' Lets the user tick several keys in a toolbar checked combo and persists the ticked keys as
' semicolon-separated text in the file named by Subor. The ticked keys also become filter criteria
' for the grid panel. Init must run before Nacitaj, because loading parses each key by TypKluca
' and ticks matching items that Init added from Zoznam. Each edit-value change clears
' CriteriaVyber, rebuilds it through UplatniCriteriaPodlaEditValue and refreshes the hint. Reload
' refills the items and clears the selection. An empty selection and a selection of every item
' both display PrazdnyText.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class ToolbarCheckedComboHelper
    Inherits ToolbarHelper

    ''' <summary>
    ''' Source items: each Tag holds the key used for loading, saving and criteria, and each Value
    ''' holds the displayed text.
    ''' </summary>
    Public Zoznam As CheckedListBoxItem()

    Public WithEvents RepositoryItemComboBoxVyber As RepositoryItemCheckedComboBoxEdit

    Protected Overridable Property PrazdnyText As String = My.Resources.Všetky_hodnoty
    ''' <summary>
    ''' When True, an empty selection still goes through NastavCriteria instead of falling back to
    ''' defaultCriteria.
    ''' </summary>
    Public VyvolajUplatnitCriteriaPrePrazdnuHodnotu As Boolean = False
    Public defaultCriteria As DevExpress.Data.Filtering.CriteriaOperator

    ''' <summary>
    ''' Recomputed on every access from the current check states; it gathers the Tag of each checked
    ''' item in list order.
    ''' </summary>
    Public ReadOnly Property VybraneKluce As Object()
        Get
            Dim lCoskoro As Object() = Nothing
            For Each lItem As CheckedListBoxItem In RepositoryItemComboBoxVyber.Items
                If lItem.CheckState = CheckState.Checked Then
                    lCoskoro.Add(lItem.Tag)
                End If
            Next
            Return lCoskoro
        End Get
    End Property

    Public TypKluca As Type

    Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        RepositoryItemComboBoxVyber = CType(BarEditItemVyber.Edit, RepositoryItemCheckedComboBoxEdit)
        RepositoryItemComboBoxVyber.TextEditStyle = TextEditStyles.HideTextEditor
        ' The key type is taken from the last item's Tag and is Nothing when Zoznam or that Tag is
        ' Nothing; Nacitaj parses stored text by it.
        TypKluca = Zoznam?.ElementAt(Zoznam.Count - 1)?.Tag?.GetType
        ' Runs before the items are added, so no displayed value contains the separator that joins
        ' checked values in the edit text.
        NormalizeItems()
        RepositoryItemComboBoxVyber.Items.AddRange(Zoznam)
        ' Shows one row more than the item count, capped at 25: 10 items give 11 rows and 40 items
        ' give 25.
        RepositoryItemComboBoxVyber.DropDownRows = If(RepositoryItemComboBoxVyber.Items.Count <= 25, RepositoryItemComboBoxVyber.Items.Count + 1, 25)

    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
    End Sub


    Public Overrides Sub NastavCriteria()
        MyBase.NastavCriteria()

    End Sub

    Public Overrides Sub Reload()
        MyBase.Reload()
        Zoznam = Nothing 'pre istotu aby sa znova naplnil
        NaplnZoznam()
        ' Cleared first so refilled items do not pile up on the old ones; setting EditValue to ""
        ' then clears the checked state shown in the editor.
        RepositoryItemComboBoxVyber.Items.Clear()
        RepositoryItemComboBoxVyber.Items.AddRange(Zoznam)
        BarEditItemVyber.EditValue = ""
    End Sub

    Public Sub ReloadVelkostDropDownListu()
        RepositoryItemComboBoxVyber.DropDownRows = If(RepositoryItemComboBoxVyber.Items.Count > 25, 25, RepositoryItemComboBoxVyber.Items.Count + 1)
    End Sub


    Public Overrides Sub Nacitaj()
        Dim lStrFile As String = ObneDor.Fw.Base.Subory.FileToStr(Me.Subor)
        ' Text such as "3;7;" splits into "3", "7" and an empty piece, which the next line skips.
        Dim laRough As String() = lStrFile.Split(";"c)
        For Each lRow As String In laRough
            If lRow.IsEmpty Then Continue For
            If TypKluca Is GetType(Guid) Then
                Dim lGuid As Guid = Guid.Empty
                ' An unparsable piece leaves Guid.Empty, so only an item tagged with an empty Guid
                ' would be ticked.
                Guid.TryParse(lRow, lGuid)
                ZapniPolozku(lGuid)
            ElseIf TypKluca Is GetType(Integer) Then
                ' CInt throws on non-numeric text, and nothing here catches it.
                ZapniPolozku(CInt(lRow))
            Else
                ZapniPolozku(lRow)
            End If
        Next
        MamNacitane = True
    End Sub

    Protected Sub ZapniPolozku(hodnota As Object)
        For Each lItem As CheckedListBoxItem In RepositoryItemComboBoxVyber.Items
            ' Tags are compared with late-bound equality, so the parsed value must match the Tag's
            ' type. Matching items are ticked, and no item is ever unticked here.
            If lItem.Tag = hodnota Then
                lItem.CheckState = CheckState.Checked
            End If
        Next
    End Sub


    Public Overrides Sub Uloz()
        Dim lText As String
        ' The runtime type of the first key decides the output format for all keys.
        If VybraneKluce IsNot Nothing AndAlso VybraneKluce.Count <> 0 AndAlso VybraneKluce(0) IsNot Nothing Then
            Dim olType As Type = VybraneKluce(0).GetType
            If olType Is Nothing Then
                For Each assembly As System.Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                    If assembly.GetType(VybraneKluce(0).ToString) IsNot Nothing Then
                        olType = assembly.GetType(VybraneKluce(0).ToString)
                        Exit For
                    End If
                Next
            End If
            ' Enum keys are written as their integer values, for example "2;5", so that Nacitaj's
            ' CInt branch can read them back; other keys are joined by their ToString text.
            If olType IsNot Nothing AndAlso olType.IsEnum Then
                lText = String.Join(";", VybraneKluce.Cast(Of Integer))
            Else
                lText = String.Join(";", VybraneKluce)
            End If
        Else
            lText = ""
        End If
        ObneDor.Fw.Base.Subory.StrToFile(lText, Me.Subor, False, "")
    End Sub

    Public Overrides Sub RestoreControls(AkySubor As String)
        MyBase.RestoreControls(AkySubor)
        ' The checked values become the edit value, so the editor shows what Nacitaj ticked.
        BarEditItemVyber.EditValue = RepositoryItemComboBoxVyber.GetCheckedItems
    End Sub

    Private Sub BarEditItemVyber_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemVyber.EditValueChanged
        CriteriaVyber = Nothing
        UplatniCriteriaPodlaEditValue()
        ' The hint shows PrazdnyText when the edit text is empty or every item is ticked;
        ' otherwise it shows the edit text.
        BarEditItemVyber.Hint = If(DirectCast(BarEditItemVyber.EditValue, Object).ToString.IsEmpty OrElse (RepositoryItemComboBoxVyber.Items.Count = VybraneKluce?.Count), PrazdnyText, DirectCast(BarEditItemVyber.EditValue, Object).ToString)
    End Sub

    Private Sub NormalizeItems()
        If Zoznam Is Nothing Then Return
        For Each lItem As CheckedListBoxItem In Zoznam
            If Not String.IsNullOrEmpty(lItem.Value) AndAlso lItem.Value.ToString.Contains(RepositoryItemComboBoxVyber.SeparatorChar) Then
                lItem.Value = lItem.Value.ToString.Replace(RepositoryItemComboBoxVyber.SeparatorChar, " ")
            End If
        Next
    End Sub

    Public Sub UplatniCriteriaPodlaEditValue()
        ' An empty selection without the override uses defaultCriteria, or no criteria at all.
        If ((VybraneKluce Is Nothing OrElse VybraneKluce.Count = 0) And Not VyvolajUplatnitCriteriaPrePrazdnuHodnotu) Then
            If defaultCriteria IsNot Nothing Then
                CriteriaVyber = defaultCriteria
            Else
                CriteriaVyber = Nothing
            End If
        Else
            NastavCriteria()
        End If
        ' Panel may be Nothing here, and the push to it is then skipped.
        If UplatnitCriteria Then Panel?.NastavCriteriaToolbarVyber()
    End Sub

    Public Overrides Sub UplatniCriteria(kluc As Object)
        MyBase.UplatniCriteria(kluc)
        ' The given key is ticked on top of the existing ticks, and the criteria are rebuilt from
        ' all ticked items.
        ZapniPolozku(kluc)
        UplatniCriteriaPodlaEditValue()
    End Sub
    Private Sub RepositoryItemComboBoxVyber_CustomDisplayText(sender As Object, e As CustomDisplayTextEventArgs) Handles RepositoryItemComboBoxVyber.CustomDisplayText
        If Not DataSpolFun.MaHodnotu(e.Value) Then
            e.DisplayText = PrazdnyText
        End If
        ' A full selection is shown with the same text as an empty one.
        If RepositoryItemComboBoxVyber.Items.Count = VybraneKluce?.Count Then
            e.DisplayText = PrazdnyText
        End If
    End Sub

End Class
