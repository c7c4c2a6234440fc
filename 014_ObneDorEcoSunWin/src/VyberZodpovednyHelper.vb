' Fills a toolbar combo with the people set as Zodpovedny on tSaldo records, and turns the chosen
' entry into the panel's filter criteria. NaplnZoznam adds two fixed entries with hard-coded Guid
' keys, then the people. NastavCriteria must recognise those same keys.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class VyberZodpovednyHelper
    Inherits ObneDor.Fw.Win.ToolbarComboHelper


    Public Sub New(lPanel As Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(lToolbarComboItem As Fw.Win.ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        ' Kluc is cast to Guid, so every item in Zoznam needs a Guid key. The first fixed key
        ' clears the filter.
        If CType(lToolbarComboItem.Kluc, Guid) = Guid.Parse("3CC0F67B-E300-4795-ACDD-724299688B4D") Then
            Me.CriteriaVyber = Nothing
        ElseIf CType(lToolbarComboItem.Kluc, Guid) = Guid.Parse("945A5D25-0BDA-427B-9025-9032D1589127") Then
            Me.CriteriaVyber = CriteriaOperator.Parse("isnull(Zodpovedny)")
        Else
            ' Any other key is taken as a Zodpovedny Oid and passed as a query parameter.
            Me.CriteriaVyber = CriteriaOperator.Parse("Zodpovedny.Oid=?", lToolbarComboItem.Kluc)
        End If
    End Sub

    Public Overrides Sub NaplnZoznam()
        Dim lZodpItem As ZodpItem

        MyBase.NaplnZoznam()

        ' Grouping by Zodpovedny and its login gives one item per distinct person. Rows with no
        ' Zodpovedny are dropped here; the second fixed entry covers them.
        Dim lQry = From hss In New XPQuery(Of tSaldo)(Me.Panel.Uow)
                   Where hss.Zodpovedny IsNot Nothing
                   Group By hss.Zodpovedny, hss.Zodpovedny.LoginMeno Into hsg = Group
                   Select New ZodpItem With {.Kluc = Zodpovedny.Oid, .Login = Zodpovedny.LoginMeno}

        ' When a key is already selected, the query keeps only that person. Both fixed entries are
        ' still added below.
        If Not Me.EmptyKey Then
            lQry = From x In lQry Where CType(x.Kluc, Guid) = CType(Me.VybranyKluc, Guid)
        End If

        lZodpItem = New ZodpItem
        lZodpItem.Login = "Všetci zodpovední"
        lZodpItem.Kluc = New Guid("3CC0F67B-E300-4795-ACDD-724299688B4D")
        Zoznam.Add(lZodpItem.Kluc, lZodpItem)

        lZodpItem = New ZodpItem
        lZodpItem.Login = "Nepriradené doklady"
        lZodpItem.Kluc = New Guid("945A5D25-0BDA-427B-9025-9032D1589127")
        Zoznam.Add(lZodpItem.Kluc, lZodpItem)

        ' Sorting happens in memory after ToList, so people are listed by login after the two
        ' fixed entries.
        For Each lRada In lQry.ToList.OrderBy(Function(x) x.Login)
            lZodpItem = New ZodpItem
            lZodpItem.Login = lRada.Login
            lZodpItem.Kluc = lRada.Kluc
            Zoznam.Add(lZodpItem.Kluc, lZodpItem)
        Next

    End Sub


    Private Class ZodpItem
        Inherits Fw.Win.ToolbarComboItem

        Public Login As String = String.Empty


        Public Overrides Function ToString() As String
            Return Login
        End Function
    End Class


End Class
