' Reorders the priority numbers (1 to 20) of one creator's unfinished cases around a current case
' that is fixed at construction. All queries and changes go through one XPO unit of work. When the
' current case holds priority _1, ZmenaPriorityZALDERA pushes the other cases of its type one step
' down and pauses them. It then calls ZistiPrazdneMiestaAPrecisluj to close gaps and marks the
' current case so a repeat call does nothing. ZmenaPriorityNadol moves the other cases one step
' up, and the case placed at priority 1 receives a notification mail.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class PriorityZaldera

    ''' <summary>
    ''' Every query, lookup and status change goes through this unit of work; FindObject uses
    ''' InTransaction, so it sees priorities already changed earlier in the same loop.
    ''' </summary>
    Public lUow As UnitOfWorkEcoSun
    Public lAplData As AplikaciaData
    ''' <summary>
    ''' The case whose priority drives the reordering; its creator, and in most lookups its type,
    ''' scope every query.
    ''' </summary>
    Public lAktualnyPripad As tPripad

    ''' <summary>
    ''' The application data is taken from the unit of work and later passed to the mail merge.
    ''' </summary>
    Sub New(Uow As UnitOfWorkEcoSun, AktualnyPripad As tPripad)
        lUow = Uow
        lAplData = Uow.AplikaciaData
        lAktualnyPripad = AktualnyPripad
    End Sub


    Sub ZmenaPriorityZALDERA()

        Dim lNoveCislo As Integer
        Dim lNaj As tPripad = Nothing

        ' Finished cases, by flag or by status text, trigger no reordering.
        If lAktualnyPripad.Dokoncene Then Exit Sub
        If lAktualnyPripad.Stav IsNot Nothing AndAlso lAktualnyPripad.Stav.Stav = "Dokončené" Then Exit Sub
        ' Only a case at priority _1 displaces others; any other priority clears the Tag1 marker,
        ' so a later move to _1 runs the shift again.
        If lAktualnyPripad.PrioritaZaldera = ePrioritaZaldera._1 Then
            If lAktualnyPripad.Stav IsNot Nothing AndAlso lAktualnyPripad.Stav.Stav <> "Prebieha" Then
                lAktualnyPripad.Stav = DatoveFunkcieEcosun.GetStavPripaduByNazov("Prebieha", lUow, True)
            End If
        Else
            If Not String.IsNullOrEmpty(lAktualnyPripad.Tag1) Then
                lAktualnyPripad.Tag1 = String.Empty
            End If
            Exit Sub
        End If

        ' Tag1 starting with Posunuté marks a shift already done, so repeated calls do not push
        ' the other cases down again.
        If lAktualnyPripad.Tag1 IsNot Nothing AndAlso lAktualnyPripad.Tag1.StartsWith("Posunuté") Then Exit Sub

        PosliMailPriZmenePriority(lAktualnyPripad)


        ' Other unfinished cases of the same creator and type below slot 20 are walked from the
        ' highest number down, so each case moves into a slot the previous iteration has already
        ' vacated; for example, cases at 1, 2 and 3 become 2, 3 and 4 without collisions.
        For Each lPrip As tPripad In From prp In New XPQuery(Of tPripad)(lUow)
                                     Where prp.Dokoncene = False _
                                     AndAlso prp.Vytvoril.Oid = lAktualnyPripad.Vytvoril.Oid _
                                     AndAlso prp.Oid <> lAktualnyPripad.Oid _
                                     AndAlso prp.Typ = lAktualnyPripad.Typ _
                                     AndAlso CInt(prp.PrioritaZaldera) < 20
                                     Order By prp.PrioritaZaldera Descending Select prp
            ' Priority _0 or no value counts as 20, the bottom slot, which is not incremented.
            If DataSpolFun.MaHodnotu(lPrip.PrioritaZaldera) Then
                If lPrip.PrioritaZaldera = ePrioritaZaldera._0 Then
                    lNoveCislo = 20
                Else
                    lNoveCislo = lPrip.PrioritaZaldera
                End If
            Else
                lNoveCislo = 20
            End If
            ' Probes upward from the next number until no unfinished case of the same creator and
            ' type holds it; if the probe reaches 20 while still occupied, the case settles at 20
            ' and may share it.
            If lNoveCislo < 20 Then
                lNoveCislo = lNoveCislo + 1
                lNaj = lUow.FindObject(Of tPripad)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Vytvoril.Oid = ? And PrioritaZaldera = ? And Dokoncene = ? And Typ = ?",
                                                                          lAktualnyPripad.Vytvoril.Oid, lNoveCislo, False, lAktualnyPripad.Typ))
                While lNaj IsNot Nothing
                    'nenasla pripad s poctom 19, takze dajme 20
                    If lNoveCislo >= 20 Then
                        lNoveCislo = 20
                        Exit While
                    End If
                    lNoveCislo = lNoveCislo + 1
                    lNaj = lUow.FindObject(Of tPripad)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Vytvoril.Oid = ? And PrioritaZaldera = ? And Dokoncene = ? And Typ = ?",
                                                                                                              lAktualnyPripad.Vytvoril.Oid, lNoveCislo, False, lAktualnyPripad.Typ))
                End While

            End If
            lPrip.PrioritaZaldera = lNoveCislo

            ' Every displaced case is paused.
            If lPrip.Stav IsNot Nothing AndAlso lPrip.Stav.Stav <> "Pozastavené" Then
                lPrip.Stav = DatoveFunkcieEcosun.GetStavPripaduByNazov("Pozastavené", lUow, True)
            End If

        Next

        ' Closes gaps left in the numbering after the shift.
        ZistiPrazdneMiestaAPrecisluj()

        ' Marks the shift as done, which the Tag1 check above relies on.
        lAktualnyPripad.Tag1 = "Posunuté"

    End Sub

    Sub ZmenaPriorityNadol()

        Dim lNoveCislo As Integer
        Dim lNaj As tPripad = Nothing

        ' Runs only while the current case holds priority _1.
        If lAktualnyPripad.PrioritaZaldera <> ePrioritaZaldera._1 Then Exit Sub

        ' Walks all of the creator's cases in ascending order regardless of type, while collision
        ' lookups still use the current case's type.
        For Each lPrip As tPripad In From prp In New XPQuery(Of tPripad)(lUow)
                                     Where prp.Dokoncene = False _
                                     AndAlso prp.Vytvoril.Oid = lAktualnyPripad.Vytvoril.Oid _
                                     AndAlso prp.Oid <> lAktualnyPripad.Oid _
                                     Order By prp.PrioritaZaldera Select prp
            If DataSpolFun.MaHodnotu(lPrip.PrioritaZaldera) Then
                If lPrip.PrioritaZaldera = ePrioritaZaldera._0 Then
                    lNoveCislo = 20
                Else
                    lNoveCislo = lPrip.PrioritaZaldera
                End If
            Else
                lNoveCislo = 20
            End If
            ' Each case moves one step up and keeps probing upward past occupied slots; if it
            ' reaches 1 while that slot is occupied, it falls to 20. For example, with the current
            ' case of the same type at 1, a case at 2 finds 1 taken and goes to 20.
            If lNoveCislo > 1 Then
                lNoveCislo = lNoveCislo - 1
                lNaj = lUow.FindObject(Of tPripad)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Vytvoril.Oid = ? And PrioritaZaldera = ? And Dokoncene = ? And Typ = ?",
                                                                          lAktualnyPripad.Vytvoril.Oid, lNoveCislo, False, lAktualnyPripad.Typ))
                While lNaj IsNot Nothing

                    If lNoveCislo <= 1 Then
                        lNoveCislo = 20
                        Exit While
                    End If
                    lNoveCislo = lNoveCislo - 1
                    lNaj = lUow.FindObject(Of tPripad)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Vytvoril.Oid = ? And PrioritaZaldera = ? And Dokoncene = ? And Typ = ?",
                                                                                                              lAktualnyPripad.Vytvoril.Oid, lNoveCislo, False, lAktualnyPripad.Typ))
                End While

            End If

            lPrip.PrioritaZaldera = lNoveCislo

            ' A case that lands on 1 becomes active: it is mailed, set to Prebieha and marked
            ' Posunuté, so ZmenaPriorityZALDERA run for it later exits early.
            If lNoveCislo = 1 Then
                PosliMailPriZmenePriority(lPrip)
                lPrip.Stav = DatoveFunkcieEcosun.GetStavPripaduByNazov("Prebieha", lUow, True)
                lPrip.Tag1 = "Posunuté"
            End If

        Next

    End Sub

    Sub ZistiPrazdneMiestaAPrecisluj()

        ' Numbering restarts at 2, leaving 1 to the current case, which the query excludes.
        Dim lActual As Integer = 2
        Dim lNoveCislo As Integer
        Dim lNaj As tPripad = Nothing

        For Each lPrip As tPripad In From prp In New XPQuery(Of tPripad)(lUow)
                         Where prp.Dokoncene = False _
                         AndAlso prp.Vytvoril.Oid = lAktualnyPripad.Vytvoril.Oid _
                         AndAlso prp.Oid <> lAktualnyPripad.Oid _
                         Order By prp.PrioritaZaldera Select prp
            If DataSpolFun.MaHodnotu(lPrip.PrioritaZaldera) Then
                If lPrip.PrioritaZaldera = ePrioritaZaldera._0 Then
                    lNoveCislo = 20
                Else
                    lNoveCislo = lPrip.PrioritaZaldera
                End If
            Else
                lNoveCislo = 20
            End If
            ' Cases at 1 and cases already on the expected number are left alone; others are
            ' pulled to the expected number, probing upward past occupied slots up to 20. For
            ' example, same-type cases at 2, 5 and 9 become 2, 3 and 4.
            If (lNoveCislo > 1) AndAlso (lNoveCislo <> lActual) Then
                lNoveCislo = lActual
                lNaj = lUow.FindObject(Of tPripad)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Vytvoril.Oid = ? And PrioritaZaldera = ? And Dokoncene = ? And Typ = ?",
                                                                                                                 lAktualnyPripad.Vytvoril.Oid, lNoveCislo, False, lAktualnyPripad.Typ))
                While lNaj IsNot Nothing

                    If lNoveCislo >= 20 Then
                        lNoveCislo = 20
                        Exit While
                    End If
                    lNoveCislo = lNoveCislo + 1
                    lNaj = lUow.FindObject(Of tPripad)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Vytvoril.Oid = ? And PrioritaZaldera = ? And Dokoncene = ? And Typ = ?",
                                                                   lAktualnyPripad.Vytvoril.Oid, lNoveCislo, False, lAktualnyPripad.Typ))
                End While

                lPrip.PrioritaZaldera = lNoveCislo
            End If
            ' Advances for every case, skipped ones included, so a case at 1 also consumes a
            ' number.
            lActual += 1
        Next

    End Sub


    Private Sub PosliMailPriZmenePriority(mailPripad As tPripad)

        Dim VysledunaCC As String
        Dim lEmailPovodcu As String = String.Empty
        Dim lCastComboT() As String = {String.Empty}

        Dim lSubj As String
        Dim MoznoTelo As String

        lSubj = "Notifikačná správa z CRM: " & "ZMENA PRIORITY prípadu č. " & mailPripad.Cislo
        Dim XPcoll As New XPCollectionSun(lUow, GetType(tPripad), False)
        XPcoll.Add(mailPripad)
        ' The body comes from merging the case into the RTF template through a one-item collection
        ' and is sent as HTML.
        MoznoTelo = MailyMerge.Jeden(lAplData, XPcoll, "MailyMerge_ZmenaPriorityZALDERA.rtf", False, False)

        'posli mail
        If mailPripad.Zodpovedny IsNot Nothing AndAlso Not String.IsNullOrEmpty(mailPripad.Zodpovedny.Mail) Then
            ' Mail goes out only when the responsible user has an address; the creator's address
            ' is added when present, otherwise an empty string is passed.
            If mailPripad.Vytvoril IsNot Nothing AndAlso Not String.IsNullOrEmpty(mailPripad.Vytvoril.Mail) Then
                lEmailPovodcu = mailPripad.Vytvoril.Mail
            End If

            If Not String.IsNullOrEmpty(mailPripad.DalsiZodpovedni) Then
                Dim lIndex As Integer = 0
                ' DalsiZodpovedni holds comma-separated user keys parsed with Guid.Parse, so a
                ' malformed or empty entry throws FormatException out of the method before any
                ' mail is sent.
                For Each DalsiZodp In mailPripad.DalsiZodpovedni.Split(","c)
                    Dim dz = Guid.Parse(DalsiZodp.Trim)
                    Dim dzn = lUow.GetObjectByKey(Of tUzivatel)(dz)
                    If dzn IsNot Nothing Then
                        If Not String.IsNullOrEmpty(dzn.Mail) Then
                            ' The array starts as one empty string; the first address found
                            ' overwrites it and each further one grows the array, so when no
                            ' addresses are found a single empty entry is passed.
                            ReDim Preserve lCastComboT(lIndex)
                            lCastComboT(lIndex) = dzn.Mail.Trim
                            lIndex += 1
                        End If
                    End If
                Next
            End If

            ' Sends by SMTP with the responsible user's address, the creator's address and the
            ' collected addresses.
            MailyEcoSun.Posli(mailPripad.Zodpovedny.Mail, lEmailPovodcu, lCastComboT, lSubj, MoznoTelo, eMailyFormatTela.Html, eMailySposobOdoslania.Smtp, Nothing)
        End If


    End Sub

End Class
