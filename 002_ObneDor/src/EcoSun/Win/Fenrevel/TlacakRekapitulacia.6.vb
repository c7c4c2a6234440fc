' Builds the filters and caption texts for a recapitulation report form. The item query is
' narrowed by card type, taken from a two-option radio group when it is enabled and otherwise from
' a checked combo of types. The checked type, group, sklad and HS selections are joined into
' comma-separated captions, with "Všetky" when nothing is checked. The prazdneHS entry can be
' unchecked and later re-checked through the shared jePrazdneHS flag. Date edits are checked
' against the application's accounting year when they are validated, and a date outside it is
' moved back into it.
Imports ObneDor.EcoSun.Win.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.EcoSunEntities
Imports DevExpress.XtraCharts
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Spreadsheet
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakRekapitulacia
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Class for Custom Report Parnameters
    Public Class MyReportParObjEcoSun
        Inherits ReportParObjEcoSun
        Public ZobrazCelkomZaSklad As Boolean
    End Class

    ''' <summary>
    ''' Each call narrows queryPolozky further, so it should run on a freshly built query. When the
    ''' radio group is enabled, the combo is ignored. If the group is disabled and nothing is
    ''' checked in the combo, the query is left unfiltered.
    ''' </summary>
    Private Sub NastavPodmienkuPodlaTypovPolozky()
        If BRadioGroupTyp.Enabled Then
            ' Index 0 keeps Typ 0, 1, 2 and 10. Any other index keeps only Typ 20.
            If BRadioGroupTyp.SelectedIndex = 0 Then
                Me.queryPolozky = queryPolozky.Where(Function(x) x.SkladKarta.Typ = 0 OrElse x.SkladKarta.Typ = 1 OrElse x.SkladKarta.Typ = 2 OrElse x.SkladKarta.Typ = 10)
            Else
                Me.queryPolozky = queryPolozky.Where(Function(x) x.SkladKarta.Typ = 20)
            End If
        ElseIf IsSomethingChecked(BCheckedComboBoxEditTyp) Then
            ' The checked values are copied into a list first, so the Where closure works with a
            ' fixed set of types.
            Dim vybraneTypy = BCheckedComboBoxEditTyp.Properties.GetItems().Where(Function(item) item.CheckState = CheckState.Checked).Select(Function(item) CType(item.Value, eTypKarty)).ToList()
            Me.queryPolozky = queryPolozky.Where(Function(x) vybraneTypy.Contains(x.SkladKarta.Typ))
        End If
    End Sub

    Private Function IsSomethingChecked(ByVal checkedCbx As bCheckedComboBoxEdit) As Boolean
        Return checkedCbx.Properties.GetItems().GetCheckedValues().Count > 0
    End Function

    Private Function GetCheckedItems(ByVal checkedCbx As bCheckedComboBoxEdit) As List(Of Object)
        Return checkedCbx.Properties.GetItems().GetCheckedValues()
    End Function

    Private Function GetTypyKarietCollection() As String

        Dim s As String = String.Empty
        For Each item In GetCheckedItems(BCheckedComboBoxEditTyp)
            s = s + item.ToString + ", "
        Next

        If Not String.IsNullOrEmpty(s) Then
            ' This drops the trailing ", " left after the last item. For example, items A and B
            ' build "A, B, " and come out as "A, B".
            s = s.Remove(s.Length - 2, 2)
        Else
            s = "Všetky"
        End If

        Return s
    End Function

    Private Function GetKartaSkupinaCollection() As String
        Dim s As String = String.Empty
        For Each item In GetCheckedItems(BCheckedComboBoxEditTS)
            s = s + CStr(item) + ", "
        Next
        If Not String.IsNullOrEmpty(s) Then
            s = s.Remove(s.Length - 2, 2)
        Else
            s = "Všetky"
        End If
        Return s
    End Function

    Private Function GetSkladyCollection() As String
        Dim s As String = String.Empty
        For Each item In GetCheckedItems(BCheckedComboBoxEditSklad)
            s = s + DirectCast(item, tSklad).Nazov + ", "
        Next
        If Not String.IsNullOrEmpty(s) Then
            s = s.Remove(s.Length - 2, 2)
        Else
            s = "Všetky"
        End If
        Return s
    End Function

    Private Function GetHSCollection() As String

        Dim s As String = String.Empty
        For Each item In GetCheckedItems(BCheckedComboBoxEditHS)
            ' The prazdneHS entry is recognised by reference and shown with prazdneHStext. Casting
            ' it to tHS as the other entries are would not work.
            If item Is prazdneHS.Value Then
                s = s + Me.prazdneHStext + ", "
                Continue For
            End If
            s = s + CType(item, tHS).Cislo + "-" + CType(item, tHS).Nazov + ", "
        Next
        If Not String.IsNullOrEmpty(s) Then
            s = s.Remove(s.Length - 2, 2)
        Else
            s = "Všetky"
        End If
        Return s
    End Function

    Private Function DajItemPrazdneHS() As CheckedListBoxItem
        Dim list = CType(Me.BCheckedComboBoxEditHS.Properties.Items, CheckedListBoxItemCollection)

        ' FirstOrDefault gives Nothing if the entry is not in the list. Both callers then set
        ' CheckState on the result, so they assume the entry is present.
        Dim item = (From i In list Where i.Value Is Me.prazdneHS.Value).FirstOrDefault
        Return item
    End Function

    ''' <summary>
    ''' This undoes UncheckniPrazdneHS. The flag makes sure the entry is re-checked only after it
    ''' was unchecked here, and only once.
    ''' </summary>
    Private Sub CheckniPrazdneHsNaspat()
        If Me.jePrazdneHS = True Then

            Dim item = DajItemPrazdneHS()
            item.CheckState = CheckState.Checked
            Me.jePrazdneHS = False
        End If
    End Sub

    Private Sub UncheckniPrazdneHS()
        Dim item = DajItemPrazdneHS()

        item.CheckState = CheckState.Unchecked
        Me.jePrazdneHS = True
    End Sub

    Private Sub BCheckEditDatumy_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        BCheckEditDatumy.EditValueChanged

        NastavVisibility()
    End Sub


#Region "ValidaciaDatumu"

    Private Sub BDateEditOd_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
        BDateEditOd.Validating

        ValidujDatum(Me.BDateEditOd)
    End Sub

    ''' <summary>
    ''' Empty values are skipped. In a calendar year, a date from another year keeps its month and
    ''' day but takes the application year, so 15.3.2023 with Rok 2024 becomes 15.3.2024. In a
    ''' non-calendar year, a date outside the year becomes the start of the current period when that
    ''' period is between 1 and PocetObdobi, and otherwise the start of the year.
    ''' </summary>
    Private Sub ValidujDatum(ByVal dateEdit As bDateEdit)
        If DataSpolFun.MaHodnotu(dateEdit.EditValue) Then
            If oAplikaciaWin.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                If CType(dateEdit.EditValue, Date).Year <> CInt(oAplikaciaWin.AplikaciaDataEcoSun.Rok) Then
                    Info.Zakaz($"Pozor, vybrané obdobie musí byť z roku {oAplikaciaWin.AplikaciaDataEcoSun.Rok}")
                    dateEdit.EditValue = New Date(CInt(oAplikaciaWin.AplikaciaDataEcoSun.Rok), CType(dateEdit.EditValue, Date).Month, CType(dateEdit.EditValue, Date).Day)
                End If
            Else
                Dim appRok = oAplikaciaWin.AplikaciaDataEcoSun.ROT.AppRok
                If Not appRok.ObsahujeDatum(CType(dateEdit.EditValue, Date)) Then
                    Info.Zakaz($"Pozor, vybrané obdobie musí patriť do účtovného roka {appRok.Rok}")
                    Dim obdobie = oAplikaciaWin.AplikaciaDataEcoSun.ROT.Obdobie
                    If obdobie >= 1 AndAlso obdobie <= appRok.PocetObdobi Then
                        dateEdit.EditValue = appRok.ZaciatokObdobia(obdobie)
                    Else
                        dateEdit.EditValue = appRok.RokuZaciatok.Date
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' As with BDateEditOd, e.Cancel is not set. Focus still leaves the field, and ValidujDatum
    ''' corrects the value instead of blocking.
    ''' </summary>
    Private Sub BDateEditDo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _
        BDateEditDo.Validating
        ValidujDatum(Me.BDateEditDo)
    End Sub

#End Region

End Class
End Namespace
