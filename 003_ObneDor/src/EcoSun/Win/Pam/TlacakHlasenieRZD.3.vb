' Fills a caller-supplied decimal array with the figures of an annual report. The figures come
' from the year's monthly overview records, payroll items and annual settlement records. Monthly
' sums and payroll items are read through a unit of work the method opens itself for the year in
' RokHlasenia and disposes at the end. Counts and sums of annual settlement records go through the
' caller's lUow, filtered by the lRokHlasenia parameter. The year in RokHlasenia picks one of two
' array layouts: from 2019 on the same columns land at other indices and extra slots for payroll
' item M2100 are filled, so code reading the array must use the layout for the same year.
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Imports ObneDor.Fw.Base

Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet
Imports ObneDor.Fw.Win
Imports Enums = ObneDor.Fw.Base.Enums
Imports Utils = ObneDor.Fw.Base.Utils
Imports DevExpress.Spreadsheet
Imports System

Namespace EcoSun.Win.Pam

    Partial Public Class TlacakHlasenieRZD
        Inherits TlacakEcoSun


        ' ==========================================================================
        Public Sub NacitajDataZMesacnychPrehladov(ByRef lUow As UnitOfWorkEcoSun, ByRef lTabulka() As Decimal, lRokHlasenia As Integer)
            ' Opens a separate unit of work bound to the year in the RokHlasenia property, not to
            ' the lRokHlasenia parameter. Every tPamMesacnyPrehlad and tPamMzdyVypocetPolozky
            ' query below runs through it, and it is disposed at the end of the method.
            Dim UOW = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(AplikaciaData, RokHlasenia, eAplikaciaTyp.Pam, "1")
            '.....................................................
            Const _kNakladyNaInvalidov = "II_A"              '  II.  Náklady na výplatu  príspevkov  nemocenského poistenia  zamestnancom   
            Const _kNhradyPoinvalidov = "II_B"                       '  III.    z toho  výplata náhrad za čas práceneschopnosti zamestnancov počas dočasnej  pracovnej  
            '       neschopnosti od piateho kalendárneho dňa do konca dočasnej pracovnej  neschopnosti
            Const _kPreplatky = "II_C"                   '  V.   Preplatky  na  príspevkoch  sociálneho poistenia
            'VI.   Na odvode prispevkov  
            '       výsluhového sporenia
            Const _kPrispevkyNaSocPoistenie = "I_r3"
            ' These constants are column names of tPamMesacnyPrehlad pasted into criteria strings
            ' such as "Sum(I_r0)". A misspelt name is not caught at compile time, unlike the C_
            ' members used for the other columns.
            Const _kPrispevkyNaZdravotnePoistenie = "I_r2"
            Const _kPrispevkyNaDochodkovePoistenie = "I_r0"
            Const _kPrispevkyNaNeschopnostPoistenie = "I_r1"
            Const _kPrispevkyNaGaransnyFond = "I_r4"
            Const _kPrispevkyNaDovodoveSporenie = "I_r5"
            Const _kSociaPreplatky = "II_D"                         '  II.  Náklady  na preplatky  na príspevkoch  sociálneho poistenia 
            '.....................................................
            If RokHlasenia >= 2019 Then 'od roku 2019
                ' Each of these lines sums one column over all monthly rows whose Mesiac is not 0,
                ' so a month-0 row never enters a total. If Evaluate returns Nothing, CDec turns
                ' it into 0. This branch writes up to index 27, so the array needs at least 28
                ' elements; the older branch needs 23.
                lTabulka(0) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaDochodkovePoistenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(1) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaNeschopnostPoistenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(2) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaZdravotnePoistenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(3) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaSocPoistenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(4) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaGaransnyFond)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(5) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaDovodoveSporenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(6) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_I_r6)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(7) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_I_r7)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(8) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_I_r8)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                ' From 2019 on, index 9 repeats the total in index 8, and indices 10 and 11 are
                ' fixed at 0. No difference is computed, unlike in the older layout.
                lTabulka(9) = lTabulka(8)
                lTabulka(10) = 0 '      IV.  Na  súboj s úpadkom 
                '          zamestnávateľa
                lTabulka(11) = 0 '  V. Zostatok nákladov roka 20xx
                ' Indices 12 and 13 are not assigned in this branch and keep whatever the caller's
                ' array held. The II_A to II_F sums start at index 14 here, whereas the older
                ' layout puts them at 11 to 16.
                lTabulka(14) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kNakladyNaInvalidov)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(15) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kNhradyPoinvalidov)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(16) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPreplatky)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(17) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kSociaPreplatky)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(18) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_II_E)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(19) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_II_F)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                '.....................................................
                '1.     Zostatok ročných zúčtovaní záujemcov o odkúpenie z doplň.
                lTabulka(20) = Math.Ceiling(CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, False))) / 2)
                ' Index 20 is half the number of the year's settlement records with VykonatRZD
                ' False, rounded up, with a floor of 1. For example, 5 records give Ceiling(2.5) =
                ' 3, and 0 records give 0, which this line raises to 1. Index 21 then holds the
                ' unhalved count.
                If lTabulka(20) = 0 Then lTabulka(20) = 1
                '2.     Zostatok neukončených ročných zúčtovaní z doplňujúceho dôchodkového sporenia
                lTabulka(21) = CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, False)))


                '1.     Počet záujemcov o odkúpenie z doplňujúceho dôchodkového sporenia spolu 
                lTabulka(22) = Math.Ceiling(CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, True))) / 2)
                ' The same rule is applied to records with VykonatRZD True: 4 records give 2 at
                ' index 22 and 4 at index 23, while 0 records give 1 and 0. Index 25 then sums
                ' NarokNaBonusNaUroky over those records, and index 24 counts only those whose
                ' NarokNaBonusNaUroky is not 0.
                If lTabulka(22) = 0 Then lTabulka(22) = 1
                '2.     Počet zúčtovaní zo sporiteľov z doplňujúceho dôchodkového sporenia 
                '–  po 7 a viac rokoch doplňujúceho dôchodkového sporenia spolu
                lTabulka(23) = CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, True)))
                '––   z toho s dojednaným nárokom na bonus na zhodnotenie, ktorým bol garantovaný výnos vyplácaný doplňujúcou dôchodkovou poisťovňou spolu
                lTabulka(25) = CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamRocneZD.C_NarokNaBonusNaUroky)), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, True)))
                '––   z toho s dojednaným nárokom na bonus na zhodnotenie, ktorým bol garantovaný výnos vyplácaný doplňujúcou dôchodkovou poisťovňou spolu
                lTabulka(24) = CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}<>?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD, tPamRocneZD.C_NarokNaBonusNaUroky), lRokHlasenia, True, 0)))

                '(10)  Náklady na poplatky správcovským spoločnostiam
                '       Náklady na správu  vyplývajúce  z uzatvorených  zmlúv  


                lTabulka(27) = CDec(UOW.Evaluate(Of tPamMzdyVypocetPolozky)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMzdyVypocetPolozky.C_Ciastka)), CriteriaOperator.Parse(String.Format("{0}.{1}=?", tPamMzdyVypocetPolozky.C_MzdovaPolozka, tDefiniciaMzdovaPolozka.C_Kod), "M2100")))
                ' Index 27 holds the year's total Ciastka of payroll items whose definition,
                ' reached through the MzdovaPolozka reference, has code M2100. Index 26 gets a
                ' count only when that total is positive; a zero or negative total sets index 26
                ' to 0 without running the grouping query.
                If lTabulka(27) > 0 Then
#Region "M2100"

                    ' Both queries run on the year's unit of work, so the join sees only that
                    ' year's items and definitions.
                    Dim mzdp0 = New XPQuery(Of tDefiniciaMzdovaPolozka)(UOW)
                    Dim q0 = New XPQuery(Of tPamMzdyVypocetPolozky)(UOW)

                    ' Joins items to their definitions by Oid, keeps code M2100 and groups by the
                    ' employment relation's Oid. Each relation yields one key however many items
                    ' it has: three M2100 items spread over two relations give two keys.
                    Dim sGroupMzdy = From a In q0
                                     Join mzdpol In mzdp0 On a.MzdovaPolozka.Oid Equals mzdpol.Oid
                                     Where mzdpol.Kod = "M2100"
                                     Group a By a.PracovnyPomer.Oid Into g = Group
                                     Select pp = Oid

                    ' ToList executes the query. The number of keys is the number of distinct
                    ' employment relations with an M2100 item, and an empty list gives 0.
                    Dim lAll = sGroupMzdy.ToList
                    If lAll.Count > 0 Then
                        lTabulka(26) = lAll.Count
                    Else
                        lTabulka(26) = 0
                    End If

#End Region
                Else
                    ' A non-positive M2100 total also clears index 26, so the slot never keeps a
                    ' value from the caller.
                    lTabulka(26) = 0
                End If
                '.....................................................
            Else '2018 a predtym
                '.....................................................
                lTabulka(0) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaDochodkovePoistenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                ' In the pre-2019 layout, indices 0 to 8 are filled exactly as in the newer
                ' layout, from the same columns and with the same month filter.
                lTabulka(1) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaNeschopnostPoistenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(2) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaZdravotnePoistenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(3) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaSocPoistenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(4) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaGaransnyFond)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(5) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", _kPrispevkyNaDovodoveSporenie)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(6) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_I_r6)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(7) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_I_r7)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(8) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_I_r8)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                ' Indices 9 and 10 split the difference of index 7 minus index 8 by its sign. For
                ' example, 1200 and 1500 give -300, so index 10 = 300 and index 9 = 0; 1500 and
                ' 1200 give index 9 = 300 and index 10 = 0.
                Dim lSum1 = lTabulka(7) - lTabulka(8)
                If lSum1 < 0 Then
                    lTabulka(10) = Math.Abs(lSum1)
                    lTabulka(9) = 0
                End If
                ' When the two totals are equal, lSum1 is 0 and neither branch runs, so indices 9
                ' and 10 keep their incoming values.
                If lSum1 > 0 Then
                    lTabulka(10) = 0
                    lTabulka(9) = Math.Abs(lSum1)
                End If
                ' Columns II_A to II_F go to indices 11 to 16. They are read through the C_ member
                ' names rather than the string constants used in the newer branch.
                lTabulka(11) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_II_A)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(12) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_II_B)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(13) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_II_C)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(14) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_II_D)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(15) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_II_E)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                lTabulka(16) = (CDec(UOW.Evaluate(Of tPamMesacnyPrehlad)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamMesacnyPrehlad.C_II_F)), CriteriaOperator.Parse(String.Format("{0}<>?", tPamMesacnyPrehlad.C_Mesiac), 0))))
                '    III. Zostatok ročných zúčtovaní záujemcov o odkúpenie z doplň.
                lTabulka(17) = Math.Ceiling(CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, False))) / 2)
                ' Indices 17 to 22 carry the settlement figures that the newer layout keeps at 20
                ' to 25, with the same halving and floor of 1. Index 17 is half of the non-settled
                ' count, 18 that count, 19 half of the settled count, and 20 that count.
                If lTabulka(17) = 0 Then lTabulka(17) = 1
                '1.     Zostatok neukončených ročných zúčtovaní z doplňujúceho dôchodkového sporenia
                lTabulka(18) = CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, False)))
                '2.     Počet záujemcov o odkúpenie z doplňujúceho dôchodkového sporenia spolu 
                lTabulka(19) = Math.Ceiling(CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, True))) / 2)
                ' As with index 17, a year with no settled records still reports 1 here, while
                ' index 20 reports 0.
                If lTabulka(19) = 0 Then lTabulka(19) = 1
                '3. Počet zúčtovaní zo sporiteľov z doplňujúceho dôchodkového sporenia 
                '–  po 7 a viac rokoch doplňujúceho dôchodkového sporenia spolu
                lTabulka(20) = CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, True)))
                '––   z toho s dojednaným nárokom na bonus na zhodnotenie, ktorým bol garantovaný výnos vyplácaný doplňujúcou dôchodkovou poisťovňou spolu
                lTabulka(21) = CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse(String.Format("Sum({0})", tPamRocneZD.C_NarokNaBonusNaUroky)), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD), lRokHlasenia, True)))
                ' Here the bonus count at index 22 follows the bonus sum at index 21. The newer
                ' layout stores the count at 24, before the sum at 25.
                lTabulka(22) = CDec(lUow.Evaluate(Of tPamRocneZD)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}<>?", tPamRocneZD.C_Rok, tPamRocneZD.C_VykonatRZD, tPamRocneZD.C_NarokNaBonusNaUroky), lRokHlasenia, True, 0)))
                '.....................................................
            End If

            ' Only the unit of work created in this method is disposed; lUow belongs to the caller
            ' and is left open.
            UOW.Dispose()

        End Sub
        ' ==========================================================================
    End Class

End Namespace
