Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

' s17g002pb: the filter of the margin report (TlacakRekapitulacia.4): the window's choices over stock cards, written for a
' path prefix ("" on tKarta, "SkladKarta." on item lines), as the margin views group by [prefix Sklad...] and
' [prefix Katalog.KartaSkupina...].
Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakRekapitulacia

    ''' <summary>
    ''' Checked warehouses, goods groups ("Bez tovarovej skupiny" = cards with no group) and card types; an empty choice
    ''' filters nothing. Nothing when no choice is made (XPO: no filter).
    ''' </summary>
    Private Function DajCriteriaMarza(prefix As String) As CriteriaOperator
        Dim casti As New List(Of CriteriaOperator)

        Dim sklady = GetCheckedItems(BCheckedComboBoxEditSklad).OfType(Of tSklad)().Select(Function(s) CType(s.Oid, Object)).ToArray
        If sklady.Length > 0 Then casti.Add(New InOperator(prefix & "Sklad.Oid", sklady))

        Dim skupiny = GetCheckedItems(BCheckedComboBoxEditTS).Select(Function(s) CStr(s)).ToList
        If skupiny.Count > 0 Then
            Dim bezSkupiny As Boolean = skupiny.Remove("Bez tovarovej skupiny")
            Dim podmienkaSkupin As CriteriaOperator = Nothing
            If skupiny.Count > 0 Then podmienkaSkupin = New InOperator(prefix & "Katalog.KartaSkupina.Skupina", skupiny.Cast(Of Object).ToArray)
            If bezSkupiny Then podmienkaSkupin = CriteriaOperator.Or(podmienkaSkupin, New NullOperator(prefix & "Katalog.KartaSkupina"))
            casti.Add(podmienkaSkupin)
        End If

        Dim typy = GetCheckedItems(BCheckedComboBoxEditTyp).Select(Function(t) CType(CInt(t), Object)).ToArray
        If typy.Length > 0 Then casti.Add(New InOperator(prefix & "Typ", typy))

        Return SpojCriteriaMarza(casti.ToArray)
    End Function

End Class
End Namespace
