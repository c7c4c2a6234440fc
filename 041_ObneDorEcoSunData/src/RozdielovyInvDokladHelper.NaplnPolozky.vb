Imports DevExpress.Data.Filtering

' Written from its caller (RozdielovyInvDokladHelper.PripravPolozkyPreRozdielovyDoklad): the counted quantities of
' the inventory documents of one number and warehouse, summed per card, start the list the difference documents
' are made from (the warehouse's other cards are added after it with 0).
Partial Public Class RozdielovyInvDokladHelper

    Private Sub NaplnPolozkyInventuryDoDict(lCisloDokladu As Integer, lSkladOid As Guid)
        lPolozkyDict = New Dictionary(Of Guid, PolozkyHladane)
        Dim doklady As New XPCollectionSun(Uow, GetType(tDokladInventura), CriteriaOperator.Parse("Cislo = ? And Sklad.Oid = ?", lCisloDokladu, lSkladOid))
        For Each doklad As tDokladInventura In doklady
            For Each pol As tPolInv In doklad.PolozkyInv
                If pol.SkladKarta Is Nothing Then Continue For
                Dim oid As Guid = pol.SkladKarta.Oid
                If lPolozkyDict.ContainsKey(oid) Then
                    lPolozkyDict(oid).StavInv += pol.Mnozstvo
                Else
                    lPolozkyDict.Add(oid, New PolozkyHladane(oid, pol.Mnozstvo))
                End If
            Next
        Next
    End Sub
End Class
