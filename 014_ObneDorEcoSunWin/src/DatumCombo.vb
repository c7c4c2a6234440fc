' Three toolbar combo helpers turn a selection in a bar combo box into a DevExpress filter for a
' grid panel. Each one overrides ToolbarComboHelper twice. NaplnZoznam fills the keyed Zoznam list
' with display items. NastavCriteria maps the chosen item's Kluc to a CriteriaOperator stored in
' CriteriaVyber. Both overrides call the base implementation first. The record-type helper also
' adds exclusions taken from the current user's access rights, and the currency helper builds its
' item list from currencies found in tSaldo records.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.ButtonPanel
Imports System.Linq.Expressions

Public Class VyberTypNorritecHelper
    Inherits ToolbarComboHelper

    Public Sub New(ByVal lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
        ' Only this helper turns this base flag on; the other two helpers keep the base default.
        MyBase.VyvolajUplatnitCriteriaPrePrazdnuHodnotu = True
    End Sub

    ''' <summary>
    ''' Builds the selection filter from the item key, then always ANDs in the access exclusions, so
    ''' the exclusions hold whichever item is chosen.
    ''' </summary>
    Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        Dim lCriteriaPohladavka As CriteriaOperator = Nothing
        Dim lCriteriaZavazok As CriteriaOperator = Nothing

        ' If Panel or oAplikaciaData is Nothing, the null-conditional chain yields Nothing, the If
        ' test counts as False, and no exclusion is added.
        If Panel?.oAplikaciaData?.AktualnyUzivatel.Pristup("PristupPohladavky") = ePristup.ZakazatPristup Then
            ' The enum is passed as Integer so it compares with the numeric Typ column.
            lCriteriaPohladavka = CriteriaOperator.Parse("Typ<>?", CType(eTypNorritec.Pohľadávky, Integer))
        End If

        If Panel?.oAplikaciaData?.AktualnyUzivatel.Pristup("PristupZavazky") = ePristup.ZakazatPristup Then
            lCriteriaZavazok = CriteriaOperator.Parse("Typ<>?", CType(eTypNorritec.Záväzky, Integer))
        End If

        Dim lKey As Integer = CInt(lToolbarComboItem.Kluc)

        ' Key 0 is the "all types" item, so only the access exclusions filter the rows.
        If lKey = 0 Then
            CriteriaVyber = Nothing
        Else

            ' A key not listed here leaves CriteriaVyber as it was after the base call.
            Select Case CInt(lToolbarComboItem.Kluc)
                ' For these keys the key itself is the Typ value that is compared, so keys 1 and
                ' -1 select whole groups.
                Case -2, -1, 1, 2
                    CriteriaVyber = CriteriaOperator.Parse("Typ=?", lToolbarComboItem.Kluc)
                Case 10
                    CriteriaVyber = CriteriaOperator.Parse("Agenda=? and Typ=?", eSaldoAgenda.FaktúryVystavené, eTypNorritec.Pohľadávky)
                Case 11
                    CriteriaVyber = CriteriaOperator.Parse("Agenda=? and Typ=?", eSaldoAgenda.InéPohľadávky, eTypNorritec.Pohľadávky)
                Case -10
                    ' Liability agendas are stored as the negated receivable agenda value; the
                    ' negated number is cast back to eSaldoAgenda before it is compared.
                    CriteriaVyber = CriteriaOperator.Parse("Agenda=? and Typ=?", CType(-eSaldoAgenda.FaktúryVystavené, eSaldoAgenda), eTypNorritec.Záväzky)
                Case -11
                    CriteriaVyber = CriteriaOperator.Parse("Agenda=? and Typ=?", CType(-eSaldoAgenda.InéPohľadávky, eSaldoAgenda), eTypNorritec.Záväzky)
                Case 99
                    ' Uses Or, so a row counts as unspecified when either its agenda or its type
                    ' is unset.
                    CriteriaVyber = CriteriaOperator.Parse("Agenda=? or Typ=?", eSaldoAgenda.Nešpecifikované, eTypNorritec.Žiadne)
            End Select
        End If

        ' CriteriaOperator.And drops Nothing operands. For example, with liabilities denied and
        ' key 1, the result is "Typ=1 And Typ<>Záväzky"; with key 0 and neither type denied, it
        ' stays Nothing, which means no filter.
        CriteriaVyber = CriteriaOperator.And(CriteriaVyber, lCriteriaPohladavka, lCriteriaZavazok)
    End Sub


    ''' <summary>
    ''' Combo entry whose displayed text is Nazov.
    ''' </summary>
    Private Class TypNorritecItem
        Inherits ToolbarComboItem

        Public Nazov As String
        Public Sub New()
            Nazov = String.Empty
        End Sub

        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class


    ''' <summary>
    ''' Positive keys are receivables and negative keys are liabilities; ±10 and ±11 are the invoice
    ''' and other sub-items, ±2 are pro forma items, and 99 is unspecified. Each key must appear
    ''' only once because it is the Zoznam key.
    ''' </summary>
    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim lTypNorritecItem As TypNorritecItem

        lTypNorritecItem = New TypNorritecItem With {.Nazov = "Všetky typy",
                                         .Kluc = 0}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)

        lTypNorritecItem = New TypNorritecItem With {.Nazov = "Pohľadávky (FV, iné)",
                                         .Kluc = 1}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)

        ' The leading spaces are part of the text that ToString returns, so sub-items show
        ' indented under their group.
        lTypNorritecItem = New TypNorritecItem With {.Nazov = "   Pohľadávky z faktúr",
                                          .Kluc = 10}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)

        lTypNorritecItem = New TypNorritecItem With {.Nazov = "   Pohľadávky iné",
                                         .Kluc = 11}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)

        lTypNorritecItem = New TypNorritecItem With {.Nazov = "Pohľadávky z predfaktúr",
                                         .Kluc = 2}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)


        lTypNorritecItem = New TypNorritecItem With {.Nazov = "Záväzky (FD, iné)",
                                         .Kluc = -1}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)

        lTypNorritecItem = New TypNorritecItem With {.Nazov = "   Záväzky z faktúr",
                                         .Kluc = -10}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)

        lTypNorritecItem = New TypNorritecItem With {.Nazov = "   Záväzky iné",
                                         .Kluc = -11}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)


        lTypNorritecItem = New TypNorritecItem With {.Nazov = "Záväzky z predfaktúr",
                                         .Kluc = -2}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)


        lTypNorritecItem = New TypNorritecItem With {.Nazov = "Nešpecifikované",
                                         .Kluc = 99}
        Zoznam.Add(lTypNorritecItem.Kluc, lTypNorritecItem)
    End Sub

End Class

Public Class VyberUhradeneHelper
    Inherits ToolbarComboHelper

    Public Sub New(ByVal lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    ''' <summary>
    ''' Unlike the record-type helper, this filter adds no access-based exclusions.
    ''' </summary>
    Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)

        ' The item must be an UhradeneItem from this helper's own list; any other ToolbarComboItem
        ' makes the CType throw. Keys outside 0 to 3 leave CriteriaVyber as the base call set it.
        Select Case CInt(CType(lToolbarComboItem, UhradeneItem).Kluc)
            Case 0
                CriteriaVyber = Nothing
            Case 1
                CriteriaVyber = CriteriaOperator.Parse("Uhradene=?", False)
            Case 2
                CriteriaVyber = CriteriaOperator.Parse("Uhradene=?", True)
            Case 3
                ' Key 3 tests only Nevyrovnane, whatever the value of Uhradene.
                CriteriaVyber = CriteriaOperator.Parse("Nevyrovnane=?", True)
        End Select
    End Sub

    Private Class UhradeneItem
        Inherits ToolbarComboItem

        Public Nazov As String
        Public Sub New()
            Nazov = String.Empty
        End Sub

        Public Overrides Function ToString() As String
            Return Nazov
        End Function
    End Class

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim lUhradeneItem As UhradeneItem

        lUhradeneItem = New UhradeneItem With {.Nazov = "Všetky",
                                         .Kluc = 0}
        Zoznam.Add(lUhradeneItem.Kluc, lUhradeneItem)

        lUhradeneItem = New UhradeneItem With {.Nazov = "Neuhradené",
                                         .Kluc = 1}
        Zoznam.Add(lUhradeneItem.Kluc, lUhradeneItem)

        lUhradeneItem = New UhradeneItem With {.Nazov = "Uhradené",
                                         .Kluc = 2}
        Zoznam.Add(lUhradeneItem.Kluc, lUhradeneItem)

        lUhradeneItem = New UhradeneItem With {.Nazov = "Nevyrovnané",
                                         .Kluc = 3}
        Zoznam.Add(lUhradeneItem.Kluc, lUhradeneItem)
    End Sub

End Class

Public Class VyberMenaHelper
    Inherits ToolbarComboHelper

    ''' <summary>
    ''' Combo entry that shows the currency code and holds the currency Oid as its key.
    ''' </summary>
    Private Class MenaItem
        Inherits ToolbarComboItem

        Public KodMeny As String
        Public Sub New()
            KodMeny = String.Empty
        End Sub

        Public Overrides Function ToString() As String
            Return KodMeny
        End Function
    End Class


    Public Sub New(ByVal lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub

    Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' There is no branch here; every key, including the "all currencies" item's, is compared
        ' with Mena.Oid.
        CriteriaVyber = CriteriaOperator.Parse("Mena.Oid=?", lToolbarComboItem.Kluc)
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        Dim lMenaItem As MenaItem

        ' LINQ to XPO over the panel's unit of work. Rows without a currency are dropped, and
        ' grouping by Mena and its code gives one row for each distinct currency used in tSaldo.
        ' The query runs when ToList is called.
        Dim lPred = From hss In New XPQuery(Of tSaldo)(Panel.Uow)
                    Where hss.Mena IsNot Nothing
                    Group By hss.Mena, hss.Mena.KodMeny Into hsg = Group
                    Select New MenaItem With {.Kluc = Mena.Oid,
                                              .KodMeny = Mena.KodMeny}
        If Not EmptyKey() Then
            lPred.Where(Function(x) CType(x.Kluc, Guid) = CType(VybranyKluc, Guid))
        End If

        ' The "all currencies" entry is added first, ahead of the database currencies.
        lMenaItem = New MenaItem With {.KodMeny = "Všetky meny",
                                       .Kluc = Guid.Empty}
        Zoznam.Add(lMenaItem.Kluc, lMenaItem)

        ' Each query row is copied into a fresh MenaItem, and its Oid becomes the Zoznam key.
        For Each lItem In lPred.ToList
            lMenaItem = New MenaItem With {.KodMeny = lItem.KodMeny,
                                           .Kluc = lItem.Kluc}
            Zoznam.Add(lMenaItem.Kluc, lMenaItem)
        Next

    End Sub

End Class
