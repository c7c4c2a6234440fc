' Builds one tDennik row from an XML item node inside a Unit of Work, as part of the
' ImportIneXml_LorvezoDen form. The single function copies text fields from the node and the date
' from the given tDennikDoklad header. It then handles each non-empty Uct_Md or Uct_Dal element:
' it stores the Hodnota amount and picks a tUcetAnalytika by matching the account's leading digits
' against the two-letter kind code lDruhs. For 501 accounts it also uses a two-letter prefix cut
' from F_CZAK, which sets a tHS as well. The Uct_Md step runs before the Uct_Dal step, so when
' both are filled the Dal choice of Ucet replaces the Md one. Nothing here commits luow, so the
' row is stored only if that Unit of Work is committed elsewhere.
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pu
    Partial Public Class ImportIneXml_LorvezoDen
        Inherits bXtraForm

#Region " Methods"

        'Function vytvori polozku
        Private Function VytvorPolozkuXmlDennik(ByVal luow As UnitOfWorkEcoSun, ByVal listDataPackPolozka0 As XmlNode, ByVal lDennikHlavicka As tDennikDoklad, ByVal lDruhs As String) As tDennik
            ' Each call creates exactly one new tDennik in luow. lDruhs is read as two letters:
            ' the first selects the P or V rules, and the second (M, K, R, O or any other letter)
            ' selects the target account within a family. Any other first letter leaves Ucet and
            ' HS unset. Every lookup uses FindObject with a single "= ?" parameter, so a code that
            ' is absent from the database yields Nothing rather than an error. Fields that no
            ' branch touches keep whatever default tDennik gives them.
            Dim lDennikPolozka1 As tDennik = Nothing
            Dim lZP As String


            ' AA matches no Case in the 501 tables below, so Ucet and HS stay unset there unless
            ' F_CZAK supplies a listed prefix. Whenever Var_Sym is present, F_CZAK is never read
            ' and lZP keeps this default.
            lZP = "AA"

            ' Passing luow to the constructor ties the new row to that Unit of Work. Every
            ' FindObject below runs in the same one, so the accounts assigned to the row come from
            ' the same session.
            lDennikPolozka1 = New tDennik(luow)

            ' A fresh Guid is assigned explicitly, so each imported row gets a distinct key even
            ' when two nodes carry identical data.
            lDennikPolozka1.Oid = System.Guid.NewGuid()

            ' lDennikHlavicka must not be Nothing, because its Datum is also read unconditionally
            ' a few lines below.
            lDennikPolozka1.DennikDoklad = lDennikHlavicka

            ' Naz_Pol is required. The XmlNode indexer returns Nothing for a missing child
            ' element, and reading InnerText from Nothing throws a NullReferenceException.
            lDennikPolozka1.Poznamka = listDataPackPolozka0("Naz_Pol").InnerText


            ' Var_Sym takes priority over F_CZAK. Only when Var_Sym is absent, not merely empty,
            ' does the F_CZAK/F_SPZ path run. If neither element exists, Poznamka2 is left
            ' untouched.
            If listDataPackPolozka0("Var_Sym") IsNot Nothing Then
                lDennikPolozka1.Poznamka2 = listDataPackPolozka0("Var_Sym").InnerText
            ElseIf listDataPackPolozka0("F_CZAK") IsNot Nothing Then
                ' Trimming keeps surrounding spaces out of both Poznamka2 and the two-letter
                ' prefix taken on the next line.
                lDennikPolozka1.Poznamka2 = listDataPackPolozka0("F_CZAK").InnerText.Trim()
                ' The prefix is the first two characters of the trimmed F_CZAK, but only when that
                ' text is longer than two characters; a value of exactly two characters, such as
                ' MB, yields AA. Example: "  MB1234 " trims to "MB1234", whose length is 6, so lZP
                ' becomes MB.
                lZP = If(listDataPackPolozka0("F_CZAK").InnerText.Trim().Length > 2, listDataPackPolozka0("F_CZAK").InnerText.Trim().Substring(0, 2), "AA")
                ' F_SPZ is appended after a ".." separator; for example, F_CZAK "MB1234" and F_SPZ
                ' "XY" give Poznamka2 "MB1234..XY". lZP is computed from F_CZAK alone and does not
                ' see F_SPZ.
                If listDataPackPolozka0("F_SPZ") IsNot Nothing Then lDennikPolozka1.Poznamka2 = lDennikPolozka1.Poznamka2 & ".." & listDataPackPolozka0("F_SPZ").InnerText.Trim()
            End If
            ' The row always carries the header's date; no date is read from the item node.
            lDennikPolozka1.Datum = lDennikHlavicka.Datum

            ' A missing or empty Uct_Md skips this whole block, leaving MaDat and the Md-based
            ' account choice unset.
            If listDataPackPolozka0("Uct_Md") IsNot Nothing AndAlso listDataPackPolozka0("Uct_Md").InnerText.IsNotEmpty Then
                ' Hodnota is passed through Retazce.ChrTran with "." and "," before
                ' Convert.ToDecimal, which parses using the current culture. Hodnota must exist
                ' and the resulting text must parse, or the call throws. The same amount is used
                ' for Dal below when Uct_Dal is filled.
                lDennikPolozka1.MaDat = Convert.ToDecimal(Retazce.ChrTran(listDataPackPolozka0("Hodnota").InnerText, ".", ","))
                ' From here on, lDruhs must have at least two characters and Uct_Md at least
                ' three. Otherwise Substring(1, 1) and Substring(0, 3) throw
                ' ArgumentOutOfRangeException.
                If lDruhs.Substring(0, 1) = "P" Then
                    ' Or does not short-circuit, so both Substring calls always run. An account
                    ' starting with 112, or with any 5, maps into the 1321xx family. Example:
                    ' lDruhs "PR" with Uct_Md "518300" gives 132105.
                    If listDataPackPolozka0("Uct_Md").InnerText.Substring(0, 3) = "112" Or listDataPackPolozka0("Uct_Md").InnerText.Substring(0, 1) = "5" Then
                        ' The kind letter picks the analytic account. The Else branch catches any
                        ' letter other than M, K, R or O, so a lookup is always made once this
                        ' block is entered.
                        Select Case lDruhs.Substring(1, 1)
                            Case "M"
                                ' Each lookup matches tUcetAnalytika.Ucet exactly against a fixed
                                ' code. NameOf keeps the criteria text in step with the property
                                ' name if it is renamed.
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132108")) 'Meny brutto
                            Case "K"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132101")) 'Čerpania
                            Case "R"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132105")) 'Rezerva
                            Case "O"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132103")) 'Odvod
                            Case Else
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132000"))
                        End Select
                    End If
                    ' Accounts starting with 111 map into the 1311xx family instead. This test
                    ' cannot overlap the 112/5 test above, so at most one of the two assignments
                    ' happens. A P row whose Md account has any other prefix, such as 221, leaves
                    ' Ucet unset. Example: "PK" with "111000" gives 131101.
                    If listDataPackPolozka0("Uct_Md").InnerText.Substring(0, 3) = "111" Then
                        Select Case lDruhs.Substring(1, 1)
                            Case "M"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131100")) 'Meny brutto
                            Case "K"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131101")) 'Čerpania
                            Case "R"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131105")) 'Rezerva
                            Case "O"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131103")) 'Odvod
                            Case Else
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131000"))
                        End Select
                    End If
                End If

                ' The V rules test 501 first and 112 second. These prefixes are disjoint, so their
                ' order does not change the result, and each V row gets at most one Md-based
                ' assignment here.
                If lDruhs.Substring(0, 1) = "V" Then
                    ' For 501 accounts the choice depends on both the kind letter and lZP, and
                    ' each matched Case sets HS as well as Ucet. If lZP matches no Case, both stay
                    ' unset.
                    If listDataPackPolozka0("Uct_Md").InnerText.Substring(0, 3) = "501" Then
                        Select Case lDruhs.Substring(1, 1)
                            Case "M"
                                ' Select Case stops at the first matching Case, so a prefix listed
                                ' twice takes its first entry. Here MI goes to 501100 with HS
                                ' 0003, not to the later 501101 entry.
                                Select Case lZP
                                    ' MB, MP and OB take 504100 with HS 0010, while MZ and MS on
                                    ' the next line take the same account with HS 0009. The HS
                                    ' lookup alone tells these two groups apart.
                                    Case "MB", "MP", "OB" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "MZ", "MS" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    ' The K-prefixed codes mirror the M-prefixed ones, with 504101
                                    ' in place of 504100 and the same HS split between 0010 and
                                    ' 0009.
                                    Case "KB", "KP" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KS", "KZ" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "KN", "MN", "KG", "MG" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50112")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KI", "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "OR" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                End Select
                            ' The K, R and O tables repeat the M table almost entry for entry. A
                            ' mapping change made only here leaves the other tables, including the
                            ' Uct_Dal ones further down, on their old values.
                            Case "K"
                                Select Case lZP
                                    Case "MB", "MP", "OB" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "MZ", "MS" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    ' Under kind K, this is the first MI entry, so MI takes 50110
                                    ' with HS 0003. Under kinds M, R and O, MI takes 501100
                                    ' instead.
                                    Case "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "KB", "KP" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KS", "KZ" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "KN", "MN", "KG", "MG" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50112")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KI", "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "OR" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                End Select
                            Case "R"
                                Select Case lZP
                                    Case "MB", "MP", "OB" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "MZ", "MS" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "KB", "KP" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KS", "KZ" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "KN", "MN", "KG", "MG" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50112")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KI", "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "OR" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                End Select
                            ' The O table lists MI once, lists KI on its own, and puts KZ and KS
                            ' last. Because its Cases are all disjoint, their order has no effect
                            ' on the result.
                            Case "O"
                                Select Case lZP
                                    Case "MB", "MP", "OB" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "MZ", "MS" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "KB", "KP" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KN", "MN", "MG", "KG" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50112")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "OR" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KZ", "KS" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                End Select
                            ' Any kind letter other than M, K, R or O sends a 501 account to
                            ' 504000 without setting HS, whatever lZP holds.
                            Case Else
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504000"))
                        End Select
                    End If
                    ' A V row whose Md account starts with 112 uses the same 1321xx mapping as the
                    ' P rules. For example, "VO" with "112000" gives 132103.
                    If listDataPackPolozka0("Uct_Md").InnerText.Substring(0, 3) = "112" Then
                        Select Case lDruhs.Substring(1, 1)
                            Case "M"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132108")) 'Meny brutto
                            Case "K"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132101")) 'Čerpania
                            Case "R"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132105")) 'Rezerva
                            Case "O"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132103")) 'Odvod
                            Case Else
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132000"))
                        End Select
                    End If
                End If
            End If

            ' This block runs after the Uct_Md block and writes the same Ucet property. When both
            ' elements are filled and the Dal prefix matches a rule, the Dal account replaces the
            ' Md one. An HS set earlier is kept unless a Dal 501 rule sets it again.
            If listDataPackPolozka0("Uct_Dal") IsNot Nothing AndAlso listDataPackPolozka0("Uct_Dal").InnerText.IsNotEmpty Then
                ' Dal receives the same Hodnota that MaDat gets above, so a node with both Uct_Md
                ' and Uct_Dal filled carries the amount on both sides.
                lDennikPolozka1.Dal = Convert.ToDecimal(Retazce.ChrTran(listDataPackPolozka0("Hodnota").InnerText, ".", ","))
                ' Unlike the Md side, the P rules here test only 111 and 112. A Dal account
                ' starting with 5 leaves Ucet as it already was.
                If (lDruhs.Substring(0, 1) = "P") Then
                    ' Example: "PM" with Uct_Dal "111200" gives 131100. The 112 test below is
                    ' disjoint from this one, so only one of the two can assign.
                    If listDataPackPolozka0("Uct_Dal").InnerText.Substring(0, 3) = "111" Then
                        Select Case lDruhs.Substring(1, 1)
                            Case "M"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131100")) 'Meny brutto
                            Case "K"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131101")) 'Čerpania
                            Case "R"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131105")) 'Rezerva
                            Case "O"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131103")) 'Odvod
                            Case Else
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131000"))
                        End Select
                    End If
                    If listDataPackPolozka0("Uct_Dal").InnerText.Substring(0, 3) = "112" Then
                        Select Case lDruhs.Substring(1, 1)
                            Case "M"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132108")) 'Meny brutto
                            Case "K"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132101")) 'Čerpania
                            Case "R"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132105")) 'Rezerva
                            Case "O"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132103")) 'Odvod
                            Case Else
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132000"))
                        End Select
                    End If
                End If
                ' The same length rules apply as on the Md side: lDruhs needs two characters and
                ' Uct_Dal needs three, or Substring throws.
                If (lDruhs.Substring(0, 1) = "V") Then
                    If listDataPackPolozka0("Uct_Dal").InnerText.Substring(0, 3) = "112" Then
                        Select Case lDruhs.Substring(1, 1)
                            Case "M"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132108")) 'Meny brutto
                            Case "K"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132101")) 'Čerpania
                            Case "R"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132105")) 'Rezerva
                            Case "O"
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "132103")) 'Odvod
                            Case Else
                                ' In this V 112 mapping, an unlisted kind letter falls back to
                                ' 131000, whereas the other 112 mappings in this function fall
                                ' back to 132000.
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "131000"))
                        End Select
                    End If


                    ' Dal 501 accounts follow the Md 501 tables, except that KN and MN are not
                    ' listed here. Those two prefixes therefore leave Ucet and HS untouched on
                    ' this side.
                    If listDataPackPolozka0("Uct_Dal").InnerText.Substring(0, 3) = "501" Then
                        Select Case lDruhs.Substring(1, 1)
                            Case "M"
                                ' As on the Md side, MI appears twice and the first entry wins. MI
                                ' takes 501100 with HS 0003 under kinds M, R and O, and 50110
                                ' under kind K.
                                Select Case lZP
                                    Case "MB", "MP", "OB" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "MZ", "MS" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "KB", "KP" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KS", "KZ" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    ' Example: "VM" with Uct_Dal "501000" and F_CZAK "MG77" gives
                                    ' lZP MG. Ucet then becomes the 50112 record and HS the 0010
                                    ' record.
                                    Case "KG", "MG" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50112")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KI", "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "OR" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                End Select
                            Case "K"
                                Select Case lZP
                                    Case "MB", "MP", "OB" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "MZ", "MS" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "KB", "KP" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KS", "KZ" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "KG", "MG" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50112")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KI", "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "OR" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                End Select
                            Case "R"
                                Select Case lZP
                                    Case "MB", "MP", "OB" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "MZ", "MS" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "KB", "KP" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KS", "KZ" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "KG", "MG" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50112")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KI", "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "OR" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                End Select
                            Case "O"
                                Select Case lZP
                                    Case "MB", "MP", "OB" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "MZ", "MS" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501100")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "KB", "KP" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KS", "KZ" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0009"))
                                    Case "KG", "MG" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50112")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                    Case "KI", "MI" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "501101")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0003"))
                                    Case "OR" : lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "50110")) : lDennikPolozka1.HS = luow.FindObject(Of tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tHS.Cislo)), "0010"))
                                End Select
                            ' An unlisted kind letter again sends the account to 504000, with no
                            ' HS set.
                            Case Else
                                lDennikPolozka1.Ucet = luow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUcetAnalytika.Ucet)), "504000"))
                        End Select
                    End If
                End If

            End If

            ' The returned object is only registered in luow. If that Unit of Work is never
            ' committed, the row is not stored.
            Return lDennikPolozka1
        End Function

#End Region

    End Class

End Namespace
