' Fills the filter controls of a payroll bank-transfer print form and builds filter criteria from
' what the user picks. PoShowGroup skips all its work when UzInitializoval is True. Otherwise it
' opens a unit of work, binds the own organization's bank accounts to a lookup, and fills two
' checked combo boxes. One lists the cost centres (HS) found in payroll calculations for
' lMesiac/lRok. The other lists banks that get account payouts in that period. The helpers turn
' chosen HS Oids into DevExpress criteria for the main data, the other data, or a single generated
' HS.
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits TlacakSelneRix



    Public Overrides Sub PoShowGroup()
        If UzInitializoval = False Then
            MyBase.PoShowGroup()

            ' The lookup binding and both queries below use this unit of work, so their objects
            ' come from one session.
            Uow = New UnitOfWorkSelneRix(CType(oAplikaciaWin, AplikaciaWin).AplikaciaData)

            ' do slovníkov (hs , UC)
            Dim organizacia As tOrganizacia = CType(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.VlastnaOrganizaciaFromUnit(Uow)

            BindXpoLookup(BLookUpEditXnoUcet, "IBANformat", organizacia.BankoveUcty, "BankovyUcetOdkial!", {String.Format("{0}", "IBANformat"), String.Format("{0}.{1}", "BankUstav", "SWIFT")}, Nothing, 0)

            Dim mzdyVypocet = New DevExpress.Xpo.XPQuery(Of tPamMzdyVypocet)(Uow)
            ' Only calculations whose employment parameters have an HS assigned are kept, so the
            ' Oid projection below never dereferences a missing HS.
            Dim poc = From c In mzdyVypocet Where c.Mesiac = lMesiac AndAlso c.Rok = lRok AndAlso c.PracPomer.Parametre.HS IsNot Nothing

            ' ToList runs before Distinct, so duplicates are removed in memory after one Oid per
            ' calculation row has been loaded.
            Dim HSOidsList As List(Of Guid) = poc.Select(Function(c) c.PracPomer.Parametre.HS.Oid).ToList().Distinct().ToList()
            ' Each Oid is resolved lazily in the same unit of work. An Oid with no matching object
            ' yields Nothing, and the next line drops those before sorting by name.
            Dim HSlist As IEnumerable(Of tHS) = HSOidsList.Select(Function(oid) Uow.GetObjectByKey(Of tHS)(oid))
            Dim ZoznamHS As List(Of tHS) = HSlist.Where(Function(hs) hs IsNot Nothing).OrderBy(Function(hs) hs.Nazov).ToList()

            If ZoznamHS IsNot Nothing Then
                If ZoznamHS.Count > 0 Then
                    For Each hs As tHS In ZoznamHS
                        BCheckedComboBoxEditStredisko.Properties.Items.Add(New DevExpress.XtraEditors.Controls.CheckedListBoxItem(hs.Oid, hs.Nazov))
                    Next
                    If BCheckedComboBoxEditStredisko.Properties.Items.Count = 0 Then
                        BCheckedComboBoxEditStredisko.Properties.Items.Add(String.Empty)
                    End If
                End If
            End If

            Dim queryBanky = New DevExpress.Xpo.XPQuery(Of tBankovyUstav)(Uow)
            ' The join keeps banks linked to calculations for the same month and year that are
            ' paid to an account with a positive NaUcet amount.
            Dim BankyPoc = From a In queryBanky Join c In mzdyVypocet On a Equals c.PracPomer.Parametre.BankovyUcet.BankUstav
                           Where c.Mesiac = lMesiac AndAlso c.Rok = lRok AndAlso c.PracPomer.Parametre.NaUcet = True AndAlso c.NaUcet > 0 Select a.Nazov

            Dim ZoznamBankyA As IEnumerable(Of String) = BankyPoc.Distinct().ToList().OrderBy(Function(b) b).Select(Function(b) b)
            If ZoznamBankyA IsNot Nothing Then
                If ZoznamBankyA.Count > 0 Then
                    For Each sBanka As String In ZoznamBankyA
                        ' orezanie stlpca pred prvou ciarkou
                        Dim sConverBanka = sBanka
                        ' The bank name is cut at its first comma, so "Bank, branch" becomes
                        ' "Bank". Distinct ran before this cut, so two names that differ only
                        ' after the comma both appear.
                        If sBanka.Contains(",") Then
                            sConverBanka = sBanka.Substring(0, sBanka.IndexOf(","c))
                        End If
                        BCheckedComboBoxEditBanky.Properties.Items.Add(sConverBanka)
                    Next
                    If BCheckedComboBoxEditBanky.Properties.Items.Count = 0 Then
                        BCheckedComboBoxEditBanky.Properties.Items.Add(String.Empty)
                    End If
                End If
            End If
        End If
    End Sub
    Private Function DajCriteriaPreStredisko(ByVal in_stlpec As String) As DevExpress.Data.Filtering.CriteriaOperator
        Return DajCriteriaPreZoznamStredisk(in_stlpec, DajZoznamStredisk())
    End Function
    ''' <summary>
    ''' Each Oid is OR-ed in as "column = ?", so two Oids give "col = ? Or col = ?". Combine skips
    ''' the initial Nothing, and an empty list returns Nothing, meaning no filter.
    ''' </summary>
    Private Function DajCriteriaPreZoznamStredisk(ByVal in_stlpec As String, ByVal in_Oids As List(Of Guid)) As DevExpress.Data.Filtering.CriteriaOperator
        Dim Criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        For Each aOidHS As Guid In in_Oids
            Criteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.Or, Criteria, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", in_stlpec), aOidHS))
        Next
        Return Criteria
    End Function


    Private Function FiltrovatOstatnePoHS() As Boolean
        ' Both conditions are needed: the check box must be ticked and at least one cost centre
        ' must be selected.
        Return BCheckEditVsetkoPoHS.Checked AndAlso DajZoznamStredisk().Count > 0
    End Function
    ''' <summary>
    ''' A Nothing result leaves the other data unfiltered.
    ''' </summary>
    Private Function DajCriteriaPreOstatne(in_stlpec As String) As DevExpress.Data.Filtering.CriteriaOperator
        If FiltrovatOstatnePoHS() Then
            Return DajCriteriaPreStredisko(in_stlpec)
        End If
        Return Nothing
    End Function

    Private Function DajCriteriaPreGenerovaneHS(ByVal in_stlpec As String) As DevExpress.Data.Filtering.CriteriaOperator
        If lGenerovaneHS Is Nothing Then
            Return Nothing
        Else
            ' This is a single equality on the generated HS Oid rather than an OR list.
            Return DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", in_stlpec), lGenerovaneHS.Oid)
        End If
    End Function

    ''' <summary>
    ''' This returns Nothing, not an empty list, when there is no generated HS, so callers must test
    ''' for Nothing before iterating.
    ''' </summary>
    Private Function DajZoznamGenerovanehoHS() As List(Of Guid)
        If lGenerovaneHS Is Nothing Then
            Return Nothing
        Else
            Return New List(Of Guid) From {lGenerovaneHS.Oid}
        End If
    End Function

End Class
End Namespace
