' Builds a print form that lists item balances per order from a chosen year's data. Changing the
' year lookup obtains a unit of work for that year, and the warehouse list and the order query
' both read through it. When the group is shown, the year list is filled and the checked combo is
' loaded with numbers of warehouses that are not loan warehouses. Tlac reads the checkbox and the
' checked warehouses, queries the balances, wraps them as print rows and picks a report by the
' tree node's parent index. ChcemPridatVlastne makes the same report choice for custom reports.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Public Class TlacakZakazkyZaporneStavy
    Inherits TlacakEcoSun

    Private AplikaciaData As Fw.Data.AplikaciaData = oAplikaciaWin.AplikaciaData
    Private _dataTableRoky As DataTable
    ''' <summary>
    ''' Assigned only in the year lookup's change handler, so PoShowGroup and DajZakazky depend on
    ''' that handler having run.
    ''' </summary>
    Private UowVybranehoRoku As UnitOfWorkEcoSun


#Region "Konstruktory"
    Public Sub New()
        ' Toto vola dizajner.
        InitializeComponent()
    End Sub

    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        ' Toto vola dizajner.
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        ' Base unit of work that DajUowRoka receives when the year changes.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
    End Sub

#End Region

    Public Overrides Function Tlac(TypTlace As eGroupNastavenieTlace, TypDokumentuTlace As eTypTlace) As Boolean
        Dim vylucitNeukoncene = CBool(BCheckEditVylucitNeukoncene.EditValue)
        Dim vybranySklad = DajVybranePrvkyCheckedBoxu(BCheckedComboBoxEditSklad)

        Me.TypCollection = GetType(tTlacakPolozkaZapornyStav)
        ' If the base call fails, the method still returns True but prepares no report.
        If MyBase.Tlac(TypTlace, TypDokumentuTlace) = False Then Return True
        Select Case Me.oTlacakTree.ParentIndex
            Case 261
                ' Case 261 keeps positive balances. With the checkbox set, it keeps only closed
                ' orders and uses a different report.
                MainCollection = DajZakazky(vybranySklad, False, vylucitNeukoncene)
                If vylucitNeukoncene Then
                    Me.PripravReport("rptUzavretaZakazka", Me.oTlacakTree.NodeNazov)
                Else
                    Me.PripravReport("rptZakazkaStavZapoziciek", Me.oTlacakTree.NodeNazov)
                End If

            Case 262
                ' Case 262 keeps negative balances with one report, but the checkbox still filters
                ' out open orders.
                MainCollection = DajZakazky(vybranySklad, True, vylucitNeukoncene)
                Me.PripravReport("rptZakazkaZaporneStavy", Me.oTlacakTree.NodeNazov)
        End Select

        Return True
    End Function


    Public Overrides Sub ChcemPridatVlastne()
        ' The report names must match those chosen in Tlac for the same index and checkbox state.
        If Me.oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Dim vylucitNeukoncene = CBool(BCheckEditVylucitNeukoncene.EditValue)

            Select Case oTlacakTree.ParentIndex

                Case 261
                    If vylucitNeukoncene Then
                        MyBase.PridajVlastne(oTlacakTree, "rptUzavretaZakazka")
                    Else
                        MyBase.PridajVlastne(oTlacakTree, "rptZakazkaStavZapoziciek")
                    End If

                Case 262
                    MyBase.PridajVlastne(oTlacakTree, "rptZakazkaZaporneStavy")
            End Select
        End If
    End Sub


    Public Overrides Sub PoShowGroup()
        Fw.Win.SpolFun.NastavRoky(_dataTableRoky, BLookUpEditRok, AplikaciaData.ROTDict.HlavneRoky, AplikaciaData.ROT.AppRok.Rok)

        Dim lXPQuery = New XPQuery(Of tSklad)(UowVybranehoRoku)
        ' Grouping by name and number merges records that share both. Records missing either
        ' value, and loan warehouses, are dropped.
        Dim lSkladList = (From s In lXPQuery
                          Where s.Nazov <> Nothing AndAlso s.Cislo <> Nothing AndAlso s.Zapozickovy = False
                          Group By s.Nazov, s.Cislo
                          Into rpg = Group
                          Select Cislo, Nazov).ToList

        ' Sorting happens in memory after ToList. Two groups with the same number but different
        ' names each add an item.
        For Each lSklad In lSkladList.OrderBy(Function(x) x.Cislo)
            BCheckedComboBoxEditSklad.Properties.Items.Add(lSklad.Cislo)
        Next

    End Sub


    Private Function DajVybranePrvkyCheckedBoxu(checkedBox As Fw.Win.bCheckedComboBoxEdit) As List(Of String)

        Dim value As String
        Dim vybranePrvky As New List(Of String)
        For Each lItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem In checkedBox.Properties.Items
            If lItem.CheckState = CheckState.Checked Then
                value = lItem.Value.ToString()
                ' Empty values are skipped, so an empty result means DajZakazky applies no
                ' warehouse filter.
                If Not String.IsNullOrEmpty(value) Then
                    vybranePrvky.Add(value)
                End If
            End If
        Next

        Return vybranePrvky
    End Function

    Private Function DajZakazky(sklady As List(Of String), zaporneStavy As Boolean, vylucitNeukoncene As Boolean) As Fw.Data.XPCollectionSunDisplay
        Dim slQuery = New XPQuery(Of tKartaStavPripad)(UowVybranehoRoku)
        ' Case types must rank above Varianta. Zero balances never match because the test is
        ' strictly less than or greater than zero.
        Dim zakazky = (From z In slQuery Where (CType(z.Pripad.Typ, eTypPripadu) > eTypPripadu.Varianta) _
                   AndAlso (If(sklady.Count > 0, sklady.Contains(z.Karta.Sklad.Cislo), True)) _
                   AndAlso (If(zaporneStavy, z.Stav < 0, z.Stav > 0)) _
                   AndAlso (If(vylucitNeukoncene, z.Pripad.DatumUzavretia <> Nothing, True))) _
                 .Select(Function(z) New With {.ZodpovednyMeno = z.Pripad.Zodpovedny.Meno, .CisloZakazky = z.Pripad.Cislo, .NazovZakazky = z.Pripad.Popis,
                                               .DatumZacatia = z.Pripad.DatumOtvorenia, .DatumUkoncenia = z.Pripad.DatumUzavretia,
                       .CisloPolozky = z.Karta.Katalog.Cislo, .NazovPolozky = z.Karta.Katalog.Nazov, z.Stav}).ToList

        ' The anonymous rows are materialised first and then copied into print objects created in
        ' the year's unit of work.
        Dim zakazkyLine As List(Of tTlacakPolozkaZapornyStav) = zakazky.Select(Function(z) New tTlacakPolozkaZapornyStav(UowVybranehoRoku) With {.ZodpovednyMeno = z.ZodpovednyMeno, .CisloZakazky = z.CisloZakazky, .NazovZakazky = z.NazovZakazky,
                       .DatumZacatia = z.DatumZacatia, .DatumUkoncenia = z.DatumUkoncenia,
                       .CisloPolozky = z.CisloPolozky, .NazovPolozky = z.NazovPolozky, .Zostatok = z.Stav}).ToList


        Dim lDostupneFirmy = New Fw.Data.XPCollectionSunDisplay(UowVybranehoRoku, GetType(tTlacakPolozkaZapornyStav))
        For Each zakazka In zakazkyLine
            lDostupneFirmy.Add(zakazka)
        Next
        Return lDostupneFirmy

    End Function

    Private Sub BLookUpEditRok_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditRok.EditValueChanged
        ' The returned unit of work replaces the previous one for all later queries.
        Me.UowVybranehoRoku = DatoveFunkcieEcosun.DajUowRoka(BLookUpEditRok.EditValue, Uow, False, "1")
    End Sub
End Class
