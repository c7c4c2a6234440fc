' Builds one tDennik line from an XML item node inside the caller's unit of work. The new line is
' attached to an existing tDennikDoklad and copies its date. Text fields come from child elements,
' and a two-letter rate code is cut from F_CZAK. The amount in Hodnota goes to MaDat when Uct_Md
' is filled and to Dal when Uct_Dal is filled. Each side then picks a tUcetAnalytika, and for 501
' accounts also a tHS, from hard-coded numbers chosen by the source account prefix, the two
' letters of lDruhs and the rate code. Nothing here commits luow.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class ImportIneXml_BankaPPS
    Inherits bXtraForm


    ''' <summary>
    ''' Returns a new tDennik created in luow. Preconditions: listDataPackPolozka0 must have a
    ''' Naz_Pol child, lDruhs must be at least two characters long, and any filled Uct_Md or Uct_Dal
    ''' must be at least three characters long. Otherwise the XmlNode indexer returns Nothing and
    ''' InnerText throws, or Substring throws ArgumentOutOfRangeException. Any field that no branch
    ''' below reaches keeps the value the tDennik constructor gave it, so a caller may receive a
    ''' line with an amount but no Ucet or HS.
    ''' </summary>
    Private Function VytvorPolozkuXmlDennik(ByVal luow As UnitOfWorkEcoSun, ByVal listDataPackPolozka0 As System.Xml.XmlNode, ByVal lDennikHlavicka As tDennikDoklad, ByVal lDruhs As String) As tDennik
        Dim vDennikPolozka As tDennik = Nothing
        ' The default "AA" matches none of the rate cases further down. So when Var_Sym is
        ' present, or F_CZAK is missing or too short, the 501 branches assign neither Ucet nor HS.
        Dim SAZBA_DPH As String = "AA"

        ' The line is created through luow, so it belongs to that unit of work and is persisted
        ' only when the caller commits it. lDennikHlavicka should come from the same luow, since
        ' XPO does not let persistent objects reference objects held by another session.
        vDennikPolozka = New tDennik(luow)
        ' The key is set here instead of being left to the store, so each call yields a distinct
        ' Oid even before luow is committed.
        vDennikPolozka.Oid = Guid.NewGuid
        vDennikPolozka.DennikDoklad = lDennikHlavicka
        ' Naz_Pol is read without a Nothing check, so an item without that element stops the whole
        ' method with a NullReferenceException.
        vDennikPolozka.Poznamka = listDataPackPolozka0("Naz_Pol").InnerText

        ' Var_Sym takes priority. When it is present, F_CZAK and F_SPZ are not read at all, and
        ' SAZBA_DPH keeps "AA".
        If listDataPackPolozka0("Var_Sym") IsNot Nothing Then : vDennikPolozka.Poznamka2 = listDataPackPolozka0("Var_Sym").InnerText
        Else
            If listDataPackPolozka0("F_CZAK") IsNot Nothing Then  'ak je faktura CZAK nacitavaj z OR a doplnime account name F_SPZ
                vDennikPolozka.Poznamka2 = listDataPackPolozka0("F_CZAK").InnerText.Trim()
                ' The rate code is the first two characters of the trimmed F_CZAK, but only when
                ' the trimmed text is longer than two characters. Example: " KS-77 " trims to
                ' "KS-77", whose length 5 exceeds 2, so SAZBA_DPH becomes "KS". A bare "KS" has
                ' length 2, so SAZBA_DPH stays "AA".
                SAZBA_DPH = If((listDataPackPolozka0("F_CZAK").InnerText.Trim().Length > 2), listDataPackPolozka0("F_CZAK").InnerText.Trim().Substring(0, 2), "AA")
                ' F_SPZ is appended with a ".." separator after the already trimmed F_CZAK.
                ' Example: F_CZAK "KB123" and F_SPZ "ABC" give Poznamka2 "KB123..ABC". Without
                ' F_SPZ, Poznamka2 is just "KB123".
                If listDataPackPolozka0("F_SPZ") IsNot Nothing Then : vDennikPolozka.Poznamka2 = vDennikPolozka.Poznamka2 & ".." & listDataPackPolozka0("F_SPZ").InnerText.Trim() : End If 'Poznamka2 z code aj name
            End If

        End If

        ' The line always takes the header's date. No date element of the item node is read here.
        vDennikPolozka.Datum = lDennikHlavicka.Datum

        'Debit
        If (listDataPackPolozka0("Uct_Md") IsNot Nothing) AndAlso listDataPackPolozka0("Uct_Md").InnerText.IsNotEmpty Then
            ' The same Hodnota text feeds both MaDat here and Dal in the credit block.
            ' Convert.ToDecimal(String) parses with the current culture, so the text produced by
            ' ChrTran must fit that culture's number format. An empty or non-numeric Hodnota
            ' raises FormatException, and a missing Hodnota element raises NullReferenceException.
            vDennikPolozka.MaDat = Convert.ToDecimal(ChrTran(listDataPackPolozka0("Hodnota").InnerText, ".", ","))

            ' The first letter of lDruhs picks the account tables: "P" and "V" have tables below.
            ' For any other letter only MaDat is set, and Ucet is left untouched.
            If lDruhs.Substring(0, 1) = "P" Then
                'Account 112108 Bank current account - PVZ
                If (listDataPackPolozka0("Uct_Md").InnerText.Substring(0, 3) = "112") Then
                    ' A debit on a 112 account under "P" maps the second letter of lDruhs to a 132
                    ' analytic account. Example: lDruhs "PK" gives 132101. An unknown second
                    ' letter falls back to 132000. Substring(1, 1) needs lDruhs to have at least
                    ' two characters.
                    Select Case lDruhs.Substring(1, 1)
                        Case "M"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132108"))
                        Case "K"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132101"))
                        Case "R"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132105"))
                        Case "O"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132103"))
                        Case Else
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132000"))
                    End Select
                End If
                'Account 111101 Cash desk CZ
                If (listDataPackPolozka0("Uct_Md").InnerText.Substring(0, 3) = "111") Then
                    ' A debit on a 111 account under "P" maps the second letter to a 131 analytic
                    ' account. Example: "PO" gives 131103, and an unknown letter gives 131000. The
                    ' 112 and 111 prefixes exclude each other, so at most one of the two blocks
                    ' assigns Ucet. Any other prefix leaves Ucet unset.
                    Select Case lDruhs.Substring(1, 1)
                        Case "M"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131100"))
                        Case "K"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131101"))
                        Case "R"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131105"))
                        Case "O"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131103"))
                        Case Else
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131000"))
                    End Select
                End If
            End If

            ' Under "V" the debit side handles only the 501 and 112 prefixes. A debit on 111, or
            ' on any other prefix, gets an amount but no account from this method.
            If lDruhs.Substring(0, 1) = "V" Then
                ' For a 501 debit the lookup has two levels. The second letter of lDruhs picks a
                ' table, and SAZBA_DPH then picks an account and HS pair from it.
                If (listDataPackPolozka0("Uct_Md").InnerText.Substring(0, 3) = "501") Then
                    ' A known second letter whose table has no entry for the current rate code
                    ' (including the default "AA") assigns nothing. This differs from the Case
                    ' Else below, which always assigns 504000.
                    Select Case lDruhs.Substring(1, 1)
                        Case "M"
                            ' The "M" table pairs each rate code with an account and an HS number.
                            ' Example: lDruhs "VM" with SAZBA_DPH "MZ" gives Ucet 504100 and HS
                            ' 0009. "KG" or "MG" gives 50112 with HS 0010.
                            Select Case SAZBA_DPH
                                Case "MB", "MP", "OB"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MZ", "MS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "MI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "KB", "KP"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KS", "KZ"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "KG", "MG"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50112"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "OR"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                            End Select
                        ' The "K" table lists the same codes as the "M" table, but the pairs do
                        ' not all match. Here "MI" looks up 50110 rather than 501100, and "MS" has
                        ' its own entry that looks up 5041000.
                        Case "K"
                            ' Example: lDruhs "VK", F_CZAK "KS-77" and a Uct_Md starting with 501
                            ' give SAZBA_DPH "KS", then Ucet 504101 and HS 0009.
                            Select Case SAZBA_DPH
                                Case "KB", "KP"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KS", "KZ"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "KG", "MG"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50112"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "MB", "MP", "OB"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MZ"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "MI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "OR"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MS"
                                    ' This entry only applies to "MS" under the "K" table. Under
                                    ' "M", "R" and "O", "MS" shares the "MZ" pair of 504100 and
                                    ' 0009.
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "5041000"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                            End Select
                        ' The "R" table gives the same code-to-pair results as the "M" table.
                        ' Listing "KZ" before "KS" changes nothing, because a Select Case matches
                        ' on value, not on position.
                        Case "R"
                            Select Case SAZBA_DPH
                                Case "MB", "MP", "OB"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MZ", "MS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "MI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "KB", "KP"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KZ", "KS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "KG", "MG"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50112"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "OR"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                            End Select
                        ' The "O" table also gives the same results as the "M" table, only in a
                        ' different case order. Because all its cases are distinct, the order of
                        ' the entries does not affect which pair is chosen.
                        Case "O"
                            Select Case SAZBA_DPH
                                Case "MB", "MP", "OB"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MZ", "MS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "MI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "KB", "KP"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KG", "MG"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50112"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "OR"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KZ", "KS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                            End Select
                        ' Any second letter other than M, K, R or O ignores the rate code
                        ' entirely.
                        Case Else
                            ' Only Ucet is set in this fallback, so HS stays at its constructor
                            ' value.
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504000"))
                    End Select
                End If
                'Account 112108 Bank current account - PVZ
                If (listDataPackPolozka0("Uct_Md").InnerText.Substring(0, 3) = "112") Then
                    ' A 112 debit under "V" uses the same second-letter mapping and 132000
                    ' fallback as the "P" debit block. Example: "VR" gives 132105.
                    Select Case lDruhs.Substring(1, 1)
                        Case "M"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132108"))
                        Case "K"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132101"))
                        Case "R"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132105"))
                        Case "O"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132103"))
                        Case Else
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132000"))
                    End Select
                End If
            End If

        End If
        'Credit
        If (listDataPackPolozka0("Uct_Dal") IsNot Nothing) AndAlso listDataPackPolozka0("Uct_Dal").InnerText.IsNotEmpty Then
            ' Dal gets the same amount as MaDat would. If both Uct_Md and Uct_Dal are filled, the
            ' line carries the amount on both sides. The credit block runs last, so any Ucet or HS
            ' it assigns replaces what the debit block chose. An HS set only by the debit side
            ' survives when the credit side sets only Ucet.
            vDennikPolozka.Dal = Convert.ToDecimal(ChrTran(listDataPackPolozka0("Hodnota").InnerText, ".", ","))

            ' Under "P" the credit side checks 111 before 112, the reverse of the debit order. The
            ' prefixes exclude each other, so the order does not change the result, and the
            ' mappings match the debit ones.
            If lDruhs.Substring(0, 1) = "P" Then
                'Account 111101 Cash desk CZ
                If (listDataPackPolozka0("Uct_Dal").InnerText.Substring(0, 3) = "111") Then
                    ' Example: lDruhs "PR" with a Uct_Dal starting with 111 gives 131105. An
                    ' unknown second letter gives 131000.
                    Select Case lDruhs.Substring(1, 1)
                        Case "M"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131100"))
                        Case "K"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131101"))
                        Case "R"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131105"))
                        Case "O"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131103"))
                        Case Else
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131000"))
                    End Select
                End If
                'Account 112108 Bank current account - PVZ
                If (listDataPackPolozka0("Uct_Dal").InnerText.Substring(0, 3) = "112") Then
                    ' A 112 credit under "P" maps M, K, R and O to 132108, 132101, 132105 and
                    ' 132103, falling back to 132000.
                    Select Case lDruhs.Substring(1, 1)
                        Case "M"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132108"))
                        Case "K"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132101"))
                        Case "R"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132105"))
                        Case "O"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132103"))
                        Case Else
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132000"))
                    End Select
                End If
            End If

            ' Under "V" the credit side handles 112 and 501. Other credit prefixes set Dal only.
            If lDruhs.Substring(0, 1) = "V" Then
                'Account 112108 Bank current account - PVZ
                If (listDataPackPolozka0("Uct_Dal").InnerText.Substring(0, 3) = "112") Then
                    ' A 112 credit under "V" maps the second letter exactly as above, except for
                    ' the fallback value on the Case Else.
                    Select Case lDruhs.Substring(1, 1)
                        Case "M"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132108"))
                        Case "K"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132101"))
                        Case "R"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132105"))
                        Case "O"
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "132103"))
                        Case Else
                            ' When the second letter is none of M, K, R or O, this branch looks up
                            ' 131000.
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "131000"))
                    End Select
                End If
                'Account 501101 Consumption of defined costs without VAT
                If (listDataPackPolozka0("Uct_Dal").InnerText.Substring(0, 3) = "501") Then
                    ' For a 501 credit, the tables keyed by second letter and rate code repeat the
                    ' debit tables pair for pair. A change to one side's table has to be made on
                    ' the other as well for debit and credit to stay alike.
                    Select Case lDruhs.Substring(1, 1)
                        Case "M"
                            ' Example: lDruhs "VM" with SAZBA_DPH "MI" gives Ucet 501100 and HS
                            ' 0003. With SAZBA_DPH "AA", no case matches and nothing is assigned.
                            Select Case SAZBA_DPH
                                Case "MB", "MP", "OB"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MZ", "MS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "MI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "KB", "KP"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KS", "KZ"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "KG", "MG"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50112"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "OR"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                            End Select
                        ' As in the debit "K" table, "MI" looks up 50110 and "MS" has its own
                        ' entry that looks up 5041000.
                        Case "K"
                            Select Case SAZBA_DPH
                                Case "KB", "KP"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KS", "KZ"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "KG", "MG"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50112"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "MB", "MP", "OB"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MZ"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "MI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "OR"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "5041000"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                            End Select
                        ' The "R" credit table gives the same pairs as the "M" credit table.
                        ' Example: "KB" gives 504101 with HS 0010.
                        Case "R"
                            Select Case SAZBA_DPH
                                Case "MB", "MP", "OB"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MZ", "MS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "MI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "KB", "KP"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KZ", "KS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "KG", "MG"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50112"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "OR"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                            End Select
                        ' The "O" credit table gives the same pairs as the "M" and "R" tables.
                        ' Example: "KZ" gives 504101 with HS 0009.
                        Case "O"
                            Select Case SAZBA_DPH
                                Case "MB", "MP", "OB"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "MZ", "MS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                                Case "MI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501100"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "KB", "KP"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KG", "MG"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50112"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KI"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "501101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0003"))
                                Case "OR"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "50110"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0010"))
                                Case "KZ", "KS"
                                    vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504101"))
                                    vDennikPolozka.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo" & " = ?", "0009"))
                            End Select
                        ' The fallback for an unknown second letter ignores SAZBA_DPH. It sets
                        ' only Ucet, to 504000, and leaves HS unchanged.
                        Case Else
                            vDennikPolozka.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet" & " = ?", "504000"))
                    End Select
                End If
            End If

        End If

        ' The returned line is tracked by luow but not committed here. The caller decides whether
        ' it is saved together with its header.
        Return vDennikPolozka

    End Function

End Class
End Namespace
