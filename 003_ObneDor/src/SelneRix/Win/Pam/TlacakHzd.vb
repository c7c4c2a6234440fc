' Drives a DevExpress-based report-printing form: it shows or hides layout groups for a
' supplementary report, recalculates rows of the in-memory table lTabulka when numeric editors are
' validated, and loads filtered collections before preparing two yearly control reports. Edits
' follow a fixed path: a Validated handler queues a recalculation through BeginInvoke, the
' recalculation writes into lTabulka, and NaplnHodnotyZTabulky pushes the whole table back to the
' editors. RokHlasenia is shared state set by the year combo box. It decides which layout group
' appears, which report layout is loaded and which year the queries filter on.
Imports ObneDor.SelneRix.Data

Namespace EcoSun.Win.Pam

Partial Public Class TlacakHlasenieRZD
    Inherits TlacakSelneRix





    ''' <summary>
    ''' Parameterless delegate matching the recalculation methods, so BeginInvoke can queue them to
    ''' run after the current Validated event has finished.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

#Region "Dodatocne hlasenie"



    Private Sub BEnumGridLookUpEditDruhVykazu_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditDruhVykazu.EditValueChanged

        ' Acts only on tree node 304; on any other node the visibility of these groups is left as
        ' it is.
        If oTlacakTree.Index = 304 Then
            ' Value 3 shows the group for the current year and the date item. Years from 2019 get
            ' the 2019 group and earlier years the 2018 group. Any other value hides both groups
            ' and the date item.
            If CInt(CType(sender, Fw.Win.bEnumGridLookUpEdit).EditValue) = 3 Then
                If RokHlasenia >= 2019 Then
                    LayoutGroupDodatocneHlasenie2019.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Else
                    LayoutGroupDodatocneHlasenie2018.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If

                LayoutControlItemOpravnyDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                LayoutGroupDodatocneHlasenie2018.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutGroupDodatocneHlasenie2019.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemOpravnyDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End If

    End Sub

    Private Sub BCalcEditRiad09_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditRiad09.Validated
        ' Queuing the call on the UI message loop delays the recalculation until the validation
        ' event has returned.
        BeginInvoke(New InvokeDelegate(AddressOf PrepocitajRiadok9_2019))
    End Sub

    ''' <summary>
    ''' Row 9 is read from its editor, and row 8 minus row 9 is split by sign. With row 8 = 100 and
    ''' row 9 = 130, row 10 becomes -30 and row 11 becomes 0. With row 8 = 130 and row 9 = 100, row
    ''' 10 becomes 0 and row 11 becomes 30. A zero difference zeroes both rows.
    ''' </summary>
    Private Sub PrepocitajRiadok9_2019()
        lTabulka(9) = CDec(BCalcEditRiad09.EditValue)
        Dim pomPrepocet As Decimal = lTabulka(8) - lTabulka(9)
        If pomPrepocet < 0 Then
            lTabulka(10) = pomPrepocet
            lTabulka(11) = 0
        ElseIf pomPrepocet > 0 Then
            lTabulka(10) = 0
            lTabulka(11) = pomPrepocet
        Else
            lTabulka(10) = 0
            lTabulka(11) = 0
        End If


        ' Runs after rows 10 and 11 are set, so the editors show the new values.
        NaplnHodnotyZTabulky(lTabulka)

    End Sub
#End Region


#Region "Kontrolna zostava"

    Private Sub BComboBoxEdit1_SelectedValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditRok.SelectedValueChanged
        ' Later visibility changes, report choice and query filters all read this year.
        RokHlasenia = CInt(BComboBoxEditRok.EditValue)
    End Sub

    ''' <summary>
    ''' Builds a "column IN(list)" criterion from the combo's text and copies that text into
    ''' lObdobia. For example, column Mesiac with text 1,2,3 gives Mesiac IN(1,2,3). Empty text
    ''' returns Nothing and leaves lObdobia unchanged.
    ''' </summary>
    Private Function DajCriteriaPreRok(in_stlpec As String,
                                      ByRef in_Combobox As Fw.Win.bComboBoxEdit, ByRef lObdobia As String) As DevExpress.Data.Filtering.CriteriaOperator
        Dim pom As String

        Dim my_criteria As DevExpress.Data.Filtering.CriteriaOperator
        my_criteria = Nothing

        pom = CType(in_Combobox.EditValue, Object).ToString

        If Not String.IsNullOrEmpty(pom) Then
            lObdobia = pom
            my_criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} IN({1})", in_stlpec, pom))
        End If

        Return my_criteria

    End Function

    Private Sub BSimpleButtonCast4_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCast4.Click
        NoMainCollection = True

        TypCollection = GetType(tPamRocneZDPrijmy)

        Dim crits As New List(Of String)
        ' The three ? placeholders are bound in order: MojaOrganizacia = True, RocneZD.VykonatRZD
        ' = False, Rok = RokHlasenia. Join with " Or " over a single entry yields just that entry.
        crits.Add(String.Format("{0}=? And {1}.{2}=? And {3}=?", NameOf(tPamRocneZDPrijmy.MojaOrganizacia), NameOf(tPamRocneZDPrijmy.RocneZD), NameOf(tPamRocneZD.VykonatRZD), "Rok"))
        Dim predmetyCrit As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Join(" Or ", crits), New Object() {True, False, RokHlasenia})

        MainCollection = New Fw.Data.XPCollectionSunDisplay(Uow, TypCollection, predmetyCrit)


        ' An empty result only shows a warning and prepares no report.
        If MainCollection.Count > 0 Then

            parentTlacakParam.objtParametreReport.Popis = Nothing
            parentTlacakParam.objtParametreReport.Parameter1 = Nothing

            parentTlacakParam.objtParametreReport.NadpisHlavny = "Kontrolna zostava časti IV. hlásenia o príjmoch"
            parentTlacakParam.objtParametreReport.Popis = String.Format("Za rok {0}", RokHlasenia.ToString)

            NoMainCollection = True

            TypTlacenia = eTypTlaceniaTlacak.PrevzatyReport

            ' Years from 2018 load the _2018 layout. For example, 2017 falls to the older layout.
            Select Case RokHlasenia

                Case Is >= 2018
                    PripravReport("RPT_KontrolnaZostavaCast4_2018", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                Case Else
                    PripravReport("RPT_KontrolnaZostavaCast4", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
            End Select


        Else
            Fw.Win.Info.Vystraha("Za vybrané obdobie neboli načítané údaje do tabuľkz RZD!")
        End If
    End Sub

    Private Sub BSimpleButtonCast5_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCast5.Click
        NoMainCollection = True

        TypCollection = GetType(tPamRocneZD)

        Dim crits As New List(Of String)
        ' Part V filters the annual records themselves, keeping VykonatRZD = True for the selected
        ' year.
        crits.Add(String.Format("{0}=? And {1}=?", NameOf(tPamRocneZD.VykonatRZD), "Rok"))
        Dim predmetyCrit As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Join(" Or ", crits), New Object() {True, RokHlasenia})

        MainCollection = New Fw.Data.XPCollectionSunDisplay(Uow, TypCollection, predmetyCrit)


        If MainCollection.Count > 0 Then

            parentTlacakParam.objtParametreReport.Popis = Nothing
            parentTlacakParam.objtParametreReport.Parameter1 = Nothing

            parentTlacakParam.objtParametreReport.NadpisHlavny = "Kontrolna zostava časti V. hlásenia o príjmoch"
            parentTlacakParam.objtParametreReport.Popis = String.Format("Za rok {0}", RokHlasenia.ToString)

            NoMainCollection = True

            TypTlacenia = eTypTlaceniaTlacak.PrevzatyReport

            Select Case RokHlasenia

                Case Is >= 2018
                    PripravReport("RPT_KontrolnaZostavaCast5_2018", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                Case Else
                    PripravReport("RPT_KontrolnaZostavaCast5", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
            End Select

        Else
            Fw.Win.Info.Vystraha("Za vybrané obdobie neboli načítané údaje do tabuľkz RZD!")
        End If
    End Sub

#End Region




    Private Sub BCalcEditRiad01a_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditRiad01a.Validated
        BeginInvoke(New InvokeDelegate(AddressOf PrepocitajRiadok4))
    End Sub

    Private Sub PrepocitajRiadok4()
        ' Row 4 is the sum of rows 1 to 3 plus the editor's value.
        lTabulka(4) = lTabulka(1) + lTabulka(2) + lTabulka(3) + CDec(BCalcEditRiad01a.EditValue)

        ' A separate unit of work for the selected year sums I_r8 over tPamMesacnyPrehlad records
        ' whose Mesiac is not 0. The editor's value is then added to that sum to give row 8.
        Dim uowOst = DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(AplikaciaData, RokHlasenia, Fw.Base.eAplikaciaTyp.TlacakovePostup, "1")
        lTabulka(8) = CDec(uowOst.Evaluate(Of tPamMesacnyPrehlad)(
                                   DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(tPamMesacnyPrehlad.I_r8))),
                                   DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}<>?", NameOf(tPamMesacnyPrehlad.Mesiac)), 0))) + CDec(BCalcEditRiad01a.EditValue)
        ' The year-specific unit of work is disposed right after the single query.
        uowOst.Dispose()

        ' Rows 10 and 11 depend on row 8, so they are recomputed and the table is redisplayed.
        PrepocitajRiadok9_2019()
    End Sub


    Private Sub BCalcEditRiadA_Validated(sender As Object, e As EventArgs) Handles BCalcEditRiadF.Validated, BCalcEditRiadE.Validated, BCalcEditRiadC.Validated, BCalcEditRiadB.Validated, BCalcEditRiadD.Validated, BCalcEditRiadA.Validated

        ' Maps editors A to F onto rows 14 to 19 by control name. The handler only stores the
        ' values; it neither recomputes other rows nor refreshes the editors.
        Select Case CType(sender, Fw.Win.bCalcEdit).Name

            Case NameOf(BCalcEditRiadA)
                lTabulka(14) = CDec(CType(sender, Fw.Win.bCalcEdit).EditValue)
            Case NameOf(BCalcEditRiadB)
                lTabulka(15) = CDec(CType(sender, Fw.Win.bCalcEdit).EditValue)
            Case NameOf(BCalcEditRiadC)
                lTabulka(16) = CDec(CType(sender, Fw.Win.bCalcEdit).EditValue)
            Case NameOf(BCalcEditRiadD)
                lTabulka(17) = CDec(CType(sender, Fw.Win.bCalcEdit).EditValue)
            Case NameOf(BCalcEditRiadE)
                lTabulka(18) = CDec(CType(sender, Fw.Win.bCalcEdit).EditValue)
            Case NameOf(BCalcEditRiadF)
                lTabulka(19) = CDec(CType(sender, Fw.Win.bCalcEdit).EditValue)
        End Select

    End Sub
End Class

''' <summary>
''' Value type holding two strings and a list of DietaPrilohy. Copying the structure copies the list
''' reference, so both copies share the same list.
''' </summary>
Public Structure PrilohaDetiNaHlaseni
    Public Property RodneCislo As String
    Public Property IdentUdaj As String
    Public Property Dieta As List(Of DietaPrilohy)

End Structure

''' <summary>
''' Flat record of three string fields used as the list items of PrilohaDetiNaHlaseni.
''' </summary>
Public Structure DietaPrilohy
    Public Property RodneCislo As String
    Public Property PriezviskoMeno As String
    Public Property Mesiace As String

End Structure



End Namespace
