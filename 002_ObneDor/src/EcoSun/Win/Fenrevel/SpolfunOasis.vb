' Provides shared helpers for a WinForms module built on DevExpress XPO. They send a supplier
' order as PDF and XML by mail, run recalculations after an import, split a document into several
' smaller ones under a price cap, and mark catalog and stock cards by movement or validity. They
' also ask for a card price review when a line price drifts, build the column list for card
' lookups, and open editors for postings, locks and price history. The methods do not call each
' other except for a few private helpers. Most open their own UnitOfWorkEcoSun, commit it and
' report through Info messages or the shared Info.ListRiadok log. Option Compare Text makes the
' string operators in this file compare without regard to case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Public Class SpolfunOasis

        ''' <summary>
        ''' Used in two ways by RozdelitDoklad202: as the largest CenaDph a line may have and still
        ''' be split, and as the largest CenaDph × Vydaj total a new document may reach.
        ''' </summary>
        Private Const maxCenaDokladu202 As Decimal = 400

        ''' <summary>
        ''' Control goes PDF first, then XML, then mail; if the PDF step fails, neither XML nor mail
        ''' is attempted. Each outcome adds exactly one row to the shared Info list, and record
        ''' events are written only for a created XML file and for a sent mail.
        ''' </summary>
        Public Shared Sub PosliMailDodavateloviOBRAREL(ov As tDokladOVPFD, oAplikaciaWin As AplikaciaWin)
            Dim patch As String = String.Empty
            ' patch starts empty and is handed to PosliMailOBJV after this call together with the
            ' XML path.
            If (SpolFunES.AutomatGenerovaniePDF_OBJV(ov, oAplikaciaWin, 172, patch)) Then
                Dim XmlVytvorene As Boolean = ov.VytvoritXMLObrarelOBJV()
                Dim XmlPatch As String = String.Empty
                If (XmlVytvorene) Then
                    XmlPatch = IO.Path.Combine(IO.Path.GetTempPath(), $"Objednavka_{DirectCast(ov, tDokladOPF).CisloOBJ}.xml")

                    Dim message As String = ""
                    ' On failure the text left in message becomes the note of the warning row, so
                    ' the user sees why the XML could not be written.
                    If Not (ov.VytvorXMLObrarelOBJV(XmlPatch, message)) Then
                        Dim rs = New Fw.Win.Info.ListRiadok() With {
                                            .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning,
                                            .Text = $"Objednávka {DirectCast(ov, tDokladOPF).CisloOBJ} bola vytvorená, ale nepodarilo sa vytvoriť XML súbor s objednávkou dodávateľovi.",
                                            .Poznamka = message}
                        Fw.Win.Info.ListRiadokPridat(rs)
                    Else
                        Dim rs = New Fw.Win.Info.ListRiadok() With {
                                                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information,
                                                       .Text = $"Pre objednávku {DirectCast(ov, tDokladOPF).CisloOBJ} bol vytvorený XML súbor."}
                        Fw.Win.Info.ListRiadokPridat(rs)

                        ' The event stores only the file name, not the temp folder path.
                        DirectCast(ov, tDokladOPF).VyrobUdalost(eUdalostZaznamu.Vyrob, eUdalostZaznamuTyp.OdoslanieObjednavkyDodavatelovi, "", $"Objednavka_{DirectCast(ov, tDokladOPF).CisloOBJ}.xml")
                    End If
                End If

                ' The result is a pair: Item1 tells whether the mail went out, Item2 carries the
                ' error text used as the warning note below.
                Dim odosielaMail = ov.PosliMailOBJV(ov, patch, XmlPatch)

                If Not odosielaMail.Item1 Then
                    Dim rs = New Fw.Win.Info.ListRiadok() With {
                                        .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning,
                                        .Text = $"Objednávka {DirectCast(ov, tDokladOPF).CisloOBJ} bola vytvorená, ale nepodarilo sa odoslať e-mail s objednávkou dodávateľovi.",
                                        .Poznamka = odosielaMail.Item2}
                    Fw.Win.Info.ListRiadokPridat(rs)
                Else
                    Dim rs = New Fw.Win.Info.ListRiadok() With {
                                                   .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information,
                                                   .Text = $"Objednávka {DirectCast(ov, tDokladOPF).CisloOBJ} bola vytvorená a e-mail bol odoslaný dodávateľovi."}
                    Fw.Win.Info.ListRiadokPridat(rs)

                    ' The mail event is recorded only on success, so a failed send leaves no trace
                    ' in the record history beyond the warning row.
                    DirectCast(ov, tDokladOPF).VyrobUdalost(eUdalostZaznamu.OdoslanieMailu, eUdalostZaznamuTyp.OdoslanieObjednavkyDodavatelovi, "")
                End If

            Else
                ' This branch covers the PDF failure; no XML file and no mail are produced for the
                ' order.
                Dim rs = New Fw.Win.Info.ListRiadok() With {
                                    .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning,
                                    .Text = $"Objednávka {DirectCast(ov, tDokladOPF).CisloOBJ} bola vytvorená, ale nepodarilo sa vytvoriť PDF súbor s objednávkou."}
                Fw.Win.Info.ListRiadokPridat(rs)
            End If

        End Sub

        ''' <summary>
        ''' Runs the recalculation steps one after another in the order written and joins the text
        ''' each step returns into one StringBuilder for the caller to show. Stock cards come first,
        ''' then orders in general, the two order types through the private generic
        ''' PrepocetObjednavok, packaging balances, contracts, production orders, batches and
        ''' finally payments.
        ''' </summary>
        Public Shared Function PrepoctyPoImporteFENREVEL(ADE As AplikaciaDataEcosun) As Text.StringBuilder
            Dim ret As New Text.StringBuilder()

            ret.Append(uPanelGridKarta.PrepocetVsetky2(ADE, False, Nothing))
            ret.Append(uPanelGridKarta.PrepocetObjednavok(ADE))
            ' The generic helper loads every Oid of the given type and recalculates them through
            ' PrepoctyOasis with progress reporting.
            ret.Append(PrepocetObjednavok(Of tDokladODPFV)(ADE))
            ret.Append(PrepocetObjednavok(Of tDokladOVPFD)(ADE))
            ret.Append(uPanelGridKarta.PrepocetSaldoObalov(ADE, True, Nothing))
            ret.Append(uPanelGridKarta.PrepocetVsetkyZakazky(ADE))
            ret.Append(uPanelGridKarta.PrepocetVyrobnePrikazy(ADE))
            ret.Append(uPanelGridKarta.PrepocetSarze(ADE))
            ret.Append(uPanelGridSaldo.AktualizujUhrady(ADE))

            Return ret
        End Function

        ''' <summary>
        ''' Rozdelí doklad 202 tak, aby v môkdom doklade nebola cena položky vyššie 400 eur, ak sú cena položky väčšia ako 400 eur, ostane len na jednom 
        ''' vytvorenom doklade a dalej už nebude rozdeľovaný
        ''' </summary>
        Public Shared Function RozdelitDoklad202(dokladOid As Guid, aplikaciaData As AplikaciaDataEcosun) As Boolean
            ' Every path out of the method, including the early returns, passes through the
            ' Finally block that ends the wait cursor.
            Fw.Win.AplikaciaWin.WaitCursorStart()
            ' The shared Ync dialog is relabelled further down; its captions are saved here so the
            ' Finally block can put them back for other callers.
            Dim btnAnoText = Fw.Win.Info.Ync.btnAno.Text
            Dim btnNieText = Fw.Win.Info.Ync.btnNie.Text
            Dim btnStornoText = Fw.Win.Info.Ync.btnStorno.Text

            Try
                ' createdOids keeps the new documents in creation order, which is both the order
                ' of the first-fit search and the numbering in the summary; itemsOnAddedDocuments
                ' holds the summary text lines for each of them.
                Dim createdOids As New List(Of Guid)
                Dim itemsOnAddedDocuments As New Dictionary(Of Guid, List(Of String))
                Dim lPrehladRozdelenia As New Text.StringBuilder
                ' Lines whose unit price is over the cap cannot be split; all of them go together,
                ' with their full quantities, onto one extra document.
                Dim zRozdelovaniaVyhodenePolozky As New List(Of tPolFS)
                ' This unit only reads the source document; every write goes through a separate
                ' unit that is committed at once, so later searches see the sums already saved.
                Using uow = New UnitOfWorkEcoSun(aplikaciaData)
                    Dim doklad = uow.GetObjectByKey(Of tDokladFS)(dokladOid)
                    ' An unknown Oid gives False without any message.
                    If doklad Is Nothing Then
                        Return False
                    End If

                    ' Sorting by PoradieRiadku makes the new documents receive lines in the
                    ' source's row order.
                    Dim itemsToSplit = doklad.Polozky.Cast(Of tPolFS)().OrderBy(Function(p) p.PoradieRiadku).ToList()

                    ' A document without lines counts as done: True, nothing is created.
                    If itemsToSplit.Count = 0 Then
                        Return True
                    End If

                    For Each polozka In itemsToSplit
                        ' The test is per unit: CenaDph 450 is unsplittable, while exactly 400
                        ' still goes through the split loop.
                        If polozka.CenaDph > maxCenaDokladu202 Then
                            zRozdelovaniaVyhodenePolozky.Add(polozka)
                        End If
                    Next

                    If zRozdelovaniaVyhodenePolozky.Count > 0 Then
                        ' A fresh unit lets the copy and its lines be committed on their own
                        ' before the split loop starts.
                        Using uow1 = New UnitOfWorkEcoSun(aplikaciaData)
                            Dim doklad1 = uow1.GetObjectByKey(Of tDokladFS)(doklad.Oid)
                            ' The header is copied and its line collection is emptied, so the copy
                            ' holds only the lines added below.
                            Dim zkopirovanyDoklad = doklad1.Kopia(False)
                            zkopirovanyDoklad.PolozkyBase.RemoveAll()

                            For Each polozka In zRozdelovaniaVyhodenePolozky
                                Dim sourcePosition = uow1.GetObjectByKey(Of tPolFS)(polozka.Oid)
                                Dim newPosition = CType(sourcePosition.Kopia(), tPolFS)
                                newPosition.DokladFS = zkopirovanyDoklad
                                ' The copied line keeps the full Vydaj, Vydaj_mj and Balenie of
                                ' the source line.
                                NastavMnozstvaRozdelenejPolozky(newPosition, polozka.Vydaj, polozka.Vydaj_mj, polozka.Balenie)

                                ' The new line is numbered after the lines the target collection
                                ' currently holds.
                                newPosition.PoradieRiadku = (zkopirovanyDoklad.Polozky.Count() + 1)
                            Next

                            uow1.CommitChanges()

                            ' This copy is first in createdOids and takes part in the first-fit
                            ' search like any other new document; when its sum is already over 400
                            ' the search finds no room on it.
                            createdOids.Add(zkopirovanyDoklad.Oid)
                            itemsOnAddedDocuments.Add(zkopirovanyDoklad.Oid, New List(Of String))

                            For Each polozka As tPolFS In zRozdelovaniaVyhodenePolozky
                                Dim nazovKatalog As String = polozka.SkladKarta?.Katalog?.Nazov
                                ' The summary shows the line's full value, CenaDph × Vydaj, marked
                                ' as unsplittable.
                                Dim zRozdelovaniaVyhodenePolozkyText As String = $"                        - Položka: {If(nazovKatalog, "N/A")}, množstvo: {polozka.Vydaj} {polozka.MjPohybu?.Kod}, cena: {polozka.CenaDph * polozka.Vydaj} (NEROZDELITEĽNÁ)"
                                itemsOnAddedDocuments(zkopirovanyDoklad.Oid).Add(zRozdelovaniaVyhodenePolozkyText)
                            Next
                        End Using
                    End If

                    ' Each splittable line is handed out in portions until both its remaining
                    ' quantities are used up; each portion becomes a copy of the line on some new
                    ' document.
                    For Each polozka In itemsToSplit
                        Dim cenaPolozky = polozka.CenaDph
                        If cenaPolozky > maxCenaDokladu202 Then Continue For

                        ' Vydaj, Vydaj_mj and Balenie are tracked separately. The last portion
                        ' takes the exact leftovers, so the parts add up to the original amounts.
                        Dim zostavaRozdelit = polozka.Vydaj
                        Dim zostavaRozdelitMj = polozka.Vydaj_mj
                        Dim zostavaRozdelitBalenie = polozka.Balenie

                        Dim nazovKatalog As String = polozka.SkladKarta?.Katalog?.Nazov
                        Dim mjPohybu = polozka.MjPohybu?.Kod

                        ' The loop also runs when Vydaj is used up but Vydaj_mj is not; that case
                        ' is handled by the zero-quantity branch below.
                        While zostavaRozdelit > 0 OrElse zostavaRozdelitMj > 0
                            Dim dostupneMnozstvo As Decimal = 0
                            Dim vybranyDokladId As Guid? = Nothing

                            ' First-fit search: the created documents are tried in creation order,
                            ' each reloaded in a new unit so its committed sum is current.
                            If createdOids.Count > 0 Then
                                Using uow2 = New UnitOfWorkEcoSun(aplikaciaData)
                                    For Each docId In createdOids
                                        Dim existingDoklad = uow2.GetObjectByKey(Of tDokladFS)(docId)
                                        If existingDoklad Is Nothing Then Continue For

                                        Dim sumaDokladu = VypocitajSumuDokladu(existingDoklad)
                                        ' The room left is negative when a document is already
                                        ' over the cap, as with the unsplittable copy.
                                        Dim zostavaNaDoklade = maxCenaDokladu202 - sumaDokladu

                                        ' When only Vydaj_mj is left, the first document not over
                                        ' the cap takes it, with dostupneMnozstvo still 0.
                                        If zostavaRozdelit = 0 AndAlso zostavaNaDoklade >= 0 Then
                                            vybranyDokladId = docId
                                            Exit For
                                        End If

                                        ' The number of whole units that fit is floor(room / unit
                                        ' price). Example: sum 250 gives room 150; at price 60
                                        ' that is floor(2.5) = 2, so with 5 left, 2 go onto this
                                        ' document. A price of 0 skips this test and division.
                                        If zostavaNaDoklade > 0 AndAlso cenaPolozky > 0 Then
                                            Dim kolikMozeSaVlezt = Math.Floor(zostavaNaDoklade / cenaPolozky)

                                            dostupneMnozstvo = Math.Min(kolikMozeSaVlezt, zostavaRozdelit)
                                            ' When not even one unit fits, the search moves on to
                                            ' the next document.
                                            If dostupneMnozstvo > 0 Then
                                                vybranyDokladId = docId
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End Using
                            End If

                            ' Each portion is written in its own unit and committed before the
                            ' next search, so VypocitajSumuDokladu sees it on the next pass.
                            Using uow2 = New UnitOfWorkEcoSun(aplikaciaData)
                                Dim cielovyDoklad As tDokladFS
                                Dim celyZvysok As Boolean = False
                                Dim skladoveMnozstvo As Decimal = 0
                                Dim mnozstvoBalenie As Decimal = 0

                                If vybranyDokladId IsNot Nothing Then
                                    cielovyDoklad = uow2.GetObjectByKey(Of tDokladFS)(vybranyDokladId.Value)
                                Else
                                    Dim sourceDoc = uow2.GetObjectByKey(Of tDokladFS)(doklad.Oid)
                                    cielovyDoklad = sourceDoc.Kopia(False)
                                    cielovyDoklad.PolozkyBase.RemoveAll()

                                    ' An empty document fits floor(400 / price) units, or the
                                    ' whole remainder when the price is 0. Example: price 60 fits
                                    ' 6 units; with 10 left, 6 go here and 4 on the next pass.
                                    Dim kolikMozeSaVlezt As Decimal = If(cenaPolozky > 0, Math.Floor(maxCenaDokladu202 / cenaPolozky), zostavaRozdelit)

                                    dostupneMnozstvo = Math.Min(kolikMozeSaVlezt, zostavaRozdelit)
                                    ' Covers the case where Vydaj is already 0 but Vydaj_mj is
                                    ' not: Math.Min(1, 0) gives 0, so the portion carries only the
                                    ' leftover stock quantity and ends the loop.
                                    If dostupneMnozstvo <= 0 Then
                                        dostupneMnozstvo = Math.Min(1, zostavaRozdelit)
                                    End If
                                End If

                                ' When the portion is the whole remaining Vydaj, the exact
                                ' leftovers of Vydaj_mj and Balenie are used instead of a
                                ' proportional share.
                                celyZvysok = dostupneMnozstvo = zostavaRozdelit
                                ' If() evaluates only the chosen branch, so dividing by
                                ' polozka.Vydaj happens only for a partial portion. Example: Vydaj
                                ' 10 and Vydaj_mj 25 give 4 × 2.5 = 10 for a portion of 4.
                                skladoveMnozstvo = If(celyZvysok, zostavaRozdelitMj, dostupneMnozstvo * (polozka.Vydaj_mj / polozka.Vydaj))
                                mnozstvoBalenie = If(celyZvysok, zostavaRozdelitBalenie, dostupneMnozstvo * (polozka.Balenie / polozka.Vydaj))

                                ' The new line is copied from the source line so it keeps all its
                                ' other values; only the quantities are overwritten.
                                Dim sourcePosition = uow2.GetObjectByKey(Of tPolFS)(polozka.Oid)
                                Dim newPosition = CType(sourcePosition.Kopia(), tPolFS)
                                newPosition.DokladFS = cielovyDoklad
                                NastavMnozstvaRozdelenejPolozky(newPosition, dostupneMnozstvo, skladoveMnozstvo, mnozstvoBalenie)

                                newPosition.PoradieRiadku = (cielovyDoklad.Polozky.Count() + 1)

                                ' An existing target is marked as modified before the commit; a
                                ' fresh copy is new anyway.
                                If vybranyDokladId IsNot Nothing Then
                                    cielovyDoklad.SetModified()
                                End If

                                uow2.CommitChanges()

                                ' After the last portion the remainders are exactly zero, because
                                ' that portion took the leftovers themselves.
                                zostavaRozdelit -= dostupneMnozstvo
                                zostavaRozdelitMj -= skladoveMnozstvo
                                zostavaRozdelitBalenie -= mnozstvoBalenie

                                ' A newly made document is registered so later searches can fill
                                ' it and the summary lists it.
                                If vybranyDokladId Is Nothing Then
                                    createdOids.Add(cielovyDoklad.Oid)
                                    itemsOnAddedDocuments.Add(cielovyDoklad.Oid, New List(Of String))
                                End If

                                ' The summary value is the unit price times the portion, for
                                ' example 60 × 6 = 360.
                                Dim prehladRozdeleniaText As String = $"                        - Položka: {If(nazovKatalog, "N/A")}, množstvo: {dostupneMnozstvo} {mjPohybu}, cena: {cenaPolozky * dostupneMnozstvo}"
                                If itemsOnAddedDocuments.ContainsKey(cielovyDoklad.Oid) Then
                                    itemsOnAddedDocuments(cielovyDoklad.Oid).Add(prehladRozdeleniaText)
                                End If
                            End Using

                        End While
                    Next
                End Using

                ' A single new document means nothing was really split: either only unsplittable
                ' lines existed, or everything fit on one document. The message depends on which
                ' case it was, the copy is deleted, and the source is kept.
                If createdOids.Count = 1 Then
                    If zRozdelovaniaVyhodenePolozky.Count > 0 Then
                        Info.Oznam("Doklad nie je možné rozdeliť, obsahuje nerozdelitelné položky")
                    Else
                        Info.Oznam("Doklad nie je nutné rozdeliť, obsahuje položky s menšou hodnotou ako je maximálna hodnota dokladu")
                    End If
                    Using uow3 = New UnitOfWorkEcoSun(aplikaciaData)
                        For Each vytvorenyDokladOid In createdOids
                            Dim mazanyDoklad = uow3.GetObjectByKey(Of tDokladFS)(vytvorenyDokladOid)
                            If mazanyDoklad IsNot Nothing Then
                                uow3.Delete(mazanyDoklad)
                            End If
                        Next

                        uow3.CommitChanges()
                    End Using

                    Return True
                ElseIf createdOids.Count > 0 Then
                    lPrehladRozdelenia.AppendLine("Prehľad rozdelenia dokladu:")
                    ' The separator is one '=' followed by 50 more.
                    lPrehladRozdelenia.AppendLine($"={New String("="c, 50)}")

                    ' The new documents are numbered from 1 in creation order.
                    For i As Integer = 0 To createdOids.Count - 1
                        lPrehladRozdelenia.AppendLine($"Nový doklad {i + 1}:")

                        If itemsOnAddedDocuments.ContainsKey(createdOids(i)) Then
                            For Each itemText In itemsOnAddedDocuments(createdOids(i))
                                lPrehladRozdelenia.AppendLine(itemText)
                            Next
                        End If

                        lPrehladRozdelenia.AppendLine()
                    Next

                    Dim veta As String = lPrehladRozdelenia.ToString()
                    Dim volba = $"Ak chcete ponechať vytvorené nové doklady a vymazať pôvodný doklad stlačte áno. {Environment.NewLine} Pri stlačení klávesy nie sa ponechá pôvodný doklad a nové doklady budú vymazané.{Environment.NewLine} Pri stlačení klávesy cancel sa ponechajú  nové doklady a aj pôvodný doklad. "
                    Info.Oznam($"Doklad bol rozdelený na {createdOids.Count} nových dokladov.{Environment.NewLine}{Environment.NewLine}{veta}")

                    ' Yes keeps the source and deletes the copies, No deletes the source and keeps
                    ' the copies, and Cancel keeps all of them; the button captions are set to
                    ' match.
                    Dim yync = Info.Ync
                    yync.btnAno.Text = "Pôv. doklad"
                    yync.btnNie.Text = "Nové doklady"
                    yync.btnStorno.Text = "Pôv. aj nové"
                    Dim result = yync.ShowDialog("Ponechať nový doklad alebo pôvodné doklady",
                                                 "Chcete ponechať pôvodný doklad alebo nové doklady",
                                                 "")

                    If result = DialogResult.Yes Then
                        Using uow3 = New UnitOfWorkEcoSun(aplikaciaData)
                            For Each vytvorenyDokladOid In createdOids
                                Dim mazanyDoklad = uow3.GetObjectByKey(Of tDokladFS)(vytvorenyDokladOid)
                                If mazanyDoklad IsNot Nothing Then
                                    uow3.Delete(mazanyDoklad)
                                End If
                            Next

                            uow3.CommitChanges()
                        End Using
                    ElseIf result = DialogResult.No Then
                        ' The source's Cislo and CisloFa are read before it is deleted, so they
                        ' can be moved onto a new document.
                        Dim cislo = 0L
                        Dim cisloFa = 0L
                        Using uow3 = New UnitOfWorkEcoSun(aplikaciaData)
                            ' The source is deleted and committed in its own unit before the
                            ' numbers are written elsewhere, so it no longer exists when the copy
                            ' takes its numbers.
                            Dim mazanyDoklad = uow3.GetObjectByKey(Of tDokladFS)(dokladOid)

                            If mazanyDoklad IsNot Nothing Then
                                cislo = mazanyDoklad.Cislo
                                cisloFa = mazanyDoklad.CisloFa
                                uow3.Delete(mazanyDoklad)
                                uow3.CommitChanges()
                            End If
                        End Using

                        Using uow3 = New UnitOfWorkEcoSun(aplikaciaData)
                            ' Only the last created document receives the source's numbers; if the
                            ' source was not found, the zeros read above are written.
                            Dim ponechanyDoklad = uow3.GetObjectByKey(Of tDokladFS)(createdOids.Last())
                            ponechanyDoklad.Cislo = cislo
                            ponechanyDoklad.CisloFa = cisloFa
                            uow3.CommitChanges()
                        End Using
                    ElseIf result = DialogResult.Cancel Then

                    End If

                    ' All three answers count as success.
                    Return True
                Else
                    ' No document was created, for example when every line is within the cap and
                    ' has zero quantities.
                    Return False
                End If

            Catch ex As Exception
                ' Any exception is shown as an error and gives False. Documents committed before
                ' the failure are not removed here.
                Info.Zakaz($"Chyba pri rozdelení dokladu: {ex.Message}")
                Return False
            Finally
                ' The captions are restored on every path, so later uses of Info.Ync show their
                ' usual labels.
                Info.Ync.btnAno.Text = btnAnoText
                Info.Ync.btnNie.Text = btnNieText
                Info.Ync.btnStorno.Text = btnStornoText
                Fw.Win.AplikaciaWin.WaitCursorEnd()
            End Try
        End Function

        ''' <summary>
        ''' Writes the split quantities onto a line with application logic switched off, so the
        ''' setters do not start their own recalculations. Prijem and Prijem_mj are zeroed, the flag
        ''' is reset even if a setter throws, and weight and volume are recalculated once at the
        ''' end.
        ''' </summary>
        Private Shared Sub NastavMnozstvaRozdelenejPolozky(polozka As tPolFS, mnozstvo As Decimal, skladoveMnozstvo As Decimal, balenie As Decimal)
            polozka.AplikacnaLogikaVypnuta = True

            Try
                polozka.Vydaj = mnozstvo
                polozka.Vydaj_mj = skladoveMnozstvo
                polozka.Prijem = 0
                polozka.Prijem_mj = 0
                polozka.Balenie = balenie
            Finally
                polozka.AplikacnaLogikaVypnuta = False
            End Try

            polozka.PrepocetHmotnostiObjemu()
        End Sub

        ''' <summary>
        ''' Sums CenaDph × Vydaj over the document's lines, giving 0 for a missing document or
        ''' collection. Example: lines of 60 × 2 and 100 × 1 give 220, leaving 180 under the cap.
        ''' </summary>
        Private Shared Function VypocitajSumuDokladu(doklad As tDokladFS) As Decimal
            If doklad Is Nothing OrElse doklad.Polozky Is Nothing Then Return 0

            Dim suma As Decimal = 0
            For Each polozka As tPolFS In doklad.Polozky.Cast(Of tPolFS)()
                suma += polozka.CenaDph * polozka.Vydaj
            Next

            Return suma
        End Function


        ''' <summary>
        ''' The Oids are collected in a short-lived unit that is closed before the long
        ''' recalculation starts. The progress handler is attached only for the duration of the
        ''' call, and the PrepoctyOasis object is disposed afterwards.
        ''' </summary>
        Private Shared Function PrepocetObjednavok(Of T As tDokladOPF)(ADE As AplikaciaDataEcosun) As Text.StringBuilder
            Dim oids As List(Of Guid)
            Using uow As New UnitOfWorkEcoSun(ADE)
                Dim resPol = From o As T In uow.Query(Of T)()
                             Select DirectCast(o, tDokladOPF)
                oids = resPol.Select(Function(o) o.Oid).ToList()
            End Using

            Dim pop As New PrepoctyOasis(ADE)
            AddHandler pop.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            Dim vysledok = pop.PrepocetObjednavok(GetType(T), oids)
            RemoveHandler pop.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            pop.Dispose()

            Return vysledok
        End Function

        ''' <summary>
        ''' Writes lZnackaKarty into OznacX of catalog records in one of two modes. With
        ''' IbaNezaradene, records that no tKarta points to are marked through objects. Otherwise,
        ''' records with Stav00 = 0, optionally of one Charakter, are marked through raw SQL in
        ''' batches when no FS, CPCD or OPF line dated on or after datum uses them, in this year's
        ''' data or in earlier years back to datum.
        ''' </summary>
        Public Shared Sub OznacNuloveKatalogoveKarty(uow2000 As UnitOfWorkEcoSun, lZnackaKarty As String, lPocetParametrov As Integer, Charakter As Integer, datum As Date, Optional IbaNezaradene As Boolean = False)
            Dim OasisKartObjednavkyOid As List(Of Guid)
            Dim OasisKartFaktUpominkaOid As List(Of Guid)
            Dim OasisKartFaktUpominkaLastYear As List(Of Guid)

            Dim OasisKatalogOid As List(Of Guid)
            Dim OasisKatalogOK As List(Of Guid)

            Dim ModulZarucnyListVariantyON As Boolean = uow2000.AplikaciaDataEcoSun.DajViditelnost("FenrevelModulyVarianty")

            ' The wait message opened here is closed at the end of the method in both modes.
            Fw.Win.Info.Cakaj(True, "Označujem katalógové karty!")

            If IbaNezaradene Then
                ' Collects the catalog Oid of every card; Distinct below removes repeats before
                ' the membership test.
                OasisKartObjednavkyOid = (From a In uow2000.Query(Of tKarta) Select a.Katalog.Oid).ToList()

                OasisKartFaktUpominkaOid = OasisKartObjednavkyOid.Distinct().ToList()

                OasisKatalogOid = (From a In uow2000.Query(Of tKatalog) Select a.Oid).ToList()

                OasisKatalogOK = New List(Of Guid)

                For Each itm In OasisKatalogOid
                    If Not OasisKartFaktUpominkaOid.Contains(itm) Then
                        OasisKatalogOK.Add(itm)
                    End If
                Next

                Dim lKatalog As tKatalog = Nothing
                If OasisKatalogOK.Count > 0 Then
                    For Each guida As Guid In OasisKatalogOK
                        ' Each catalog record without a card is loaded by its Oid and marked; a
                        ' single commit follows the loop.
                        lKatalog = uow2000.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Oid)}=?", guida))
                        If lKatalog IsNot Nothing Then lKatalog.OznacX = lZnackaKarty
                    Next

                    uow2000.CommitChanges()
                End If

            Else

                ' A negative Charakter means records of every character are candidates.
                If Charakter < 0 Then
                    OasisKatalogOK = (From a In uow2000.Query(Of tKatalog) Where a.Stav00 = 0 Select a.Oid).ToList()
                Else
                    OasisKatalogOK = (From a In uow2000.Query(Of tKatalog) Where a.Stav00 = 0 And a.Charakter = Charakter Select a.Oid).ToList()
                End If


                ' Only the date parts are compared, so a line dated on datum itself counts as
                ' recent use.
                OasisKartFaktUpominkaLastYear = (From a In uow2000.Query(Of tPolFS) Where a.DokladFS.DatumV.Date >= datum.Date Select a.SkladKarta.Katalog.Oid).ToList()
                OasisKartFaktUpominkaLastYear.AddRange((From a In uow2000.Query(Of tPolCPCD) Where a.DokladCPCD.DatumV.Date >= datum.Date Select a.SkladKarta.Katalog.Oid).ToList())
                OasisKartFaktUpominkaLastYear.AddRange((From a In uow2000.Query(Of tPolOPF) Where a.DokladOPF.DatumV.Date >= datum.Date Select a.SkladKarta.Katalog.Oid).ToList())

                Dim lrs = uow2000.AplikaciaData.ROT
                ' For a calendar year, one unit per earlier year is opened, from datum's year up
                ' to the year before the current one. Example: datum in year Y-2 with current year
                ' Y opens Y-2 and Y-1.
                If lrs.AppRok.JeKalendarny Then
                    Dim rok = CInt(lrs.AppRok.Rok)

                    If datum.Year <> rok Then
                        For r = datum.Year To rok - 1
                            Using uow1 = CType(uow2000.AplikaciaData.SpolocneAppData.VytvorUOWPodlaRoka(uow2000.AplikaciaData, r.ToString, uow2000.AplikaciaData.ROT.Aplikacia, "1"), UnitOfWorkEcoSun)
                                OasisKartFaktUpominkaLastYear.AddRange((From a In uow1.Query(Of tPolFS) Where a.DokladFS.DatumV.Date >= datum.Date Select a.SkladKarta.Katalog.Oid).ToList())
                                OasisKartFaktUpominkaLastYear.AddRange((From a In uow1.Query(Of tPolCPCD) Where a.DokladCPCD.DatumV.Date >= datum.Date Select a.SkladKarta.Katalog.Oid).ToList())
                                OasisKartFaktUpominkaLastYear.AddRange((From a In uow1.Query(Of tPolOPF) Where a.DokladOPF.DatumV.Date >= datum.Date Select a.SkladKarta.Katalog.Oid).ToList())
                            End Using
                        Next
                    End If
                Else
                    ' For a non-calendar year, the years that overlap the range from datum to the
                    ' end of the current year are used, and the current year is skipped because it
                    ' was queried above.
                    For Each r As AppRok In uow2000.AplikaciaData.ROTDict.RokyPretinajuceRozsah(datum, lrs.AppRok.RokuKoniec)
                        If r.Rok <> lrs.AppRok.Rok Then
                            Using uow1 = CType(uow2000.AplikaciaData.SpolocneAppData.VytvorUOWPodlaRoka(uow2000.AplikaciaData, r.Rok, uow2000.AplikaciaData.ROT.Aplikacia, "1"), UnitOfWorkEcoSun)
                                OasisKartFaktUpominkaLastYear.AddRange((From a In uow1.Query(Of tPolFS) Where a.DokladFS.DatumV.Date >= datum.Date Select a.SkladKarta.Katalog.Oid).ToList())
                                OasisKartFaktUpominkaLastYear.AddRange((From a In uow1.Query(Of tPolCPCD) Where a.DokladCPCD.DatumV.Date >= datum.Date Select a.SkladKarta.Katalog.Oid).ToList())
                                OasisKartFaktUpominkaLastYear.AddRange((From a In uow1.Query(Of tPolOPF) Where a.DokladOPF.DatumV.Date >= datum.Date Select a.SkladKarta.Katalog.Oid).ToList())
                            End Using
                        End If
                    Next
                End If

                ' The distinct catalog Oids that had any movement since datum; candidates found
                ' here are left unmarked.
                OasisKatalogOid = OasisKartFaktUpominkaLastYear.Distinct().ToList()

                Dim OasisTotalCount = OasisKatalogOK.Count

                ' Candidates are processed in batches of lPocetParametrov, and the loop ends at
                ' the first empty batch. Example: 2500 candidates at 1000 per batch give 1000,
                ' 1000 and 500, then exit. A size of 0 makes the first batch empty, so nothing is
                ' marked.
                For count = 1 To 10000000
                    Dim OasisTake = (From o In OasisKatalogOK Select o).Skip(((count - 1) * lPocetParametrov)).Take(lPocetParametrov).ToList()

                    If OasisTake.Count = 0 Then
                        Exit For
                    End If
                    Dim reti As String = String.Empty
                    For Each itm In OasisTake
                        ' Only candidates without movement are added, each as a quoted Guid
                        ' literal followed by a comma.
                        If Not (OasisKatalogOid.Contains(itm)) Then
                            reti = reti & $"'{itm.ToString}',"
                        End If
                    Next

                    If Not String.IsNullOrEmpty(reti) Then
                        ' The trailing comma is removed. A batch in which every candidate had
                        ' movement sends no statement at all.
                        reti = reti.Substring(0, reti.Length - 1)
                        ' The table name comes from the XPO class info, so the statement targets
                        ' the table that tKatalog is mapped to.
                        Dim oCI = uow2000.AplikaciaData.DictionarySun.GetClassInfo(GetType(tKatalog))
                        Dim TableName = oCI.TableName
                        Dim s As String
                        ' A Nothing mark becomes an empty string, and single quotes are doubled so
                        ' the value stays one SQL literal.
                        Dim znackaKarty As String = If(lZnackaKarty, "").Replace("'", "''")

                        ' SQLite gets double-quoted identifiers and the other listed engines plain
                        ' ones; any other engine raises NotImplementedException.
                        Select Case uow2000.AplikaciaData.SQLEngine()
                            Case eSQLEngineType.SQLite
                                s = $"UPDATE ""{TableName}"" SET ""OznacX"" = '{znackaKarty}' WHERE ""Oid"" IN ({reti})"
                            Case eSQLEngineType.Oracle, eSQLEngineType.MySQL
                                s = $"UPDATE {TableName} SET OznacX = '{znackaKarty}' WHERE Oid IN ({reti})"
                            Case eSQLEngineType.MSSQL
                                s = $"UPDATE {TableName} SET OznacX = '{znackaKarty}' WHERE Oid IN ({reti})"
                            Case eSQLEngineType.Postgres
                                s = $"UPDATE {TableName} SET OznacX = '{znackaKarty}' WHERE Oid IN ({reti})"
                            Case Else
                                Throw New NotImplementedException($"Chýba ObjectType SQL update tabuľky {TableName} pre SQL {uow2000.AplikaciaData.SQLEngine()}")
                        End Select
                        uow2000.ExecuteNonQuery(s)
                    End If
                Next
            End If

            Fw.Win.Info.Cakaj(False, "Pracujem")

        End Sub

        ''' <summary>
        ''' Compares a line's unit price with a reference purchase or average price. When the
        ''' difference passes the user's limits, or when a global setting asks for it, the method
        ''' opens the card editor on its prices. When the editor is not to be opened, the line is
        ''' marked with X instead.
        ''' </summary>
        Public Shared Sub ZobrazKartySoZmenenouCenou(AW As Fw.Win.AplikaciaWin, ADE As AplikaciaDataEcosun, lUow As UnitOfWorkEcoSun, lPolozka As tPol, editMod As Fw.Win.EditMod, Optional ignorujNastavenie As Boolean = False)
            Dim zCena As Decimal
            ' Only new, changed and copied records are checked.
            If editMod <> Fw.Win.EditMod.Novy And editMod <> Fw.Win.EditMod.Zmena And editMod <> Fw.Win.EditMod.Kopia Then Exit Sub
            If Not ADE.Nastavenia.UzivatelOasis.ZmenaPredajneCeny Then Exit Sub
            If ADE.AktualnyUzivatel.Pristup("VidietPredajneCeny") = 0 Then Exit Sub

            ' Cards numbered "." and cards without a warehouse are skipped.
            If lPolozka.SkladKarta?.Katalog?.Cislo?.Equals(".") Or lPolozka.SkladKarta?.Sklad Is Nothing Then Exit Sub

            'prípad že je položka je služba
            If lPolozka.SkladKarta?.Katalog?.Charakter = eCharakterKarty.SLUZBA_OS OrElse lPolozka.SkladKarta?.Katalog?.Charakter = eCharakterKarty.SLUZBA_TRANSPORT Then Exit Sub

            zCena = 0
            ' The compared price is CenaBezDph, or Cena_mj for a fixed MJPV, converted through
            ' GetPocetMjCena.
            Dim pCena As Decimal = lPolozka.CenaBezDph

            If lPolozka.MJPV IsNot Nothing AndAlso lPolozka.MJPV.Typ = eTypMJ.Fixna Then pCena = lPolozka.Cena_mj

            pCena = lPolozka.GetPocetMjCena(pCena, True)

            ' Lines on a warehouse flagged Neviazany take prices from the stock card; all others
            ' take them from the catalog record.
            Dim sklneviazaneMat As Boolean = lPolozka.SkladKarta.Sklad IsNot Nothing AndAlso lPolozka.SkladKarta.Sklad.Neviazany

            ' The reference is the last purchase price, the last purchase price with ON, or
            ' otherwise the average price stored in a CenaPriemNN property read by name.
            Select Case ADE.Nastavenia.UzivatelOasis.ZmenuCenyPredCenyVykonatPodla
                Case eZmenaCenyNakupu.PoslednaNakupCena
                    If sklneviazaneMat Then
                        zCena = lPolozka.SkladKarta.CenaNakupBezDph
                    Else
                        zCena = lPolozka.SkladKarta.Katalog.CenaNakupBezDph
                    End If

                Case eZmenaCenyNakupu.PoslednaNakupCenaON
                    If sklneviazaneMat Then
                        zCena = lPolozka.SkladKarta.CenaNakupBezDphOn
                    Else
                        zCena = lPolozka.SkladKarta.Katalog.CenaNakupBezDphOn
                    End If
                Case Else
                    If lPolozka.DokladFenrevel.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                        ' In a calendar year the month is padded to two digits, so a March
                        ' document reads CenaPriem03.
                        Dim mesiac = CType(lPolozka.DokladFenrevel, tDokladFenrevelShop).Datum.Month.ToString.PadLeft(2, "0"c)
                        zCena = CDec(lPolozka.SkladKarta.Katalog.GetMemberValue("CenaPriem" & mesiac))
                    Else
                        Dim datum = DirectCast(lPolozka.DokladFenrevel, tDokladFenrevelShop).Datum
                        Dim app = lPolozka.DokladFenrevel.Uow.AplikaciaData.ROT.AppRok
                        Dim obdobie As Integer
                        ' If the date maps to no period, a date before the year start uses period
                        ' 1 and any other date uses PocetObdobi kept within 1 to 12; a PocetObdobi
                        ' of 15 gives 12.
                        If Not app.TryObdobieZDatumu(datum, obdobie) Then
                            obdobie = If(datum.Date < app.RokuZaciatok.Date, 1, Math.Min(12, Math.Max(1, app.PocetObdobi)))
                        End If

                        zCena = CDec(lPolozka.SkladKarta.Katalog.GetMemberValue("CenaPriem" & obdobie.ToString("00")))
                    End If

            End Select

            ' A zero reference is replaced by 1 to avoid dividing by zero, which makes the
            ' difference 100 × pCena − 100.
            If zCena = 0 Then
                zCena = 1
            End If

            Dim zmenenaCena As Boolean = False
            ' Percentage difference from the reference: pCena 120 against 100 gives 20 and is
            ' checked against the upper limit; pCena 80 gives −20, whose absolute value is checked
            ' against the lower limit.
            Dim OCenaRozdiel As Decimal = (100 * pCena / zCena) - 100

            If OCenaRozdiel < 0 Then
                If [Math].Abs(OCenaRozdiel) >= ADE.Nastavenia.UzivatelOasis.SpodnaHranicaZmenyPredCeny Then zmenenaCena = True
            Else
                If OCenaRozdiel >= ADE.Nastavenia.UzivatelOasis.HornaHranicaZmenyPredCeny Then zmenenaCena = True

            End If

            ' This global setting makes every line that passed the earlier checks count as
            ' changed.
            If ADE.Nastavenia.GlobalOasis.ZmenaPredajnychCienPoZadaniON Then zmenenaCena = True

            ' The card is opened if NeotvaratKartyPriZmeneCeny is off, or if the caller passes
            ' ignorujNastavenie.
            If zmenenaCena AndAlso (Not ADE.Nastavenia.GlobalOasis.NeotvaratKartyPriZmeneCeny Or ignorujNastavenie) Then
                Dim lEditDetailParametreKarta As New Fw.Win.EditDetailParametre
                ' The card is loaded in a separate unit, so the editor commits it independently of
                ' the document's unit.
                Dim lDokladFenrevelUOW As New UnitOfWorkEcoSun(ADE)

                lEditDetailParametreKarta.EditMod = Fw.Win.EditMod.Zmena
                lEditDetailParametreKarta.EditObjectType = tKarta.dajTypKarty(lPolozka.SkladKarta.Katalog.Charakter)
                lEditDetailParametreKarta.Commit = True
                lEditDetailParametreKarta.AplikaciaWin = AW

                Dim objektKarta As tKarta = lDokladFenrevelUOW.FindObjectByOid(Of tKarta)(lPolozka.SkladKarta.Oid, False)
                ' If the card cannot be found, the method ends without marking anything.
                If objektKarta Is Nothing Then Exit Sub
                lEditDetailParametreKarta.EditObject = objektKarta
                Dim PoslednaNC As Decimal
                Dim DatumOD As Date

                ' For FS lines, the last purchase price adds ON1 per Prijem_mj and ON2 per Prijem
                ' to pCena, using the card or catalog prices chosen as before. A Prijem of 0 gives
                ' 0, which avoids the division.
                If TypeOf lPolozka Is tPolFS Then
                    Dim PolozkaFS = DirectCast(lPolozka, tPolFS)
                    Dim lIOasisCeny As IOasisCeny

                    If sklneviazaneMat Then
                        lIOasisCeny = lPolozka.SkladKarta
                    Else
                        lIOasisCeny = lPolozka.SkladKarta.Katalog
                    End If

                    Dim oknoPoslednaNC As New PolPoslednaNC()

                    oknoPoslednaNC.Datum = DirectCast(lPolozka.DokladFenrevel, tDokladFenrevelShop).Datum
                    oknoPoslednaNC.Oid = lPolozka.Oid
                    oknoPoslednaNC.Cena_mj = lPolozka.Cena_mj
                    oknoPoslednaNC.MjpvOid = If(lPolozka.MJPV?.Oid, Guid.Empty)
                    oknoPoslednaNC.CenaBezDph = lPolozka.CenaBezDph
                    oknoPoslednaNC.CenaDph = lPolozka.CenaDph
                    oknoPoslednaNC.ON1 = PolozkaFS.ON1
                    oknoPoslednaNC.ON2 = PolozkaFS.ON2
                    oknoPoslednaNC.PercentoDPH = If(lPolozka.DphSadzba?.Percento, 0)
                    oknoPoslednaNC.Prijem_mj = lPolozka.Prijem_mj

                    If lPolozka.Prijem = 0 Then
                        PoslednaNC = 0
                    Else
                        PoslednaNC = pCena + (oknoPoslednaNC.GetPocetMjCena(lIOasisCeny, oknoPoslednaNC.ON1, True) / lPolozka.Prijem_mj) + (oknoPoslednaNC.GetPocetMjCena(lIOasisCeny, oknoPoslednaNC.ON2, True) / lPolozka.Prijem)
                    End If

                    ' For invoices the start date is DatumP of the linked DokladPE; otherwise it
                    ' is the document date.
                    If PolozkaFS.DokladFS.JeFA Then
                        DatumOD = DirectCast(PolozkaFS.DokladPE, tDokladPEVE).DatumP.Date
                    Else
                        DatumOD = DirectCast(lPolozka.DokladFenrevel, tDokladFenrevelShop).Datum.Date
                    End If
                Else
                    PoslednaNC = pCena
                    DatumOD = DirectCast(lPolozka.DokladFenrevel, tDokladFenrevelShop).Datum.Date
                End If

                Dim lEditKatalogKarta As New EditKatalogKarta(lEditDetailParametreKarta)
                ' The editor opens on its price page, showing the current price, the last purchase
                ' price and the start date.
                lEditKatalogKarta.PrepniNaCeny(pCena, PoslednaNC, DatumOD)
                If lEditKatalogKarta.ShowDialog() = DialogResult.OK Then

                    If ADE.Nastavenia.GlobalOasis.OznacitSkladKartuX Then

                        Dim ObjektKartaOid = lEditKatalogKarta.ObjektKarta.Oid
                        Dim ObjektKartaKatalogOid = lEditKatalogKarta.ObjektKarta.Katalog.Oid

                        ' A Presny price-history entry for this card or catalog record created
                        ' within the last 10 seconds is taken as the sign that the dialog saved a
                        ' price; only then are the card and the catalog record marked X and
                        ' committed.
                        If lUow.Query(Of tHistoriaCeny).Any(Function(h) (h.Katalog = ObjektKartaKatalogOid Or h.SkladKarta = ObjektKartaOid) And h.LogDatumVytvorenia.AddSeconds(10) > Now And h.TypCeny = eCenoveHladiny.Presny) Then
                            lEditKatalogKarta.ObjektKarta.OznacX = "X"
                            lEditKatalogKarta.ObjektKarta.Katalog.OznacX = "X"
                            lEditKatalogKarta.ObjektKarta.Uow.CommitChanges()
                        End If
                    End If
                End If
            Else
                ' When the editor is not opened, only the line itself is marked, and it is not
                ' committed here.
                If zmenenaCena Then
                    lPolozka.OznacX = "X"
                End If

            End If

        End Sub


        ''' <summary>
        ''' For each invalid stock card, all stock cards of its catalog record are read. If every
        ''' one of them is invalid, they are all marked X, and the catalog record too when oznAjKat
        ''' is set. A catalog record that still has a valid card is left alone. One commit covers
        ''' all the changes.
        ''' </summary>
        Public Shared Sub OznacNeplatneKatalogoveKarty(upgk As uPanelGrid, uow As UnitOfWorkEcoSun, oznAjKat As Boolean, zrusitPriznakXNaOstatnych As Boolean)

            Fw.Win.Info.Cakaj(True, "Označujem katalógové karty!")

            zrusitPriznakXNaOstatnych = False 'OASD-6291

            Dim lTkartaSkladovaQuery = From b As tKartaSkladova In uow.Query(Of tKartaSkladova)()
                                       Where b.PlatnostKarty = ePlatnostKarty.NeplatnaKarta
                                       Select b

            Dim lTkartaSkladovaList As List(Of tKartaSkladova) = lTkartaSkladovaQuery.ToList

            For Each lTkartaSkladova As tKartaSkladova In lTkartaSkladovaList

                Dim lFenrevelKatalog As tKatalog = lTkartaSkladova.Katalog

                Dim lTkartaSkladovaQueryPlatnase = From b As tKartaSkladova In uow.Query(Of tKartaSkladova)()
                                                   Where b.Katalog.Oid = lFenrevelKatalog.Oid
                                                   Select b

                Dim lTkartaSkladovaListPlatnase As List(Of tKartaSkladova) = lTkartaSkladovaQueryPlatnase.ToList

                Dim lOznacitVsetkySkladoveKarty As Boolean

                ' Despite its name, True in this flag means do not mark; an empty list or any
                ' valid card sets it.
                If lTkartaSkladovaListPlatnase.Count = 0 Then
                    lOznacitVsetkySkladoveKarty = True
                Else
                    lOznacitVsetkySkladoveKarty = False
                End If

                For Each lSkladovaKartaItem As tKartaSkladova In lTkartaSkladovaListPlatnase
                    If lSkladovaKartaItem.PlatnostKarty <> ePlatnostKarty.NeplatnaKarta Then
                        lOznacitVsetkySkladoveKarty = True
                    End If
                Next


                ' Reached only when every card of the catalog record is invalid. A catalog record
                ' with several invalid cards is processed once per card, which writes the same
                ' marks again.
                If lOznacitVsetkySkladoveKarty = False Then
                    For Each lSkladovaKartaItem As tKartaSkladova In lTkartaSkladovaListPlatnase
                        lSkladovaKartaItem.OznacX = "X"  'zvyrieňovať všetky karty katalógu podľa platnosti
                    Next
                    If oznAjKat Then
                        lFenrevelKatalog.OznacX = "X"
                    End If
                End If

            Next
            uow.CommitChanges()

            Fw.Win.Info.Cakaj(False, "Pracujem")

        End Sub

        ''' <summary>
        ''' Documents with ZakazanySave are refused with a warning. The category dialog runs with
        ''' application logic off; afterwards the document is reloaded and the focused grid row
        ''' redrawn.
        ''' </summary>
        Public Shared Sub KategorizujDoklad(editDoklad As tDoklad, oAplikaciaWin As AplikaciaWin, lGridView As DevExpress.XtraGrid.Views.Grid.GridView)
            If editDoklad Is Nothing Then Return

            If editDoklad.ZakazanySave Then
                Fw.Win.Info.Vystraha("Nemáte oprávnenie na zmenu dokladu!")
                Return
            End If

            editDoklad.AplikacnaLogikaVypnuta = True
            EditDokladStlpce.OknoDokladKategorie(editDoklad, oAplikaciaWin)
            editDoklad.AplikacnaLogikaVypnuta = False
            editDoklad.DeepReload(False)
            lGridView.RefreshRow(lGridView.FocusedRowHandle)
        End Sub

        ''' <summary>
        ''' Edits the focused document in its own unit through the service dialog. On OK it can also
        ''' copy the dialog's posting flags to the other selected documents, and the grid is
        ''' refreshed after OK in every case.
        ''' </summary>
        Public Shared Sub ServisnaOpravaDokladu(FocusedObject As tDokladFS, oAplikaciaWin As AplikaciaWin, panelGrid As uPanelGrid)
            If FocusedObject Is Nothing Then
                Return
            End If

            Dim lUow = FocusedObject.Uow

            Dim lEditDetailParametre As New Fw.Win.EditDetailParametre With {
                .EditMod = EditMod.Zmena,
                .EditObjectType = GetType(tDokladFS),
                .EditObject = FocusedObject,
                .UseMyUow = True,
                .AplikaciaWin = oAplikaciaWin,
                .Uow = lUow,
                .Commit = True
            }

            Using ladp As New EditServisnaOpravaDoklad(lEditDetailParametre)
                If ladp.ShowDialog() = DialogResult.OK Then

                    If ladp.UplatnitNaVsetkyOznaceneZaznamy Then

                        Dim tieZaznamy = panelGrid.GridView.GetSelectedItems(Of tDokladFS)()
                        If tieZaznamy.Count > 1 Then
                            ' The focused document is skipped because the dialog has already saved
                            ' it.
                            Dim ktoryJeFokusovany As Guid = FocusedObject.Oid
                            ' A Nothing value means leave this flag as it is on the other
                            ' documents.
                            Dim zauctFa As Boolean? = ladp.ZauctFa
                            Dim zauctSkl As Boolean? = ladp.ZauctSkl
                            For Each doklad In tieZaznamy
                                If doklad.Oid = ktoryJeFokusovany Then Continue For

                                Dim updatovat As Boolean = False
                                If zauctFa.HasValue AndAlso doklad.ZauctFa <> zauctFa.Value Then
                                    doklad.ZauctFa = zauctFa.Value
                                    updatovat = True
                                End If

                                If zauctSkl.HasValue AndAlso doklad.ZauctSkl <> zauctSkl.Value Then
                                    doklad.ZauctSkl = zauctSkl.Value
                                    updatovat = True
                                End If

                                ' Only documents whose flags actually changed are saved, with
                                ' application logic off during the save.
                                If updatovat Then
                                    Try
                                        doklad.AplikacnaLogikaVypnuta = True
                                        doklad.SaveAndCommit()
                                    Finally
                                        doklad.AplikacnaLogikaVypnuta = False

                                    End Try
                                End If
                            Next

                        End If
                    End If
                    panelGrid.RefreshGrid()
                End If
            End Using
        End Sub

        ''' <summary>
        ''' Asks which orders to recalculate. The choices are those marked X in the database, every
        ''' row in the grid, or the selected rows. The chosen objects' Oids are passed to
        ''' PrepoctyOasis for type T, and the grid is refreshed afterwards.
        ''' </summary>
        Public Shared Sub PrepocetObjednavokzGridu(Of T)(pPanel As uPanelGrid)

            Dim lPopFenrevel As New PrepoctyOasis(pPanel.oAplikaciaData)

            Dim ftb As New Fw.Win.FormVyberZGridu(pPanel.oAplikaciaWin, pPanel.GridView.GridControl.FindForm(), "Výber objednávok", "OK", False, False, False, False, Fw.Data.eTypVyberu.ZaznamyOznacene)
            ' Adds the whole-grid choice to the dialog's list under its own caption.
            ftb.BLookUpEditTypVyberu.PridajItem(Fw.Data.eTypVyberu.VsetkoVZozname)
            ftb.BLookUpEditTypVyberu.PremenujItem(New System.Enum() {Fw.Data.eTypVyberu.VsetkoVZozname}, New String() {"Všetky objednávky v zozname"})

            ftb.BLookUpEditTypVyberu.EditValue = Fw.Data.eTypVyberu.ZaznamyOznacene

            ' Cancel exits before any unit is created.
            If ftb.ShowDialog() = DialogResult.Cancel Then Exit Sub

            Dim lTypVyberu = CType(ftb.BLookUpEditTypVyberu.EditValue, Fw.Data.eTypVyberu)

            Dim lUow As New UnitOfWorkEcoSun(pPanel.oAplikaciaData)
            Dim SelectedGUIDs = New List(Of T)
            Dim lObjectsGuidList As New List(Of Guid)
            Dim lXPObjectObneDor As XPObjectObneDor
            Dim lTrueCollection As XPCollectionSun(Of T)

            Select Case lTypVyberu
                Case Fw.Data.eTypVyberu.VsetkoVoVyberovomZozname
                    ' This choice reads from the database every T with OznacX = "X", not only the
                    ' rows the grid shows.
                    lTrueCollection = New XPCollectionSun(Of T)(lUow, CriteriaOperator.Parse($"{NameOf(tDokladOPF.OznacX)} = ?", "X"))
                    For Each lObjektXP In lTrueCollection
                        SelectedGUIDs.Add(lObjektXP)
                    Next
                Case Fw.Data.eTypVyberu.VsetkoVZozname
                    For riadok = 0 To pPanel.GridView.DataRowCount - 1
                        SelectedGUIDs.Add(pPanel.GridView.GetRow(riadok))
                    Next
                Case Else
                    For Each n In pPanel.GridView.GetSelectedRows
                        SelectedGUIDs.Add(pPanel.GridView.GetRow(n))
                    Next
            End Select

            ' With an empty selection, the focused row is used when its handle is above 0.
            If SelectedGUIDs.Count = 0 Then
                If pPanel.GridView.FocusedRowHandle > 0 Then
                    SelectedGUIDs.Add(pPanel.GridView.GetRow(pPanel.GridView.FocusedRowHandle))
                End If
            End If

            For Each lObjekt In SelectedGUIDs
                ' Rows that are not XPObjectObneDor are skipped.
                lXPObjectObneDor = TryCast(lObjekt, XPObjectObneDor)
                If lXPObjectObneDor IsNot Nothing Then
                    lObjectsGuidList.Add(lXPObjectObneDor.Oid)
                End If
            Next

            AddHandler lPopFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            lPopFenrevel.PrepocetObjednavok(GetType(T), lObjectsGuidList)
            RemoveHandler lPopFenrevel.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            pPanel.RefreshGrid()

        End Sub


        ''' <summary>
        ''' Builds the column specs for the card lookup, each as text split by '|' into field,
        ''' caption and format. The defaults are number, name and EAN; the document type then
        ''' selects user search settings, an optional price column and extra columns depending on
        ''' installation flags. PridajStlpec adds the captions, and numeric card numbers replace the
        ''' number column at the end.
        ''' </summary>
        Public Shared Function GetStlpceKarty(pDoklad As tDokladFenrevelShop, pSklad As tSklad, Optional ZobrazitDisponibilnyStav As Boolean = False) As String()
            Dim ADE = pDoklad.AplikaciaDataEcoSun
            Dim [DO] = pDoklad
            Dim NastFenrevelUzivatel = ADE.Nastavenia.UzivatelOasis
            Dim NastShpUzivatel = ADE.Nastavenia.UzivatelShop
            Dim polia = New List(Of String)()
            Dim Stlpec1 As String
            Dim Stlpec2 As String
            Dim Stlpec3 As String
            Dim Stlpec4 As String
            Dim StlpecStav As String
            Dim StlpecCena As String
            Dim StlpecMeno As String
            ' nastOn applies only when the setting is on and the document is a tDokladPE.
            Dim nastOn = ADE.Nastavenia.GlobalOasis.VyhladavanieEANKatCislo AndAlso TypeOf pDoklad Is tDokladPE

            Stlpec1 = "Katalog.Cislo"
            Stlpec2 = "Katalog.Nazov"
            Stlpec3 = "Katalog.EAN"
            Stlpec4 = ""
            ' Field Stav with an empty caption and a display format.
            StlpecStav = "Stav||# ##0.00;;\"
            StlpecCena = ""
            StlpecMeno = ""

            Dim StlpecJKPOV As String

            ' The extra column depends on flags of SpolocneAppData; with none set it stays empty
            ' and PridajStlpec skips it.
            If ADE.SpolocneAppData.Pelvino Then
                StlpecJKPOV = "Katalog.JKPOV"
            ElseIf ADE.SpolocneAppData.Roofing Then
                'OASD-6278
                StlpecJKPOV = "Katalog.KartaSkupina.Skupina"
            ElseIf (ADE.SpolocneAppData.ObrarelCentrala) Then
                StlpecJKPOV = "Katalog.HlavnyDodavatel.Organizacia.Nazov"
            Else
                StlpecJKPOV = ""
            End If

            'OASD-4646
            Dim CC1 = [DO].CenyNaKarte.DajPoleCenyPreLookupPol(pSklad)
            ' CC1 is the price field for this warehouse and CC2 its name, used as the caption of
            ' the price column.
            Dim CC2 = [DO].CenyNaKarte.lCenaZKarty.Nazov

            'OKI-5066
            If TypeOf pDoklad Is tParagon Then
                'OASD-6469
                Stlpec1 = GetDataHladanie(NastShpUzivatel.Hladanie1)
                ' Register documents use four shop search settings, sales use three Odbyt
                ' settings, leaving Stlpec4 empty, and purchases use four Nakup settings.
                Stlpec2 = GetDataHladanie(NastShpUzivatel.Hladanie2)
                Stlpec3 = GetDataHladanie(NastShpUzivatel.Hladanie3)
                Stlpec4 = GetDataHladanie(NastShpUzivatel.Hladanie4)
                If CC1 IsNot Nothing Then StlpecMeno = $"{CC1}|{CC2}|# ##0.00;;\"
            ElseIf [DO].TpohPredaj Then
                Stlpec1 = GetDataHladanie(NastFenrevelUzivatel.HladanieOdbyt1)
                Stlpec2 = GetDataHladanie(NastFenrevelUzivatel.HladanieOdbyt2)
                Stlpec3 = GetDataHladanie(NastFenrevelUzivatel.HladanieOdbyt3)
                If CC1 IsNot Nothing Then StlpecMeno = $"{CC1}|{CC2}|# ##0.00;;\"
            ElseIf [DO].TpohNakup Then
                Stlpec1 = GetDataHladanie(NastFenrevelUzivatel.HladanieNakup1)
                Stlpec2 = GetDataHladanie(NastFenrevelUzivatel.HladanieNakup2)
                Stlpec3 = GetDataHladanie(NastFenrevelUzivatel.HladanieNakup3)
                Stlpec4 = GetDataHladanie(NastFenrevelUzivatel.HladanieNakup4)
                If CC1 IsNot Nothing Then StlpecMeno = $"{CC1}|{CC2}|# ##0.00;;\"
            End If

            'Aby sa mohla vykonať medzi zámena je nutné aby podmienky A1 v PridajStlpec boli disjunknutné
            Dim VratPrelozenyKodTohtoBloku As Func(Of String, String) = Function(Stlpec As String)
                                                                            If Stlpec.IsNotEmpty() Then
                                                                                If Stlpec.Equals("Katalog.KatalogoveCislo") Then
                                                                                    Return "Katalog.ZoznamKatCisel"
                                                                                ElseIf Stlpec.Equals("Katalog.EAN") Then
                                                                                    Return "Katalog.ZoznamEAN"
                                                                                End If
                                                                            End If
                                                                            Return Stlpec
                                                                        End Function

            ' When nastOn is set, the catalog number and EAN columns become their list variants,
            ' which PridajStlpec then labels Katalóg.čísla and EANy.
            If nastOn Then
                Stlpec1 = VratPrelozenyKodTohtoBloku.Invoke(Stlpec1)
                Stlpec2 = VratPrelozenyKodTohtoBloku.Invoke(Stlpec2)
                Stlpec3 = VratPrelozenyKodTohtoBloku.Invoke(Stlpec3)
                Stlpec4 = VratPrelozenyKodTohtoBloku.Invoke(Stlpec4)
                StlpecStav = VratPrelozenyKodTohtoBloku.Invoke(StlpecStav)
                StlpecMeno = VratPrelozenyKodTohtoBloku.Invoke(StlpecMeno)
            End If

            ' The order of these calls is the column order of the lookup; empty specs are dropped
            ' inside PridajStlpec.
            PridajStlpec(polia, Stlpec1, ADE)
            PridajStlpec(polia, Stlpec2, ADE)
            PridajStlpec(polia, Stlpec3, ADE)
            PridajStlpec(polia, Stlpec4, ADE)
            PridajStlpec(polia, StlpecStav, ADE)

            If ZobrazitDisponibilnyStav Then
                PridajStlpec(polia, $"{NameOf(tKatalog.DisponibilnyStav)}||# ##0.00;;\", ADE)
            End If

            PridajStlpec(polia, StlpecMeno, ADE)

            ' Added when any of Pelvino, Roofing or ObrarelCentrala is set. Otherwise StlpecJKPOV
            ' is empty anyway.
            If Not (ADE.SpolocneAppData.Pelvino = False AndAlso ADE.SpolocneAppData.Roofing = False) OrElse ADE.SpolocneAppData.ObrarelCentrala Then
                PridajStlpec(polia, StlpecJKPOV, ADE)
            End If

            If ADE.SpolocneAppData.MelvoRo Then
                PridajStlpec(polia, "Katalog.Nazov2", ADE)
            End If

            'OKI-13515 C.S.KATALOGOVE_CISLO
            If (ADE.Nastavenia.GlobalOasis.CislaKarietNumericke) Then
                ' Matches only the exact text "Katalog.Cislo|Číslo", which PridajStlpec produces
                ' because it keeps the Katalog. prefix when numbers are numeric.
                NahradStlpec(polia, "Katalog.Cislo|Číslo", "Katalog.CisloNum|Číslo")
            End If

            Return polia.ToArray()
        End Function

        ''' <summary>
        ''' Appends a caption to a field spec and adds it to the list; empty specs are skipped. The
        ''' first matching test wins, so the exact test for "katalog.nazov" lets "Katalog.Nazov2"
        ''' fall through to its own branch, while "Katalog.CisloNum" gets "|Číslo". Specs that match
        ''' no test, such as the Stav spec, are added as they are.
        ''' </summary>
        Private Shared Sub PridajStlpec(polia As List(Of String), Stlpec1 As String, ADE As AplikaciaDataEcosun)
            If Stlpec1.IsEmpty Then Return
            If Stlpec1.ToLower() = "katalog.nazov" Then

                ' With VyberKarietVlastneStlpce the "Katalog." prefix is removed for name, catalog
                ' number and EAN, and for the number only when numbers are not numeric.
                If ADE.Nastavenia.UzivatelOasis.VyberKarietVlastneStlpce Then
                    Stlpec1 = Stlpec1.Replace("Katalog.", "")
                End If

                Stlpec1 &= "|Názov"

            ElseIf Stlpec1.ToLower.Contains("katalog.katalogovecislo") Then

                If ADE.Nastavenia.UzivatelOasis.VyberKarietVlastneStlpce Then
                    Stlpec1 = Stlpec1.Replace("Katalog.", "")
                End If

                Stlpec1 &= "|Katalóg.Číslo"

            ElseIf Stlpec1.ToLower.Contains("katalog.zoznamkatcisel") Then
                Stlpec1 &= "|Katalóg.čísla"

            ElseIf Stlpec1.ToLower.Contains("katalog.ean") Then

                If ADE.Nastavenia.UzivatelOasis.VyberKarietVlastneStlpce Then
                    Stlpec1 = Stlpec1.Replace("Katalog.", "")
                End If

                Stlpec1 &= "|EAN"

            ElseIf Stlpec1.ToLower.Contains("katalog.zoznamean") Then
                Stlpec1 &= "|EANy"

            ElseIf Stlpec1.ToLower.Contains("katalog.cislo") Then

                If ADE.Nastavenia.UzivatelOasis.VyberKarietVlastneStlpce AndAlso Not ADE.Nastavenia.GlobalOasis.CislaKarietNumericke Then
                    Stlpec1 = Stlpec1.Replace("Katalog.", "")
                End If

                Stlpec1 &= "|Číslo"

            ElseIf Stlpec1.ToLower.Contains("cisloplu") Then
                Stlpec1 &= "|Číslo PLU"

            ElseIf Stlpec1.ToLower.Contains("katalog.jkpov") Then
                Stlpec1 &= "|JKPOV"

            ElseIf Stlpec1.ToLower.Contains("katalog.nazov2") Then
                Stlpec1 &= "|Názov 2"

            ElseIf Stlpec1.ToLower.Contains("katalog.kartaskupina.skupina") Then
                Stlpec1 &= "|Skupina"

            ElseIf Stlpec1.ToLower.Contains("katalog.hlavnydodavatel.organizacia.nazov") Then
                Stlpec1 &= "|Hl.dodávateľ"

            End If
            polia.Add(Stlpec1)
        End Sub

        Private Shared Sub NahradStlpec(ByRef polia As List(Of String), povodny As String, nahradzujuci As String)
            ' Only the first exact match is replaced; if there is no match the list is unchanged.
            Dim index = polia.IndexOf(povodny)
            If index >= 0 Then polia(index) = nahradzujuci
        End Sub

        Private Shared Function GetDataHladanie(AkoHladat As System.Enum) As String
            ' The column name is the value of HladanieTabulkaStlpecAttribute on the chosen enum
            ' member.
            GetDataHladanie = EnumHelper.GetCustomAttribute(AkoHladat, True, GetType(HladanieTabulkaStlpecAttribute))
        End Function


        ''' <summary>
        ''' Opens the posting editor for one FS line, using the caller's unit without committing
        ''' when one is given, or committing itself when it is not. ValidaciaPredEditPol is set to
        ''' True while the dialog is open, and the earlier value is put back after OK.
        ''' </summary>
        Public Shared Sub ZobrazPredkontaciuPolozky(EditPolozka As tPolFS, oAplikaciaWin As AplikaciaWin, uow As UnitOfWorkEcoSun)
            If EditPolozka Is Nothing Then Return

            Dim lEditDetailParametre As New Fw.Win.EditDetailParametre
            lEditDetailParametre.EditMod = Fw.Win.EditMod.Zmena
            lEditDetailParametre.EditObjectType = Nothing
            If uow IsNot Nothing Then
                lEditDetailParametre.Uow = uow
                lEditDetailParametre.Commit = False
            Else
                lEditDetailParametre.Commit = True
            End If

            lEditDetailParametre.AplikaciaWin = oAplikaciaWin
            lEditDetailParametre.EditObject = EditPolozka

            Dim lEditAFD = New EditPredkontaciaPolozka(lEditDetailParametre)

            Dim nePovolitPrepoctyPriEditPolozky = DirectCast(EditPolozka.DokladFS, tDoklad).ValidaciaPredEditPol
            DirectCast(EditPolozka.DokladFS, tDoklad).ValidaciaPredEditPol = True

            If lEditAFD.ShowDialog() = DialogResult.OK Then
                DirectCast(EditPolozka.DokladFS, tDoklad).ValidaciaPredEditPol = nePovolitPrepoctyPriEditPolozky
            End If

        End Sub

        ''' <summary>
        ''' Opens the bulk posting form modally for the given movement type.
        ''' </summary>
        Public Shared Sub SubGAPredkontacii(oAplikaciaWin As AplikaciaWin, lTpoh As eTpoh)
            Dim lForma = New HromadnaPredkontaciaOasis(oAplikaciaWin, lTpoh)
            lForma.ShowDialog()
        End Sub

        ''' <summary>
        ''' Opens the posting editor for a whole FS document, using the caller's unit without
        ''' committing when one is given, or committing itself when it is not.
        ''' </summary>
        Public Shared Sub ZobrazPredkontaciuDokladu(EditDoklad As tDokladFS, oAplikaciaWin As AplikaciaWin, uow As UnitOfWorkEcoSun)
            If EditDoklad Is Nothing Then Return

            Dim lEditDetailParametre As New Fw.Win.EditDetailParametre
            lEditDetailParametre.EditMod = Fw.Win.EditMod.Zmena
            lEditDetailParametre.EditObjectType = Nothing
            If uow IsNot Nothing Then
                lEditDetailParametre.Uow = uow
                lEditDetailParametre.Commit = False
            Else
                lEditDetailParametre.Commit = True
            End If

            lEditDetailParametre.AplikaciaWin = oAplikaciaWin
            lEditDetailParametre.EditObject = EditDoklad

            Dim lEditAFD = New EditPredkontaciaDoklad(lEditDetailParametre)


            If lEditAFD.ShowDialog() = DialogResult.OK Then
            End If

        End Sub

        ''' <summary>
        ''' Locks each selected document through ZamokDokladu, passing the object type of the grid's
        ''' server collection source. A lock of the document alone or together with its
        ''' counter-document counts as a success, a failed lock counts as a failure, and other
        ''' results are counted as neither. One summary message follows, and nothing happens when no
        ''' row is selected.
        ''' </summary>
        Public Shared Sub UzamkniDoklad(in_Panel As uPanelGrid, in_UOW As UnitOfWorkSun)

            Dim trueObject As XPObjectObneDor

            Dim lResultYES As Integer = 0
            Dim lResultNO As Integer = 0

            If in_Panel.GridView.GetSelectedRows.Count > 0 Then

                For Each n As Integer In in_Panel.GridView.GetSelectedRows

                    trueObject = DirectCast(in_Panel.GridView.GetRow(n), XPObjectObneDor)

                    Dim objectType = CType(in_Panel.GridControl.DataSource, XPServerCollectionSource).ObjectType
                    Dim msgText = ZamokDokladu(in_UOW, trueObject.Oid, objectType)

                    Select Case msgText
                        Case EnumOznamZamykania.Neúspešné_uzamknutie
                            lResultNO += 1
                        Case EnumOznamZamykania.Doklad_aj_protidoklad_uzamknuty, EnumOznamZamykania.Doklad_Uzamknuty
                            lResultYES += 1
                    End Select
                Next

                Info.Oznam($"Úspešne uzamknuté doklady: {lResultYES}", $"Neúspešne uzamknuté doklady: {lResultNO}")
                in_Panel.RefreshGrid()

            End If


        End Sub

        ''' <summary>
        ''' Unlocks each selected document and shows one message per row. The messages cover
        ''' success, success together with the counter-document, failure, and a missing right to
        ''' remove another user's lock.
        ''' </summary>
        Public Shared Sub Odomknidoklad(in_panel As uPanelGrid, in_uow As UnitOfWorkSun)

            If in_panel.GridView.GetSelectedRows.Count > 0 Then

                Dim trueObject As XPObjectObneDor
                For Each n As Integer In in_panel.GridView.GetSelectedRows

                    trueObject = DirectCast(in_panel.GridView.GetRow(n), tDoklad)

                    Dim objectType = CType(in_panel.GridControl.DataSource, XPServerCollectionSource).ObjectType
                    Dim msgText = ZrusenieZamkuDokladu(in_uow, trueObject.Oid, objectType)

                    Select Case msgText
                        Case EnumOznamZamykania.Neúspečné_odomknutie
                            Info.Vystraha("Neúspešné odomknutie dokladu!")
                        Case EnumOznamZamykania.Doklad_Odomknuty
                            Info.Oznam("Doklad odomknutý.")
                        Case EnumOznamZamykania.Doklad_aj_protidoklad_odomknuty
                            Info.Oznam("Doklad a protidoklad odomknutý.")
                        Case EnumOznamZamykania.Nepovolené_Zrusenie_Zamku
                            Info.Vystraha("Na zrušenie zámku dokladu používateľa nemáte oprávnenie!")
                    End Select

                Next

                in_panel.RefreshGrid()

            End If
        End Sub

        ''' <summary>
        ''' A null EditDoklad makes the first condition false and returns True. Only Rallevik
        ''' documents tied to a production order with movement code 153 or 253 are refused.
        ''' </summary>
        Public Shared Function MozemZmazatPIVI(EditDoklad As tDokladPIVI) As Boolean
            If EditDoklad?.Uow.AplikaciaData.SpolocneAppData.Rallevik Then
                If DirectCast(EditDoklad, tDokladFS).VyrobnyPrikaz IsNot Nothing Then
                    ' Only movement codes 153 and 253 are refused; other documents tied to a
                    ' production order may still be deleted.
                    If EditDoklad.Typ.TypPohybu.Kod = 153 OrElse EditDoklad.Typ.TypPohybu.Kod = 253 Then

                        Info.Vystraha("Doklad je naviazaný na výrobný príkaz, doklad je možné zmazať iba cez funkcie VP")
                        Return False
                    End If
                End If
            End If

            Return True
        End Function


        ''' <summary>
        ''' Opens the price history grid without blocking, over the whole history, using the global
        ''' settings of the application data.
        ''' </summary>
        Public Shared Sub DajHistoriuCien(oAplikaciaData As AplikaciaData, oAplikaciaWin As AplikaciaWin)

            Dim vyber = New GridHistoriaCeny.ParamVyberuCeny() With {
                    .NastaveniaOasis = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis,
                    .lCelaHistoria = True
                }

            Dim g As New GridHistoriaCeny(oAplikaciaWin, vyber)
            g.Show()


        End Sub

    End Class

End Namespace
