Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

' InicializaciaData of GenerovanieUhrad, which its Load calls and no file had: it fills the lookups the way the offset
' variant of this dialog (002 ZapocetGenerovanieUhrad.InicializaciaData) does, for the editors this dialog has.
Partial Public Class GenerovanieUhrad

    Private Sub InicializaciaData()
        xpcDruhy = New XPCollectionSun(Of tDruhUctDokladu)(Uow, CriteriaOperator.Parse("Neplatny=False"))
        xpcAgenda = New XPCollectionSun(Of tAgendaPenaznyDennik)(Uow, CriteriaOperator.Parse("Kod=?", eJUagenda.Pokladna))
        xpcUcty = New XPCollectionSun(Of tUcetAnalytika)(Uow, DataSpolfunEcoSun.DajCriteriaAnalytUcet())

        ' JU picks a cash-book agenda in the document-type lookup and never an account.
        If IsJU Then
            LayoutControlItemDruh.Text = "Agenda"
            BindXpoLookup(BLookUpEditDruh, "CisloNazov", xpcAgenda, Nothing, New String() {"CisloNazov"}, Nothing, 0)
            LayoutControlItemUcet.ContentVisible = False
        Else
            LayoutControlItemDruh.Text = "Druh dokladu"
            BindXpoLookup(BLookUpEditDruh, "Druh", xpcDruhy, Nothing, New String() {"Druh", "Nazov"}, Nothing, 0)
        End If

        If Not IsJU AndAlso Not IsPU Then
            LayoutControlItemUcet.ContentVisible = False
        End If

        BindXpoLookup(BLookUpEditUcet, "Ucet", xpcUcty, Nothing, New String() {"Ucet", "Nazov"}, Nothing, 0)
        BindImageComboBoxEditEnum(BImageComboBoxEditFormaUhrady, GetType(eFormaUhrady))
    End Sub

End Class
