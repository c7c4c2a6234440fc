' Builds a payroll recapitulation: wage amounts are accumulated per cost centre (tHS) into
' in-memory row lists, running subtotals are kept beside them, and finished rows can be written as
' tPamMzdyRekapitulacia records. NaplnDictRekap splits one amount across a contract's cost-centre
' shares and hands each share to NaplnJedenRiadokDictRekap. That method adds the share to its
' detail row and then rolls it into subtotal rows through NaplnSumaPrijemDictRekap. Both
' dictionaries and the row counter cisloRiadku are instance fields that nothing here clears, so
' values from earlier calls stay. MesiaceRekapitulacia and lAktualnyRok should be set before rows
' are created, because they are copied into each row. Separate helpers compute the tax-base figure
' for the overview's first row, delete stored recapitulation rows and recompute employer
' social-insurance reports.
Option Strict On
Option Explicit On
Option Compare Binary

Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

''' <summary>
''' trieda na vytvorenie mzdovej rekapitulacie
''' </summary>
Public Class VypocetRekapitulacieMiezd
    'globalne premene :S triedy
    Public uow As UnitOfWorkSun
    ''' <summary>
    ''' Receives every row written by NaplnJedenRiadok; it must be assigned before that method runs,
    ''' since nothing in this class creates it.
    ''' </summary>
    Public rekapitulaciaCollection As XPCollectionSunDisplay
    Public lAktualnyMesiac As Integer
    Public lAktualnyRok As Integer
    ''' <summary>
    ''' Running row number for rows written to the database; each NaplnJedenRiadok call advances it
    ''' by 1 plus the requested gap, and nothing in this class resets it.
    ''' </summary>
    Public cisloRiadku As Integer = 0
    ''' <summary>
    ''' Copied as HS into every stored row, together with lSkupinaStrediska as HSSkupina, so both
    ''' must be set for the cost centre being written.
    ''' </summary>
    Public lStredisko As tHS
    Public lSkupinaStrediska As tHsSkupina
    Public zobrazSplash As Boolean = False
    Public lSkupinyHS As New Boolean
    Public lPolozkyMzdy As New Boolean
    Public MesiaceKumulativne As List(Of Integer)
    Public VypocitajRiadok0 As Boolean = False
    ''' <summary>
    ''' Copied into the Mesiace property of every in-memory and stored row.
    ''' </summary>
    Public MesiaceRekapitulacia As String = String.Empty
    ''' <summary>
    ''' Written into each stored row as Strediska, next to PracPomeryRakpitulacia as PracovnePomery.
    ''' </summary>
    Private StrediskaRekapitulacia As String = String.Empty
    Private PracPomeryRakpitulacia As String = String.Empty
    ''' <summary>
    ''' Detail rows keyed by cost-centre Oid; within one list a row is identified by Skratka plus
    ''' CisloRiadku, and for health-insurance rows also by the insurer code.
    ''' </summary>
    Private DictRekapitulaciaPoUvazkoch As New Dictionary(Of Guid, List(Of Rekapitulacia))
    ''' <summary>
    ''' Subtotal rows keyed by cost-centre Oid, filled only as a side effect of
    ''' NaplnJedenRiadokDictRekap; a row is identified by Skratka plus CisloRiadku.
    ''' </summary>
    Private DictPrijemPoUvazkoch As New Dictionary(Of Guid, List(Of Rekapitulacia))
    ''' <summary>
    ''' Every stored row is created in, and every delete goes through, this unit of work.
    ''' </summary>
    Public Sub New(ByVal uowVypocet As UnitOfWorkSun)
        uow = uowVypocet
    End Sub

    ' Nested structure as in 043 EcoSun/Data/Pam/VypocetRekapitulacieMiezd.vb (the older copy of this class).
    Public Structure Strediska
        Public Property Cislo As String
        Public Property nazov As String
        Public Property Poradie As Integer
    End Structure

    ''' <summary>
    ''' Spreads one wage amount over the cost-centre shares of an employment contract, one share per
    ''' entry of in_UvazkyNaPPpoHS, and records each share as a detail row numbered in_Poradie.
    ''' </summary>
    Private Sub NaplnDictRekap(ByRef in_Mzda As tPamMzdyVypocet, in_hs As tHS, in_UvazkyNaPPpoHS As XPCollectionSun(Of tPamPracPomerHS), in_Strediska As List(Of Strediska),
                               in_Mesiac As Integer, in_KodMzdPolozky As String, in_NazovMzdPolozky As String, in_Hodnota As Decimal, in_Poradie As Integer,
                               Optional in_pravid As Decimal = 0, Optional in_nepravid As Decimal = 0, Optional in_Tucne As Boolean = False, Optional ByRef in_ZdravotnaPoist As tZdravPoistovna = Nothing)

        Dim UvazokNaStrediskoPocet As Integer = 0
        Dim PocetPrePerex As Integer = 0
        Dim HodnotaNaUvazok As Decimal = in_Hodnota
        Dim UvazokNaStrediskoHodnota As Decimal = 0
        Dim vsbNepravid As Integer = 0
        ' in_pravid wins when both markers are non-zero: the row is then treated as regular (1),
        ' and it is irregular (2) only when just in_nepravid is set; 0 means neither split column
        ' is filled.
        If in_pravid <> 0 Then
            vsbNepravid = 1 'hodnota
        ElseIf in_nepravid <> 0 Then
            vsbNepravid = 2 'prip plat
        End If

        ' Each share except the last is rounded to cents and subtracted, and the last entry takes
        ' whatever remains, so the shares always add up exactly to in_Hodnota.
        If in_UvazkyNaPPpoHS.Count > 0 Then
            UvazokNaStrediskoPocet = in_UvazkyNaPPpoHS.Count
            PocetPrePerex = UvazokNaStrediskoPocet - 1
            For p As Integer = 0 To PocetPrePerex
                ' Example: 100.00 over shares of 33.333 % and 66.667 % gives round(33.333, 2) =
                ' 33.33 for the first and 100.00 - 33.33 = 66.67 for the last; the last entry's
                ' own percentage is never read.
                If p = PocetPrePerex Then
                    'posledny hs, hodnota zostatok
                    UvazokNaStrediskoHodnota = HodnotaNaUvazok
                Else
                    'vypocet hodnoty a odpocet hodnoty na dalsi perex
                    UvazokNaStrediskoHodnota = Math.Round(in_Hodnota * in_UvazkyNaPPpoHS(p).PercentoUvazkuNaHS / 100, 2, MidpointRounding.AwayFromZero)
                    HodnotaNaUvazok = HodnotaNaUvazok - UvazokNaStrediskoHodnota
                End If
                ' in_Poradie becomes the row number (CisloRiadku), which also decides which
                ' subtotals the amount feeds.
                NaplnJedenRiadokDictRekap(in_UvazkyNaPPpoHS(p).HsUvazok, in_KodMzdPolozky, in_NazovMzdPolozky, UvazokNaStrediskoHodnota, in_Poradie, vsbNepravid, in_Tucne, in_ZdravotnaPoist)
            Next
        Else
            ' A contract with no cost-centre shares books the whole amount on in_hs.
            NaplnJedenRiadokDictRekap(in_hs, in_KodMzdPolozky, in_NazovMzdPolozky, in_Hodnota, in_Poradie, vsbNepravid, in_Tucne, in_ZdravotnaPoist)
        End If
    End Sub
    ''' <summary>
    ''' Adds one amount to the detail row for a cost centre, creating the list or row when missing,
    ''' then adds the same amount to the subtotal rows selected by the row number.
    ''' </summary>
    Private Sub NaplnJedenRiadokDictRekap(in_hs As tHS, in_KodMzdPolozky As String, in_NazovMzdPolozky As String, in_Hodnota As Decimal,
                                          in_CisloRiadku As Integer, Optional in_Nepravidelny As Integer = 0, Optional in_Tucne As Boolean = False, Optional ByVal in_ZdravPoist As tZdravPoistovna = Nothing)

        If DictRekapitulaciaPoUvazkoch.ContainsKey(in_hs.Oid) Then
            'hs existuje
            Dim obj As List(Of Rekapitulacia) = DictRekapitulaciaPoUvazkoch(in_hs.Oid)

            Dim index As Integer = 0
            ' With an insurer given, each health-insurance company gets its own row under the same
            ' code and row number; without one, rows are matched on code and number only.
            If in_ZdravPoist Is Nothing Then
                index = obj.FindIndex(Function(x) x.Skratka = in_KodMzdPolozky And x.CisloRiadku = in_CisloRiadku)
            Else
                index = obj.FindIndex(Function(x) x.Skratka = in_KodMzdPolozky And x.CisloRiadku = in_CisloRiadku And x.ZdravPoistKod = in_ZdravPoist.ZpKodPoistovne)
            End If

            If index < 0 Then
                'riadok neexistuje

                Dim rekap As New Rekapitulacia
                ' A new row starts from the amount rounded to cents, with the same value copied
                ' into the regular or irregular column when in_Nepravidelny is 1 or 2.
                rekap.Hodnota = Math.Round(in_Hodnota, 2, MidpointRounding.AwayFromZero)
                rekap.Skratka = in_KodMzdPolozky
                rekap.Nazov = in_NazovMzdPolozky
                rekap.HS = in_hs
                rekap.CisloRiadku = in_CisloRiadku
                rekap.TucnePismo = in_Tucne
                rekap.Mesiace = MesiaceRekapitulacia
                rekap.Rok = lAktualnyRok
                ' For a per-insurer row the display name is the insurer's name, not
                ' in_NazovMzdPolozky.
                If in_ZdravPoist IsNot Nothing Then
                    'ak naplinam len jednu polozku zdravotka
                    rekap.ZdravPoist = in_ZdravPoist
                    rekap.ZdravPoistKod = in_ZdravPoist.ZpKodPoistovne
                    rekap.Nazov = in_ZdravPoist.Nazov
                Else
                    ' Rows without an insurer get an empty code, so they can never match a lookup
                    ' that includes an insurer code.
                    rekap.ZdravPoistKod = ""
                End If

                Select Case in_Nepravidelny
                    Case 1
                        rekap.HodnotaPravidelne = rekap.Hodnota
                    Case 2
                        rekap.HodnotaNepravidelne = rekap.Hodnota
                End Select

                DictRekapitulaciaPoUvazkoch(in_hs.Oid).Add(rekap)
            Else
                'uvazok existuje
                Dim rekap As Rekapitulacia = DictRekapitulaciaPoUvazkoch(in_hs.Oid)(index)

                ' Later amounts are added unrounded to the existing total, and to the regular or
                ' irregular column chosen by in_Nepravidelny.
                rekap.Hodnota += in_Hodnota

                Select Case in_Nepravidelny
                    Case 1
                        rekap.HodnotaPravidelne += in_Hodnota
                    Case 2
                        rekap.HodnotaNepravidelne += in_Hodnota
                End Select

                ' Storing the row back into the list is what makes the update stick if
                ' Rekapitulacia is a value type.
                DictRekapitulaciaPoUvazkoch(in_hs.Oid)(index) = rekap
            End If
        Else
            'hs neexistuje
            Dim rekap As New Rekapitulacia
            rekap.Hodnota = Math.Round(in_Hodnota, 2, MidpointRounding.AwayFromZero)
            rekap.Skratka = in_KodMzdPolozky
            rekap.Nazov = in_NazovMzdPolozky
            rekap.HS = in_hs
            rekap.CisloRiadku = in_CisloRiadku
            rekap.TucnePismo = in_Tucne
            rekap.Mesiace = MesiaceRekapitulacia
            rekap.Rok = lAktualnyRok
            If in_ZdravPoist IsNot Nothing Then
                'ak naplinam len jednu polozku zdravotka
                rekap.ZdravPoist = in_ZdravPoist
                rekap.ZdravPoistKod = in_ZdravPoist.ZpKodPoistovne
                rekap.Nazov = in_ZdravPoist.Nazov
            Else
                rekap.ZdravPoistKod = ""
            End If

            Select Case in_Nepravidelny
                Case 1
                    rekap.HodnotaPravidelne = rekap.Hodnota
                Case 2
                    rekap.HodnotaNepravidelne = rekap.Hodnota
            End Select

            Dim lstRekapitulaciaPoUvazkoch As New List(Of Rekapitulacia)
            lstRekapitulaciaPoUvazkoch.Add(rekap)
            ' First row for this cost centre: a new list is created holding just this row.
            DictRekapitulaciaPoUvazkoch.Add(in_hs.Oid, lstRekapitulaciaPoUvazkoch)
        End If

        ' Row numbers map to subtotal rows by half-open ranges: an amount on rows 10–139 adds to
        ' income total 140, while rows 140, 210 and the other total numbers are outside every
        ' range, so they never roll up further.
        If in_CisloRiadku >= 10 AndAlso in_CisloRiadku < 140 Then NaplnSumaPrijemDictRekap(in_hs, "Prijmy", "P R Í J M Y   S P O L U", in_Hodnota, 140, 0, True)
        ' Employee health rows 180–209 feed 210, the employee insurance total 340 and the grand
        ' employee total 370. Example: 30.00 on row 190 adds 30.00 to each of the three.
        If in_CisloRiadku >= 180 AndAlso in_CisloRiadku < 210 Then
            NaplnSumaPrijemDictRekap(in_hs, "M103", "Zdravotné poistenie zamestnanec spolu", in_Hodnota, 210, 0, True)
            NaplnSumaPrijemDictRekap(in_hs, "M999", "Poistenie zamestnanec", in_Hodnota, 340, in_Nepravidelny, True)
            NaplnSumaPrijemDictRekap(in_hs, "CelkomZnec", "C E L K O M   POISTNÉ ZAMESTNANEC", in_Hodnota, 370, in_Nepravidelny, True)
        End If
        ' Employee social rows 230–279 feed 280 and, like health, also 340 and 370; rows 290–339
        ' feed 340 and 370, and rows 350–369 feed only 370.
        If in_CisloRiadku >= 230 AndAlso in_CisloRiadku < 280 Then
            NaplnSumaPrijemDictRekap(in_hs, "SocPoiZnec", "Sociálne poistenie zamestnanec", in_Hodnota, 280, in_Nepravidelny, False)
            NaplnSumaPrijemDictRekap(in_hs, "M999", "Poistenie zamestnanec", in_Hodnota, 340, in_Nepravidelny, True)
            NaplnSumaPrijemDictRekap(in_hs, "CelkomZnec", "C E L K O M   POISTNÉ ZAMESTNANEC", in_Hodnota, 370, in_Nepravidelny, True)
        End If
        If in_CisloRiadku >= 290 AndAlso in_CisloRiadku < 340 Then
            NaplnSumaPrijemDictRekap(in_hs, "M999", "Poistenie zamestnanec", in_Hodnota, 340, in_Nepravidelny, True)
            NaplnSumaPrijemDictRekap(in_hs, "CelkomZnec", "C E L K O M   POISTNÉ ZAMESTNANEC", in_Hodnota, 370, in_Nepravidelny, True)
        End If
        If in_CisloRiadku >= 350 AndAlso in_CisloRiadku < 370 Then NaplnSumaPrijemDictRekap(in_hs, "CelkomZnec", "C E L K O M   POISTNÉ ZAMESTNANEC", in_Hodnota, 370, in_Nepravidelny, True)
        ' Employer rows follow the same cascade: health 410–429 feeds 430, social 440–519 feeds
        ' 520, and both, like 530–609, feed 610 and then 640; rows 620–639 feed only 640.
        If in_CisloRiadku >= 410 AndAlso in_CisloRiadku < 430 Then
            NaplnSumaPrijemDictRekap(in_hs, "M107", "Zdravotné poistenie zamestnávateľ spolu", in_Hodnota, 430, 0, True)
            NaplnSumaPrijemDictRekap(in_hs, "PoistneZtel", "Poistné zamestnávateľ", in_Hodnota, 610, in_Nepravidelny, True)
            NaplnSumaPrijemDictRekap(in_hs, "CelkomZtel", "C E L K O M poistné zamestnávateľ", in_Hodnota, 640, in_Nepravidelny, True)
        End If
        If in_CisloRiadku >= 440 AndAlso in_CisloRiadku < 520 Then
            NaplnSumaPrijemDictRekap(in_hs, "SocPoistZtel", "Sociálna poisťovňa zamestnávateľ", in_Hodnota, 520, in_Nepravidelny, True)
            NaplnSumaPrijemDictRekap(in_hs, "PoistneZtel", "Poistné zamestnávateľ", in_Hodnota, 610, in_Nepravidelny, True)
            NaplnSumaPrijemDictRekap(in_hs, "CelkomZtel", "C E L K O M poistné zamestnávateľ", in_Hodnota, 640, in_Nepravidelny, True)
        End If
        If in_CisloRiadku >= 530 AndAlso in_CisloRiadku < 610 Then
            NaplnSumaPrijemDictRekap(in_hs, "PoistneZtel", "Poistné zamestnávateľ", in_Hodnota, 610, in_Nepravidelny, True)
            NaplnSumaPrijemDictRekap(in_hs, "CelkomZtel", "C E L K O M poistné zamestnávateľ", in_Hodnota, 640, in_Nepravidelny, True)
        End If
        If in_CisloRiadku >= 620 AndAlso in_CisloRiadku < 640 Then NaplnSumaPrijemDictRekap(in_hs, "CelkomZtel", "C E L K O M poistné zamestnávateľ", in_Hodnota, 640, in_Nepravidelny, True)
        ' Advance-tax rows 700–729 add to 730, to tax minus bonus at 790, and to the net tax
        ' transfer at 820.
        If in_CisloRiadku >= 700 AndAlso in_CisloRiadku < 730 Then
            NaplnSumaPrijemDictRekap(in_hs, "Preddavok", "PREDDAVKOVÁ DAŇ", in_Hodnota, 730, 0, True)
            NaplnSumaPrijemDictRekap(in_hs, "PreddDan-DB", "Preddavková daň - Daňový bónus", in_Hodnota, 790, 0, True)
            NaplnSumaPrijemDictRekap(in_hs, "OdvodDane", "Preddavková daň - Daň.bónus - bonus na úroky - Zamest. prémie", in_Hodnota, 820, 0, True)
        End If
        ' Tax-bonus rows are subtracted from 790 and 820. Example: tax 50.00 on row 700 and bonus
        ' 20.00 on row 760 give 730 = 50.00, 780 = 20.00, 790 = 30.00 and 820 = 30.00.
        If in_CisloRiadku >= 750 AndAlso in_CisloRiadku < 780 Then
            NaplnSumaPrijemDictRekap(in_hs, "DBspolu", "Daňový bonus spolu", in_Hodnota, 780, 0, True)
            NaplnSumaPrijemDictRekap(in_hs, "PreddDan-DB", "Preddavková daň - Daňový bónus", in_Hodnota * -1, 790, 0, True)
            NaplnSumaPrijemDictRekap(in_hs, "OdvodDane", "Preddavková daň - Daň.bónus - bonus na úroky - Zamest. prémie", in_Hodnota * -1, 820, 0, True)
        End If
        ' Rows 800–819 only reduce 820; continuing the example, 5.00 on row 810 leaves 820 at
        ' 25.00.
        If in_CisloRiadku >= 800 AndAlso in_CisloRiadku < 820 Then NaplnSumaPrijemDictRekap(in_hs, "OdvodDane", "Preddavková daň - Daň.bónus - bonus na úroky - Zamest. prémie", in_Hodnota * -1, 820, 0, True)
    End Sub
    ''' <summary>
    ''' Adds an amount to one subtotal row of a cost centre in DictPrijemPoUvazkoch, creating the
    ''' list or row when missing; it never calls back into the rollup, so subtotals are not counted
    ''' twice.
    ''' </summary>
    Private Sub NaplnSumaPrijemDictRekap(in_hs As tHS, in_KodMzdPolozky As String, in_NazovMzdPolozky As String, in_Hodnota As Decimal,
                                         in_CisloRiadku As Integer, Optional in_Nepravidelny As Integer = 0, Optional in_Tucne As Boolean = False)

        If DictPrijemPoUvazkoch.ContainsKey(in_hs.Oid) Then
            'hs existuje
            Dim obj As List(Of Rekapitulacia) = DictPrijemPoUvazkoch(in_hs.Oid)

            ' Subtotals have no insurer split, so all insurers' amounts for the same code and row
            ' number add into one row.
            Dim index As Integer = obj.FindIndex(Function(x) x.Skratka = in_KodMzdPolozky And x.CisloRiadku = in_CisloRiadku)

            If index < 0 Then
                'riadok neexistuje

                Dim rekap As New Rekapitulacia
                rekap.Hodnota = Math.Round(in_Hodnota, 2, MidpointRounding.AwayFromZero)
                rekap.Skratka = in_KodMzdPolozky
                rekap.Nazov = in_NazovMzdPolozky
                rekap.HS = in_hs
                rekap.CisloRiadku = in_CisloRiadku
                rekap.TucnePismo = in_Tucne
                rekap.Mesiace = MesiaceRekapitulacia
                rekap.Rok = lAktualnyRok

                Select Case in_Nepravidelny
                    Case 1
                        rekap.HodnotaPravidelne = rekap.Hodnota
                    Case 2
                        rekap.HodnotaNepravidelne = rekap.Hodnota
                End Select

                DictPrijemPoUvazkoch(in_hs.Oid).Add(rekap)
            Else
                'uvazok existuje
                Dim rekap As Rekapitulacia = DictPrijemPoUvazkoch(in_hs.Oid)(index)

                ' Only Hodnota grows here: the regular and irregular columns keep whatever the
                ' first contribution set, and later amounts are added unrounded.
                rekap.Hodnota += in_Hodnota

                DictPrijemPoUvazkoch(in_hs.Oid)(index) = rekap
            End If
        Else
            'hs neexistuje
            Dim rekap As New Rekapitulacia
            rekap.Hodnota = Math.Round(in_Hodnota, 2, MidpointRounding.AwayFromZero)
            rekap.Skratka = in_KodMzdPolozky
            rekap.Nazov = in_NazovMzdPolozky
            rekap.HS = in_hs
            rekap.CisloRiadku = in_CisloRiadku
            rekap.TucnePismo = in_Tucne
            rekap.Mesiace = MesiaceRekapitulacia
            rekap.Rok = lAktualnyRok

            Select Case in_Nepravidelny
                Case 1
                    rekap.HodnotaPravidelne = rekap.Hodnota
                Case 2
                    rekap.HodnotaNepravidelne = rekap.Hodnota
            End Select

            Dim lstRekapitulaciaPoUvazkoch As New List(Of Rekapitulacia)
            lstRekapitulaciaPoUvazkoch.Add(rekap)
            DictPrijemPoUvazkoch.Add(in_hs.Oid, lstRekapitulaciaPoUvazkoch)
        End If
    End Sub
    ''' <summary>
    ''' Returns the summed tax base (VymeriavaciZakladDane) of the month's wage records, minus the
    ''' employee levies from BPD and minus the returned premiums of earlier years. When in_PP is
    ''' given, every figure is limited to that employment contract.
    ''' </summary>
    Public Function VypocitajRiadok0Prehladu(ByRef in_UOW As UnitOfWorkEcoSun, in_Mesiac As Integer, in_Rok As Integer, Optional in_PP As tPamPracovnyPomer = Nothing) As Decimal

        Dim mzdyQuery As New XPQuery(Of tPamMzdyVypocet)(in_UOW)

        'sumarizuj mzdové položky M2_903 s kladnou čiastkou
        Dim critPPParamDebet As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=? And {4}>?", "Mesiac", "Rok", "MzdovaPolozka", "Kod", "Ciastka"), in_Mesiac, in_Rok, "M2_903", 0)
        ' The contract filter is added with AND, and the item criteria use the PracovnyPomer
        ' property, not PracPomer.
        If in_PP IsNot Nothing Then critPPParamDebet = GroupOperator.Combine(GroupOperatorType.And, critPPParamDebet, CriteriaOperator.Parse(String.Format("{0}=?", "PracovnyPomer"), in_PP.Oid))

        Dim CAHMCDP_Negativne As Decimal = CDec(in_UOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), critPPParamDebet))

        'sumarizuj mzdové položky M2_903 so zápornou čiastkou
        Dim critPPCreditParam As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=? And {4}<?", "Mesiac", "Rok", "MzdovaPolozka", "Kod", "Ciastka"), in_Mesiac, in_Rok, "M2_903", 0)
        If in_PP IsNot Nothing Then critPPCreditParam = GroupOperator.Combine(GroupOperatorType.And, critPPCreditParam, CriteriaOperator.Parse(String.Format("{0}=?", "PracovnyPomer"), in_PP.Oid))

        Dim CAHMCDP_Pozitivne As Decimal = CDec(in_UOW.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka")), critPPCreditParam))

        'odvody zamestnanca z BPD za mesiac
        Dim critPPParamCredHM As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), in_Mesiac, in_Rok)
        If in_PP IsNot Nothing Then critPPParamCredHM = GroupOperator.Combine(GroupOperatorType.And, critPPParamCredHM, CriteriaOperator.Parse(String.Format("{0}=?", "PracPomer"), in_PP.Oid))

        ' Sum of the five employee levy columns from BPD over the month's wage records, subtracted
        ' in full from the tax base.
        Dim Refundacia As Decimal = CDec(in_UOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}+{1}+{2}+{3}+{4})", "SpOdvodBPDZamestnanec",
                                                                                                      "NpOdvodBPDZamestnanec", "PvnOdvodBPDZamestnanec", "ZdravotnePoistenieBPDZamestnanec", "IpOdvodBPDZamestnanec")),
                                                                                                      critPPParamCredHM))

        'vratene poistne z predchadzajucich rokov (zaporne hodnoty)
        Dim critVratenePoistne As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}<?", "Mesiac", "Rok", "VratenePoistneZPredchRokovZamestnanec"), in_Mesiac, in_Rok, 0)
        If in_PP IsNot Nothing Then critVratenePoistne = GroupOperator.Combine(GroupOperatorType.And, critVratenePoistne, CriteriaOperator.Parse(String.Format("{0}=?", "PracPomer"), in_PP.Oid))

        ' The filter keeps only negative amounts, so this sum is zero or negative, and subtracting
        ' it raises the result.
        Dim VratenePoistneZPredchRokov As Decimal = CDec(in_UOW.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "VratenePoistneZPredchRokovZamestnanec")), critVratenePoistne))

        'mzdy za mesiac a rok
        Dim mzdyZaObdobie = (From mzda In mzdyQuery
                             Where mzda.Rok = in_Rok AndAlso mzda.Mesiac = in_Mesiac
                             Select mzda.Rok, mzda.Mesiac, mzda.PracPomer, mzda.VymeriavaciZakladDane, mzda.Dan, mzda.RocneZuctovanieDane,
                                    mzda.DanovyBonus, mzda.DanovyBonusRZD, mzda.M3_964, mzda.ZamestnaneckaPremia, mzda.OslobodeneZP14Plat).ToList

        ' Stays 0 when the month has no wage records.
        Dim HodnotaVypocetRiadok0Prehlad As Decimal = 0
        If mzdyZaObdobie.Count > 0 Then
            If in_PP IsNot Nothing Then
                ' The month's records are loaded once and narrowed to the contract in memory.
                ' Example: a tax base of 2000.00, levies of 100.00 and returned premiums of -30.00
                ' give 2000.00 - 100.00 - (-30.00) = 1930.00.
                HodnotaVypocetRiadok0Prehlad = mzdyZaObdobie.Where(Function(p) p.PracPomer.Oid = in_PP.Oid).Sum(Function(x) x.VymeriavaciZakladDane) - Refundacia - VratenePoistneZPredchRokov
            Else
                HodnotaVypocetRiadok0Prehlad = mzdyZaObdobie.Sum(Function(x) x.VymeriavaciZakladDane) - Refundacia - VratenePoistneZPredchRokov
            End If
        End If

        Return HodnotaVypocetRiadok0Prehlad

    End Function
    ''' <summary>
    ''' Marks every tPamMzdyRecapitulacia record loaded into the unit of work as deleted.
    ''' </summary>
    Public Sub VymazCeluRekapitulaciu()

        ' vymaz cely dokument z uow
        Dim rekapitulaciaColl As New XPCollectionSun(Of tPamMzdyRekapitulacia)(uow, True)

        If rekapitulaciaColl IsNot Nothing Then
            Dim rekap As tPamMzdyRekapitulacia
            Dim pocet As Integer = rekapitulaciaColl.Count
            ' The count is taken before the loop, and each pass deletes the current first item,
            ' which relies on Delete removing the object from the collection.
            For i As Integer = pocet To 1 Step -1
                rekap = rekapitulaciaColl(0)
                rekap.Delete()
            Next
        End If
    End Sub
    ''' <summary>
    ''' Creates, saves and collects one database row for the current month, year and cost centre.
    ''' cisloRiadku is first raised by 1 + in_Poradie, so with cisloRiadku at 5 and in_Poradie 9 the
    ''' row gets number 15.
    ''' </summary>
    Private Sub NaplnJedenRiadok(ByVal skratka As String, ByVal nazov As String, Optional ByVal hodnota As Decimal = 0, Optional ByVal hodnotaPravidelne As Decimal = 0, Optional ByVal hodnotaNepravidelne As Decimal = 0, Optional ByVal tucnePismo As Boolean = False, Optional in_Poradie As Integer = 0)

        ' daj riadky do dokumentu ------------------------------------
        cisloRiadku += 1 + in_Poradie

        ' uow must actually be a UnitOfWorkEcoSun; otherwise CType throws before any row is
        ' created.
        Dim eRiadok As New tPamMzdyRekapitulacia(CType(uow, UnitOfWorkEcoSun)) With {.Mesiac = lAktualnyMesiac, .Rok = lAktualnyRok, .HS = lStredisko, .HSSkupina = lSkupinaStrediska,
                                                            .CisloRiadku = cisloRiadku, .Mesiace = MesiaceRekapitulacia, .Strediska = StrediskaRekapitulacia,
                                                            .PracovnePomery = PracPomeryRakpitulacia, .Skratka = skratka, .Nazov = nazov}

        ' hodnoty
        If hodnota <> 0 Then eRiadok.Hodnota = hodnota
        ' Zero values are left unset, so those properties keep the row's default rather than being
        ' written as 0.
        If hodnotaPravidelne <> 0 Then eRiadok.HodnotaPravidelne = hodnotaPravidelne
        If hodnotaNepravidelne <> 0 Then eRiadok.HodnotaNepravidelne = hodnotaNepravidelne

        ' tučné písmo
        eRiadok.TucnePismo = tucnePismo

        'zapíš do databázy
        eRiadok.Save()

        'add object to collection
        rekapitulaciaCollection.Add(eRiadok)

    End Sub
    ''' <summary>
    ''' Recomputes the employer report for every social-insurance record in the unit of work.
    ''' </summary>
    Public Sub PrepocitajOdvodyDoSP()
        Dim vysql As New VypocetVykazuSP(uow)

        Dim spColl As New XPCollectionSunDisplay(uow, GetType(tSocPoistovna))
        ' For each insurer the regular report, with batch character Nová, runs before the
        ' irregular one.
        For Each sp As tSocPoistovna In spColl
            vysql.VypocetVykazZamestnavatelPravidelny(sp, enumCharakterDavky.Nová)
            vysql.VypocetVykazZamestnavatelNepravidelny(sp)
        Next
    End Sub

End Class
