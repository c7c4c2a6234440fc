' Performs batch recalculations over documents: valuing items on production receipts,
' recalculating order fulfilment, deleting orphaned items and picking a price character for a
' price level. OceneniePrijmovZVyroby and PrepocetObjednavok follow the same pattern. They first
' gather document Oids. They then reload each document by key into the shared uowPrepocet field,
' recycling it periodically, and report progress through the Priebeh event. Both stop early when
' PomocneFunkcie.ProgressCancelled is set, and reset that flag. Valuation is dispatched from
' OceneniePrijmovZVyroby to OcenPI151 or OcenPIzVyroby, which calls OcenPolozku. ZmazSirotyPol and
' DajCharakterCeny are shared helpers that stand on their own.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Text

Partial Public Class PrepoctyOasis

    ''' <summary>
    ''' Returns a log holding one summary line with the number of valued items and processed
    ''' documents. A cancelled run reports only the documents reached before cancellation.
    ''' </summary>
    Public Function OceneniePrijmovZVyroby(ByVal OcenovanieHelper As HromadnaPredkontaciaOasisHelper, ByVal ibaNulove As Boolean) As StringBuilder
        ' uowOcenky only runs the selection query and supplies the Drararo flag. Documents are
        ' changed and committed through uowPrepocet, so commits in the loop leave this unit of
        ' work untouched.
        Dim uowOcenky As New UnitOfWorkEcoSun(Me.oAplikaciaData)
        Dim LogPredkontacie As New StringBuilder

        Dim NazovPriebehoveOkno As String = "Ocenenie príjmov z výroby"

        Dim pocetSpracovanychDokladov As Integer = 0

        ' Tu definujeme nasledujucu poziciu smajliku
        RaiseEvent Priebeh(NazovPriebehoveOkno, "Načítanie dokladov", "1", -1, False, False)

        uowPrepocet = New UnitOfWorkEcoSun(Me.oAplikaciaData)

        Dim qdokladyFS As XPQuery(Of tDokladFS) = New XPQuery(Of tDokladFS)(uowOcenky)

        ' Only documents whose Tpoh matches the helper and whose ZauctSkl is False are candidates.
        Dim qdokladyFilter = From qdoklady In qdokladyFS Where qdoklady.Tpoh = OcenovanieHelper.Tpoh And
                            qdoklady.ZauctSkl = False

        If OcenovanieHelper.TypDokladu Is Nothing Then

            ' With no document type chosen, only movement code 152 is taken, plus 151 under
            ' Drararo. Otherwise code 151 documents reach the 151 branch only when their type is
            ' picked explicitly.
            If uowOcenky.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Drararo Then

                'Ak je to Drararo, tak hodím uprednstatnené 152-čky - Liečebný zdroj alebo Manipulačný poplatok
                qdokladyFilter = From doklad In qdokladyFilter Where (doklad.Typ.TypPohybu.Kod = 152 Or doklad.Typ.TypPohybu.Kod = 151)
            Else

                qdokladyFilter = From doklad In qdokladyFilter Where (doklad.Typ.TypPohybu.Kod = 152)
            End If

        Else
            ' An explicit document type replaces the movement code filter entirely, so documents
            ' of that type are taken whatever their movement code.
            qdokladyFilter = From doklad In qdokladyFilter Where doklad.Typ.Oid = OcenovanieHelper.TypDokladu.Oid
        End If

        ' A range value not listed here adds no further condition, so every candidate document is
        ' processed.
        Select Case OcenovanieHelper.RozsahPredkontacie
            Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.OznacX
                qdokladyFilter = From doklad In qdokladyFilter Where doklad.OznacX = "X"
            Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.OznaxV
                ' Matches documents whose OznacVx contains the current user's ID followed by a
                ' semicolon.
                qdokladyFilter = From doklad In qdokladyFilter Where doklad.OznacVx.Contains(
                    AplikaciaData.IDAktUzivatel + ";")
            Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.ZaObdobie
                qdokladyFilter = From doklad In qdokladyFilter Where doklad.ObdobieMesiac = CInt(OcenovanieHelper.Obdobie)
            Case HromadnaPredkontaciaOasisHelper.eRozsahPredkontacie.RozsahDatumov
                qdokladyFilter = From doklad In qdokladyFilter Where doklad.Datum >= OcenovanieHelper.DatumOd And doklad.Datum <= OcenovanieHelper.DatumDo
        End Select

        ' Only the ordered Oids are kept. Each document is loaded again later, in whichever unit
        ' of work is current at the time.
        Dim objDoklady = From doklady In qdokladyFilter Order By doklady.Datum
        Dim listOid = (From doklady In objDoklady Select doklady.Oid)

        ' The total is passed to Priebeh as a string. Priebeh is raised with -1 at the start, -10
        ' with this total, the running counter for each document, and -3 at the end.
        Dim PoiciatocnaPozicia As String = listOid.Count.ToString

        RaiseEvent Priebeh(NazovPriebehoveOkno, String.Empty, PoiciatocnaPozicia, -10, True, False)

        pocetSpracovanychDokladov = 0
        Dim pocOcenenychPoloziek = 0

        For Each oidDoklad As Guid In listOid

            ' The flag is cleared before leaving the loop, so the next batch run does not stop at
            ' once.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            pocetSpracovanychDokladov += 1

            ' Every 10th document the unit of work is replaced. Each earlier document was already
            ' committed at the end of its own iteration, so no pending change is discarded. For
            ' example, documents 1–9 use the first instance and document 10 starts the second.
            If pocetSpracovanychDokladov Mod 10 = 0 Then
                uowPrepocet.Dispose()
                uowPrepocet = New UnitOfWorkEcoSun(Me.oAplikaciaData)
            End If

            ' Loading through uowPrepocet means the CommitChanges below writes this document's
            ' changes.
            Dim DokladFS As tDokladFS = uowPrepocet.GetObjectByKey(Of tDokladFS)(oidDoklad)

            RaiseEvent Priebeh(String.Format("{0}/{1} doklad {2}", pocetSpracovanychDokladov, listOid.Count, DokladFS.Cislo), String.Empty, String.Empty, pocetSpracovanychDokladov, True, False)

            'Riesenie aj pre Drararo - otocenie do Prepoctu ocenenia 151-category
            If uowOcenky.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Drararo And DokladFS.Typ.TypPohybu.Kod = 151 Then

                OcenPI151(DokladFS, pocOcenenychPoloziek)

            Else
                OcenPIzVyroby(ibaNulove, pocOcenenychPoloziek, DokladFS)
            End If

            ' Totals and VAT are recalculated after the items are handled, so the commit stores
            ' consistent sums.
            DokladFS.AktualizujDPHaSumar()
            uowPrepocet.CommitChanges()

        Next

        If uowPrepocet IsNot Nothing Then uowPrepocet.Dispose()

        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        LogPredkontacie.AppendLine(String.Format("Bolo ocenených {0} položiek na {1} dokladoch.", pocOcenenychPoloziek, pocetSpracovanychDokladov))

        Return LogPredkontacie
    End Function

    ''' <summary>
    ''' Counts the whole document as one valued item and marks it modified, but only when it has a
    ''' VyrobnyPrikaz. Without one, nothing changes and the counter stays the same.
    ''' </summary>
    Private Sub OcenPI151(dokladFS As tDokladFS, ByRef p As Integer)

        If dokladFS.VyrobnyPrikaz IsNot Nothing Then
            p += 1
            dokladFS.SetModified()

        End If
    End Sub

    ''' <summary>
    ''' A tDokladPI first gets its price recalculation mode: only zero prices, or all of them. On
    ''' every document type, only items whose card is Výrobok or Sada are passed on. Items without a
    ''' SkladKarta are skipped.
    ''' </summary>
    Private Sub OcenPIzVyroby(ibaNulove As Boolean, ByRef p As Integer, DokladFS As tDokladFS)

        If TypeOf DokladFS Is tDokladPI Then

            Dim Doklad As tDokladPI = CType(DokladFS, tDokladPI)

            If ibaNulove Then
                Doklad.PrepocetCienVyrobnejVydajky = tDokladPIVI.ePrepocetCienVyrobnejVydajky.IbaNulové
            Else
                Doklad.PrepocetCienVyrobnejVydajky = tDokladPIVI.ePrepocetCienVyrobnejVydajky.Všetky
            End If

        End If

        For Each Polozka As tPol In DokladFS.Polozky
            If Polozka.SkladKarta Is Nothing Then
                Continue For
            End If


            If Polozka.SkladKarta.Typ = eTypKarty.Výrobok Or
                            Polozka.SkladKarta.Typ = eTypKarty.Sada Then
                OcenPolozku(Polozka, ibaNulove, p)
            End If

        Next

        Exit Sub
    End Sub

    ''' <summary>
    ''' One CenyNaKarte is cached in the unit of work's PomocnyObjekt and shared by all items loaded
    ''' through it. A recycled uowPrepocet starts without one, so a new instance is created there.
    ''' ZaDatum follows each item's document date.
    ''' </summary>
    Private Sub OcenPolozku(ByVal Polozka As tPol, ByVal ocenitNulovu As Boolean, ByRef i As Integer)

        If Polozka.Uow.PomocnyObjekt Is Nothing Then
            Dim cenigen As New CenyNaKarte(False)
            Polozka.Uow.PomocnyObjekt = cenigen
        End If


        Dim ccka As CenyNaKarte = CType(Polozka.Uow.PomocnyObjekt, CenyNaKarte)
        ccka.ZaDatum = Polozka.DokladFenrevel.Datum

        ' With ocenitNulovu set, only zero-priced items count and mark the document. For example,
        ' prices 0, 12.5 and 0 add 2 to the counter. Without it, every item counts.
        If ocenitNulovu Then
            If Polozka.CenaBezDph = 0 Then
                i += 1
            Else
                Exit Sub
            End If
        Else
            i += 1
        End If

        ' Marking the parent document modified makes the caller's commit write it even if no item
        ' field changed.
        Polozka.DokladFenrevel.SetModified()
        Exit Sub
    End Sub

    ''' <summary>
    ''' pTyp is both the persisted class loaded by key and the source of the log wording. Names
    ''' containing "tdokladodpfv" are reported as received orders, all others as issued. An empty
    ''' list writes no header, but the start and end progress events are still raised.
    ''' </summary>
    Public Function PrepocetObjednavok(ByVal pTyp As Type, ByVal pZoznamOid As List(Of Guid)) As StringBuilder
        Dim Log As New System.Text.StringBuilder
        Dim ObjednavkaOPF As tDokladOPF
        Dim PocetObjednavok As Integer
        Dim TextTyp As String

        PocetObjednavok = 0
        uowPrepocet = New UnitOfWorkEcoSun(Me.oAplikaciaData)

        If pZoznamOid.Count > 0 Then
            If (pTyp.ToString.ToLower.Contains("tdokladodpfv")) Then
                TextTyp = "došlých"
            Else
                TextTyp = "vystavených"
            End If

            Log.AppendLine(String.Format("&WPrepočet vybavenia objednávok {0} ({1})", TextTyp, pZoznamOid.Count))
        End If

        RaiseEvent Priebeh("Prepočet vybavenia objednávok", "Načítanie Objednávok", "1", -1, False, False)
        RaiseEvent Priebeh("Prepočet vybavenia objednávok", String.Empty, pZoznamOid.Count.ToString, -10, True, False)

        For Each objOid As Guid In pZoznamOid
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Log.AppendLine(String.Format("&VPrepočet bol prerušený ({0}/{1})", PocetObjednavok, pZoznamOid.Count))
                Exit For
            End If

            PocetObjednavok += 1
            ' The unit of work is replaced after every 10000 orders, so loaded objects do not pile
            ' up on long lists.
            If PocetObjednavok Mod 10000 = 0 Then
                uowPrepocet.Dispose()
                uowPrepocet = New UnitOfWorkEcoSun(Me.oAplikaciaData)
            End If
            ' The loaded object is assigned to a tDokladOPF variable, so pTyp must be that class
            ' or derive from it.
            ObjednavkaOPF = uowPrepocet.GetObjectByKey(pTyp, objOid)


            RaiseEvent Priebeh(String.Format("{0}/{1} Objednávka {2}", PocetObjednavok, pZoznamOid.Count, ObjednavkaOPF.CisloOBJ), String.Empty, String.Empty, PocetObjednavok, True, False)


            ' OK leaves no log entry. Only a locked state or an error writes a line, naming the
            ' order by CisloOBJ.
            Select Case ObjednavkaOPF.PrepocetVybavenosti()
                Case eVysledokPrepoctu.OK

                Case eVysledokPrepoctu.Zamknuty
                    Log.AppendLine(String.Format("Nevykonaný prepočet vybavenia objednávky {0} - zamknutý stav", ObjednavkaOPF.CisloOBJ))

                Case eVysledokPrepoctu.Chyba
                    Log.AppendLine(String.Format("Nevykonaný prepočet vybavenia objednávky {0} - chyba", ObjednavkaOPF.CisloOBJ))

            End Select

        Next
        If uowPrepocet IsNot Nothing Then uowPrepocet.Dispose()
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        Return Log

    End Function

    ''' <summary>
    ''' Works on the caller's unit of work and commits through it. The cheap Any check avoids
    ''' building the XPCollection when no item lacks a document.
    ''' </summary>
    Public Shared Sub ZmazSirotyPol(ByVal uow As UnitOfWorkEcoSun)
        ' Riešenie osirelých položiek po vymazaní dokladov
        Dim SirotaPol = From p In uow.Query(Of tPolFS)()
                        Where p.DokladFS Is Nothing

        If SirotaPol.Any Then

            Dim vyberovySirotaPol As XPCollection(Of tPolFS) = New XPCollection(Of tPolFS)(uow, CriteriaOperator.Parse("isnull(DokladFS)"))

            If vyberovySirotaPol.Count > 0 Then

                uow.Delete(vyberovySirotaPol)
                uow.CommitChanges()
            End If
        End If

        ' Riešenie vytvorenie prázdnych katalógov síce sa znova vytvoria pri „Prechode do nového roka“, ale 
        ' nesmie ich tam byt počas hlavnej kumulácie, lebo môžu vznikat problémy v prepočte skladu
        Dim vyberSkladPoloziek As CriteriaOperator = CType(CriteriaOperator.Parse("isnull(Katalog) and not isnull(SkladKarta)"), CriteriaOperator)
        ' The same criteria are counted separately on four item classes and then summed. For
        ' example, 3 + 0 + 1 + 0 = 4 runs the catalog conversion rule once for all of them.
        Dim countSklPolF = CInt(uow.Evaluate(GetType(tPolFS), CriteriaOperator.Parse("Count()"), vyberSkladPoloziek))
        Dim countSklPolO = CInt(uow.Evaluate(GetType(tPolOPF), CriteriaOperator.Parse("Count()"), vyberSkladPoloziek))
        Dim countSklPolC = CInt(uow.Evaluate(GetType(tPolCPCD), CriteriaOperator.Parse("Count()"), vyberSkladPoloziek))
        Dim countSklPolI = CInt(uow.Evaluate(GetType(tPolInv), CriteriaOperator.Parse("Count()"), vyberSkladPoloziek))

        Dim countSklPol = countSklPolF + countSklPolO + countSklPolC + countSklPolI

        If countSklPol > 0 Then
            Dim konvertor As New Global.ObneDor.EcoSun.Data.KonverziaV641.KonverznePravidloUpdateKatalog(uow.AplikaciaData)
            konvertor.Konvertuj()
        End If

    End Sub

    ''' <summary>
    ''' Returns in_NastavenyCharakterCeny unless the object is a tKatalog, or a tKarta through its
    ''' Katalog, with ZmenaSadzbyDPH set. In that case, levels 1–8 pick the matching CharakterCenyN,
    ''' and any other level keeps the input. For example, a card whose catalog has ZmenaSadzbyDPH
    ''' set, at level 3, returns CharakterCeny3.
    ''' </summary>
    Private Shared Function DajCharakterCeny(ByRef in_Object As XpoEcoSunRocna, ByVal in_CenovaHladina As Integer, ByVal in_NastavenyCharakterCeny As eCharakterCeny) As eCharakterCeny

        Dim result As eCharakterCeny = in_NastavenyCharakterCeny

        If TypeOf in_Object Is tKatalog Then
            Dim localObject As tKatalog = CType(in_Object, tKatalog)
            If Not localObject.ZmenaSadzbyDPH Then
                Return result
            End If
            Select Case in_CenovaHladina
                Case 1
                    result = localObject.CharakterCienZmenaDPH.CharakterCeny1
                Case 2
                    result = localObject.CharakterCienZmenaDPH.CharakterCeny2
                Case 3
                    result = localObject.CharakterCienZmenaDPH.CharakterCeny3
                Case 4
                    result = localObject.CharakterCienZmenaDPH.CharakterCeny4
                Case 5
                    result = localObject.CharakterCienZmenaDPH.CharakterCeny5
                Case 6
                    result = localObject.CharakterCienZmenaDPH.CharakterCeny6
                Case 7
                    result = localObject.CharakterCienZmenaDPH.CharakterCeny7
                Case 8
                    result = localObject.CharakterCienZmenaDPH.CharakterCeny8
            End Select

        End If
        If TypeOf in_Object Is tKarta Then
            Dim localObject As tKarta = CType(in_Object, tKarta)
            If Not localObject.Katalog.ZmenaSadzbyDPH Then
                Return result
            End If
            Select Case in_CenovaHladina
                Case 1
                    result = localObject.Katalog.CharakterCienZmenaDPH.CharakterCeny1
                Case 2
                    result = localObject.Katalog.CharakterCienZmenaDPH.CharakterCeny2
                Case 3
                    result = localObject.Katalog.CharakterCienZmenaDPH.CharakterCeny3
                Case 4
                    result = localObject.Katalog.CharakterCienZmenaDPH.CharakterCeny4
                Case 5
                    result = localObject.Katalog.CharakterCienZmenaDPH.CharakterCeny5
                Case 6
                    result = localObject.Katalog.CharakterCienZmenaDPH.CharakterCeny6
                Case 7
                    result = localObject.Katalog.CharakterCienZmenaDPH.CharakterCeny7
                Case 8
                    result = localObject.Katalog.CharakterCienZmenaDPH.CharakterCeny8
            End Select

        End If

        Return result
    End Function

End Class
