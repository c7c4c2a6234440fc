' Builds rows for print reports and the data filters those reports use. Some methods fill a row
' with per-column amounts, employee counts or payroll months and add it to the main collection.
' Others read the checked items of the employment, year, month and centre combo boxes and turn
' them into XPO criteria or plain lists. The criteria methods add a filter only when the matching
' combo box has a value, and its layout item is shown for year and centre. DajBonus2019 groups
' child bonus records into item rows of one report record.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakSelneRix

    ' konštanty riadkov pre šablóny tlačív  



#Region "Tisc RSMS"
    ' tlac RSMS
    Private Sub PridajRiadokPrehMzdy(ByRef lZaznam As Data.tPamMzdyVypocet, ByRef lHruba() As Decimal, ByRef MainCollection As Fw.Data.XPCollectionSunDisplay, ByRef lHodiny As Decimal())
        ' Column i of the arrays maps to PoleD(i+1), and for tree index 2515 the hours also go to
        ' PoleD(i+21). For example, i = 0 writes PoleD1 and PoleD21. Zero amounts are skipped, so
        ' those fields keep their default value.
        Dim lTlacakRiadok As New Data.tTlacakPam(Uow) With {.Pole1 = lZaznam.PracPomer.Parametre.HS?.CisloNazov, .Pole2 = lZaznam.PracPomer.Cislo.ToString(), .Pole3 = lZaznam.PracPomer.Zamestnanec.PriezviskoMenoTitul, .Pole4 = lZaznam.PracPomer.Zamestnanec.RodneCislo.Trim(), .PracovnyPomer = lZaznam.PracPomer}
        For i As Integer = 0 To OSPnec
            If oTlacakTree.Index = 2515 Then
                If lHodiny(i) <> 0 Then lTlacakRiadok.SetMemberValue("PoleD" & i + 1 + 20, lHodiny(i))
            End If
            If lHruba(i) <> 0 Then lTlacakRiadok.SetMemberValue("PoleD" & i + 1, lHruba(i))
        Next
        MainCollection.Add(lTlacakRiadok)
    End Sub

#End Region
#Region "Tlac Prehľad súm refundcie PD RF"
    ''' <summary>
    ''' lSuhrn is read at indexes 0 to 8 by ZapisRiadokDoTtlacak, so UPtel must be at least 8.
    ''' </summary>
    Private Sub SpracujHS(ByRef uow As UnitOfWorkSelneRix, ByRef lNovyRiadok As Data.tTlacak, ByRef lHS As Data.tHS, ByVal lPrvyDenMesiaca As Date, ByVal lPoslednyDenMesiaca As Date, ByVal lPoradie As Integer, ByVal lPopis As String, Optional lPohlavie As Data.enumPohlavie = Nothing)
        Dim lStatistika(3) As Decimal
        Dim lSuhrn(UPtel) As Decimal
        Dim lJeNVY As Boolean = False
        'Zisti či nielen nahodný výber ak áno  nastav lJeNVY =True
        If lPoradie = 5 OrElse lPoradie = 6 Then lJeNVY = True
        ' The filter passed on is the HS name (Nazov), not Cislo. With no HS it stays Nothing, and
        ' the counts are not narrowed by HS.
        Dim lHSCislo As String = Nothing
        If Not lHS Is Nothing Then lHSCislo = lHS.Nazov
        ' Only element 0 of each statistic is used. Slot J holds the count for category J, and
        ' slot 0 collects the total of categories 1 to 8.
        For J As Integer = 1 To 8 Step 1
            Data.DatoveFunkciePAM.NacitajStatistikuPoctyZamestnancov(uow, lStatistika, lPrvyDenMesiaca, lPoslednyDenMesiaca, lHSCislo, lPohlavie, lJeNVY, J, False, 0)
            lSuhrn(J) = lStatistika(0)
            lSuhrn(0) += lStatistika(0)
        Next
        'hlavne zapiss do db
        ZapisRiadokDoTtlacak(uow, lNovyRiadok, lHS, lPoradie.ToString(), lPopis, lSuhrn)
    End Sub


    ''' <summary>
    ''' lNovyRiadok is ByRef and replaced with a new row, so the caller gets back the row that was
    ''' added to MainCollection.
    ''' </summary>
    Private Sub ZapisRiadokDoTtlacak(ByRef uow As UnitOfWorkSelneRix, ByRef lNovyRiadok As Data.tTlacak, ByRef lHS As Data.tHS, ByVal lPoradie As String, ByVal lPopis As String, ByVal lHodnotaKategoria() As Decimal)

        lNovyRiadok = New Data.tTlacak(uow) With {.Pole3 = lPoradie, .Pole4 = lPopis}
        If lHS Is Nothing Then
            ' Rows without an HS get the key ZZZZ and the label for the grand total.
            lNovyRiadok.Pole1 = "ZZZZ"
            lNovyRiadok.Pole2 = "Počty zamestnancov spolu"
        Else
            lNovyRiadok.Pole1 = lHS.Cislo
            lNovyRiadok.Pole2 = lHS.CisloNazov
        End If

        ' Values 0 to 8 go to Pole5 to Pole13 as text with two decimals, using the current
        ' culture's separator. The total in Pole5 is always written, even when it is zero. Other
        ' columns are written only when non-zero.
        For i As Integer = 0 To 8
            If lHodnotaKategoria(i) <> 0 OrElse i = 0 Then lNovyRiadok.SetMemberValue("Pole" & 5 + i, String.Format("{0:0.00}", lHodnotaKategoria(i)))
        Next

        If Not IsNothing(lNovyRiadok) Then
            MainCollection.Add(lNovyRiadok)
        End If
    End Sub
#End Region
#Region "Vseobecne funkcie"
    ''' <summary>
    ''' Returns Nothing when no filter applies. Each further filter is joined to the earlier ones
    ''' with AND.
    ''' </summary>
    Private Function DajCriteria(ByVal in_Stlpec1 As String, Optional ByVal in_Stlpec2 As String = Nothing, Optional ByVal in_Stlpec3 As String = Nothing) As CriteriaOperator
        ' sub ktora vrati objekt CriteriaOperator podla filtrov v jednotlivych combo boxoch / pracovnyPomer / rok / mesiace / stredisko /
        ' pouziva sa pri zbernej Sumarizacii ak obsahuje tlacidla mesicneho a rocneho vystupu 
        '-----------------------------------------------------------------------------------
        Dim lWhere As CriteriaOperator = Nothing
        Dim t As String = String.Empty
        Dim lHodnoty As New List(Of String)
        'PRACOVNY POMER
        If Fw.Data.DataSpolFun.MaHodnotu(CheckedComboBoxEditPracovnyPomer.EditValue) Then
            For Each item As CheckedListBoxItem In CheckedComboBoxEditPracovnyPomer.Properties.Items
                If item.CheckState <> CheckState.Unchecked Then
                    If Not String.IsNullOrEmpty(t) Then t += ","
                    ' Only the last space-separated token of each item that is not unchecked is
                    ' used. For example, an item "A B 123" yields 123. The quoted string t only
                    ' serves to test that something was picked.
                    t += String.Format("'{0}'", item.Value.ToString().Split(" ").GetValue(item.Value.ToString().Split(" ").Length - 1))
                    lHodnoty.Add(CStr(item.Value.ToString().Split(" ").GetValue(item.Value.ToString().Split(" ").Length - 1)))
                End If
            Next
            If Not String.IsNullOrEmpty(t) Then
                lWhere = New InOperator(in_Stlpec1, lHodnoty)
            End If
        End If
        'ROK 
        If Not IsNothing(in_Stlpec2) Then
            If LayoutRok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                If Fw.Data.DataSpolFun.MaHodnotu(CheckedComboBoxEditRok.EditValue) Then
                    Dim lCriteriaRok As CriteriaOperator = DajCriteriaPreRok(in_Stlpec2, CheckedComboBoxEditRok, lObdobia)
                    If IsNothing(lWhere) Then lWhere = lCriteriaRok Else lWhere = GroupOperator.Combine(GroupOperatorType.And, lWhere, lCriteriaRok)
                End If
            End If
        End If
        'STREDISKO 
        If Not IsNothing(in_Stlpec3) Then
            If LayoutStredisko.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                If Fw.Data.DataSpolFun.MaHodnotu(CheckedComboBoxEditStredisko.EditValue) Then
                    Dim lCriteriaStredisko As CriteriaOperator = TlacakObjektPam.DajCriteriaPreStredisko(CheckedComboBoxEditStredisko, in_Stlpec3)
                    If IsNothing(lWhere) Then lWhere = lCriteriaStredisko Else lWhere = GroupOperator.Combine(GroupOperatorType.And, lWhere, lCriteriaStredisko)
                End If
            End If
        End If
        Return lWhere
    End Function


    ''' <summary>
    ''' Takes the last token of each item that is not unchecked and parses "column IN(a,b)". The
    ''' tokens are inserted without quotes, so they must parse as literals such as numbers. If
    ''' nothing is picked, it returns Nothing and lObdobia is left unchanged.
    ''' </summary>
    Public Shared Function DajCriteriaPreRok(ByVal in_stlpec As String, ByRef in_Combobox As DevExpress.XtraEditors.CheckedComboBoxEdit, ByRef lObdobia As String) As CriteriaOperator
        Dim lCriteria As CriteriaOperator = Nothing
        Dim lzoznamRokov As String = String.Empty
        For Each item As CheckedListBoxItem In in_Combobox.Properties.Items
            If item.CheckState <> CheckState.Unchecked Then
                If Not String.IsNullOrEmpty(lzoznamRokov) Then lzoznamRokov += ","
                lzoznamRokov += String.Format("{0}", item.Value.ToString().Split(" ").GetValue(item.Value.ToString().Split(" ").Length - 1))
            End If
        Next
        If Not String.IsNullOrEmpty(lzoznamRokov) Then
            ' lObdobia is a display copy of the list with quotes removed and ", " between items.
            ' For example, "5,7" becomes "5, 7".
            lObdobia = lzoznamRokov.Replace("'", String.Empty)
            lObdobia = lObdobia.Replace(",", ", ")
            lCriteria = CriteriaOperator.Parse(String.Format("{0} IN({1})", in_stlpec, lzoznamRokov))
        End If
        Return lCriteria
    End Function


    Private Function DajCriteriaPreMesiac(ByVal in_stlpec As String) As CriteriaOperator
        Dim lCriteria As CriteriaOperator = Nothing

        Dim lzoznamMesiacov As String = String.Empty
        For Each item As CheckedListBoxItem In CheckedComboBoxEditMesiac.Properties.Items
            If item.CheckState <> CheckState.Unchecked Then
                If Not String.IsNullOrEmpty(lzoznamMesiacov) Then lzoznamMesiacov += ","
                ' CInt requires each month value to convert to Integer. Months 1 and 3 give
                ' "column IN(1,3)".
                lzoznamMesiacov += String.Format("{0}", CInt(item.Value))
            End If
        Next
        If Not String.IsNullOrEmpty(lzoznamMesiacov) Then
            lCriteria = CriteriaOperator.Parse(String.Format("{0} IN({1})", in_stlpec, lzoznamMesiacov))
        End If
        Return lCriteria
    End Function

    Private Function DajZoznamRokov(Optional ByVal in_Rok As String = Nothing) As List(Of Integer)
        Dim lZoznamRokov As New List(Of Integer)
        ' A year passed in overrides the combo box. It is converted to Integer implicitly, so text
        ' that is not numeric throws.
        If Not String.IsNullOrEmpty(in_Rok) Then
            lZoznamRokov.Add(in_Rok)
            Return lZoznamRokov
        End If
        For Each item As CheckedListBoxItem In CheckedComboBoxEditRok.Properties.Items
            If item.CheckState <> CheckState.Unchecked Then lZoznamRokov.Add(CInt(item.Value))
        Next
        Return lZoznamRokov
    End Function

    Private Function DajZoznamMesiacov() As List(Of Integer)
        Dim lZoznamMesiacov As New List(Of Integer)
        For Each item As CheckedListBoxItem In CheckedComboBoxEditMesiac.Properties.Items
            If item.CheckState <> CheckState.Unchecked Then lZoznamMesiacov.Add(CInt(item.Value))
        Next
        Return lZoznamMesiacov
    End Function

    Private Function DajZoznamStredisk() As List(Of String)
        Dim lZoznamStredisk As New List(Of String)
        For Each item As CheckedListBoxItem In CheckedComboBoxEditStredisko.Properties.Items
            If item.CheckState <> CheckState.Unchecked Then lZoznamStredisk.Add(item.Value.ToString())
        Next
        Return lZoznamStredisk
    End Function

    Private Function DajZoznamOSCZamestnancov() As List(Of String)
        Dim lZoznamZamestnanec As List(Of String) = New List(Of String)
        For Each item As CheckedListBoxItem In CheckedComboBoxEditPracovnyPomer.Properties.Items
            ' When no item is checked, every item is taken. Items without a space are skipped. The
            ' rest contribute the text after their last space.
            If item.CheckState <> CheckState.Unchecked Or CheckedComboBoxEditPracovnyPomer.Properties.GetItems().GetCheckedValues().Count = 0 Then
                Dim t As String = item.Value.ToString()
                If Not String.IsNullOrEmpty(t) AndAlso t.Contains(" ") Then
                    t = t.Substring(t.LastIndexOf(" ") + 1)
                    lZoznamZamestnanec.Add(t)
                End If
            End If
        Next
        Return lZoznamZamestnanec
    End Function

    Private Function MesiaceVyplaty(in_ZamOid As Guid, ByRef in_NewRec As Data.tTlacakPam) As String
        Dim t As String = String.Empty
        Dim G As List(Of Data.SelectData)
        Dim lStlpec1 As Integer = 0
        Dim lCisloPolozkyDohod As Integer = 0
        Dim lCisloPolozkyBonus As Integer = 0
        ' Payroll records for the application year and this employee with a non-zero monthly tax
        ' base, in month order.
        G = (From b In dcx_pmv Where
                 b.Rok = CInt(AplikaciaData.ROT.AppRok.Rok) AndAlso
                     b.PracPomer.Zamestnanec.Oid = in_ZamOid AndAlso b.ZakladMesacnejDane <> 0
                 Order By b.Mesiac
                 Select New Data.SelectData With {.Mesiac = b.Mesiac, .Rlfo = b.PracPomer.Parametre.DruhRLFO.Popis}).ToList()
        For Each item In G
            ' Builds a comma list of months for the return value. The trailing comma is cut off
            ' further down.
            If Not t.Contains(item.Mesiac.ToString()) Then
                t += item.Mesiac & ","
            End If
            If item.Rlfo IsNot Nothing Then
                ' An RLFO description containing "Dohod" marks the month in Pole(62+month), others
                ' in Pole(49+month). For example, month 3 marks Pole65 or Pole52.
                If item.Rlfo.Contains("Dohod") Then
                    lStlpec1 = 49 + 13
                    lCisloPolozkyBonus += 1
                Else
                    lStlpec1 = 49
                    lCisloPolozkyDohod += 1
                End If
            End If
            in_NewRec.SetMemberValue("Pole" & (lStlpec1 + item.Mesiac).ToString(), "X")
        Next
        If Not String.IsNullOrEmpty(t) Then
            t = t.Substring(0, t.Length - 1)
            ' When the number of records counted equals RFtel, the full-year field Pole62 or
            ' Pole75 is marked.
            If lCisloPolozkyDohod = RFtel Then in_NewRec.SetMemberValue("Pole62", "X")
            If lCisloPolozkyBonus = RFtel Then in_NewRec.SetMemberValue("Pole75", "X")
        End If
        Return t
    End Function

    Private Sub DajBonus2019(in_Zamestnanec As Data.tPamKmen, ByRef in_Rec As Data.tTlacakPam)
        Dim lPocetDieta As Integer = 0
        Dim lPocetPolozka As Integer = 0
        Dim lSumaBonusHlavnehoRiadku As Decimal = 0
        Dim lSumaBonusVsetkychDeti As Decimal = 0
        ' zoradenie  
        Dim lmsc1 = New DevExpress.Xpo.SortingCollection()
        ' Children are sorted by birth date and their monthly records by month, so items are
        ' created in birth order and the month lists come out ascending.
        lmsc1.Add(New DevExpress.Xpo.SortProperty($"{NameOf(Data.tPamRodina.DatumNarodenia)}", DevExpress.Xpo.DB.SortingDirection.Ascending))
        in_Zamestnanec.Rodina.Sorting = lmsc1
        Dim lmsc2 = New DevExpress.Xpo.SortingCollection()
        lmsc2.Add(New DevExpress.Xpo.SortProperty($"{NameOf(Data.tPamRodinaVypocet.Mesiac)}", DevExpress.Xpo.DB.SortingDirection.Ascending))
        For Each itemRodina As Data.tPamRodina In in_Zamestnanec.Rodina
            lPocetPolozka = 17 'musí sa doplniť na posledne Mesiac =16   Dieta1 ... Dieta5
            itemRodina.RodinaMesacne.Sorting = lmsc2
            For Each itemRodinaVypocet As Data.tPamRodinaVypocet In itemRodina.RodinaMesacne
                ' The lookup by the child's birth number runs over the whole unit of work,
                ' including uncommitted objects, not only in_Rec.Polozky. A row found there is
                ' reused and not added again.
                Dim lRodinaRec As Data.tTlacakPamPolozky = Uow.FindObject(Of Data.tTlacakPamPolozky)(DevExpress.Xpo.PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse($"{NameOf(Data.tTlacakPamPolozky.DietaRodneCislo)}=?", itemRodinaVypocet.Rodina.RodneCislo))
                If lRodinaRec Is Nothing Then
                    lRodinaRec = New Data.tTlacakPamPolozky(Uow) With {.DietaRodneCislo = itemRodinaVypocet.Rodina.RodneCislo, .DietaMeno = itemRodinaVypocet.Rodina.Meno, .DietaPriezvisko = itemRodinaVypocet.Rodina.Priezvisko}
                    in_Rec.Polozky.Add(lRodinaRec)
                End If
                ' Each month is appended with a trailing comma, and the bonus adds to both the
                ' child's total and the overall sum.
                lRodinaRec.DietaMesiace &= itemRodinaVypocet.Mesiac.ToString() & ","
                lRodinaRec.DietaBonus += itemRodinaVypocet.BonusCiastka
                lSumaBonusVsetkychDeti += itemRodinaVypocet.BonusCiastka
            Next
        Next
        ' The total bonus of all children, rounded to two decimals, goes to Pole49.
        in_Rec.SetMemberValue("Pole49", Zaokruhli(lSumaBonusVsetkychDeti, 2))
        For Each item As Data.tTlacakPamPolozky In in_Rec.Polozky
            ' Removes the trailing comma left by the loop above.
            item.DietaMesiace = item.DietaMesiace.Substring(0, item.DietaMesiace.Length - 1)
        Next
    End Sub

#End Region
End Class
End Namespace
