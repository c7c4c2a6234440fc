' Loads one accounting year's saldo-related records into a shared dictionary of Zdroj entries,
' keyed by year and object id, and adds findings for the year under check. The method walks FS
' invoices, OPF documents, bank items, cash items and journal lines through the given unit of
' work, turning each row into one entry. The PDF and PDFD passes only enrich entries the invoice
' pass already stored, so that pass must come first. Storing uses indexer assignment, so a later
' entry with the same key replaces an earlier one.
Imports ObneDor.EcoSun.Data.Pu
Imports System.Threading
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data.Pu
Partial Public Class KontrolaSaldoHkData

    ''' <summary>
    ''' The rok argument is the year being read. Findings are added only when it equals
    ''' param.Rok.Rok, so other years only fill the dictionary.
    ''' </summary>
    Private Shared Sub NacitajZdroje(uow As UnitOfWorkSelneRix,
                                     rok As String,
                                     zdroje As Dictionary(Of String, Zdroj),
                                     data As KontrolaSaldoHk.Snimka,
                                     param As KontrolaSaldoHk.Parametre,
                                     token As CancellationToken)

        OverZnameMetadata(uow)
        OverUplnyPristup(uow)
        ' The application year is used by ZdrojObdobie for invoices and journal lines. The other
        ' record kinds derive their period from param.Rok through CisloObdobia instead.
        Dim rot As AppRok = CType(CType(uow, UnitOfWorkSun).AplikaciaData, AplikaciaBase).ROT.AppRok

        '
        ' [Hk] DOKLADY FS
        '
        Dim qdbHk = uow.Query(Of tDokladFS)().
            Where(Function(x) (CObj(x.Saldo) IsNot Nothing) OrElse (x.FA) OrElse
                              (x.Tpoh = DocumentKind.PDFV) OrElse
                              (x.Tpoh = DocumentKind.PDFD))
        ' Null references become Guid.Empty in the projection, so the loop below tests for a
        ' missing saldo, account or journal document by comparing with Guid.Empty.
        Dim qHk = (From x In qdbHk Select x.Oid, x.Tpoh, x.FA, x.ObdobieMesiac, x.Datum, x.CisloFa, x.Celkom,
                        x.Dph, x.CmCelkom, x.CmDph, Ucet=If(x.Ucet Is Nothing, Guid.Empty, x.Ucet.Oid),
                        Saldo = If(x.Saldo Is Nothing, Guid.Empty, x.Saldo.Oid),
                        Org = If(x.Organizacia Is Nothing, Guid.Empty, x.Organizacia.Oid),
                        Partner = x.Organizacia.Nazov, Mena = x.Mena.KodMeny,
                        Den=If(x.DennikDokladFa Is Nothing, Guid.Empty, x.DennikDokladFa.Oid),
                        x.ZauctFa, Neuctovat = x.Typ.NeuctovatFA, NeuctovatUhrady = x.Typ.NeuctovatUhradyFA,
                        x.ManualnaPredkontaciaFA
                   ).ToList
        Dim rHk As Zdroj
        For Each rDok In qHk
            ' The pdf flag covers PDFV and PDFD documents. The pf flag covers their Zaloha
            ' variants, which the findings below exclude.
            Dim pdf As Boolean = (rDok.Tpoh = DocumentKind.PDFV) OrElse (rDok.Tpoh = DocumentKind.PDFD)
            Dim pf As Boolean = rDok.Tpoh = DocumentKind.PDFV_Zaloha OrElse rDok.Tpoh = DocumentKind.PDFD_Zaloha
            Dim neuctovat As Boolean = rDok.Neuctovat.GetValueOrDefault(False)
            Dim tabulka As Type = Nothing
            ' Only four document kinds map to a table. Any other kind is stored with an empty
            ' Tabulka.
            If rDok.Tpoh = DocumentKind.FVB Then
                tabulka = GetType(tDokladVE)
            ElseIf rDok.Tpoh = DocumentKind.FVU Then
                tabulka = GetType(tDokladPE)
            ElseIf rDok.Tpoh = DocumentKind.PDFV Then
                tabulka = GetType(tDokladPDFV)
            ElseIf rDok.Tpoh = DocumentKind.PDFD Then
                tabulka = GetType(tDokladPDFD)
            End If
            ' Znamienko is +1 for FVB and PDFV and -1 for every other kind, FVU and PDFD included.
            ' VS starts as the invoice number, and the PDFD pass later replaces it.
            rHk = New Zdroj With {
                .Oid = rDok.Oid, .Rok = rok, .Tabulka = If(tabulka Is Nothing, "", tabulka.FullName),
                .Datum = rDok.Datum,
                .Obdobie = ZdrojObdobie(rot, rDok.ObdobieMesiac, rDok.Datum, param),
                .DennikDokladOid = rDok.Den, .GroupOid = rDok.Oid, .UcetOid = rDok.Ucet, .SaldoOid = rDok.Saldo,
                .OrganizaciaOid = rDok.Org, .Partner = rDok.Partner, .VS = rDok.CisloFa.ToString, .Cislo = rDok.CisloFa.ToString,
                .Celkom = rDok.Celkom, .Dph = rDok.Dph, .CmCelkom = rDok.CmCelkom, .CmDph = rDok.CmDph, .Mena = rDok.Mena,
                .PDF = pdf, .PF = pf, .Znamienko = If(rDok.Tpoh = DocumentKind.FVB OrElse rDok.Tpoh = DocumentKind.PDFV, 1, -1),
                .Zauctovany = rDok.ZauctFa, .Neuctovat = neuctovat, .NeuctovatUhrady = rDok.NeuctovatUhrady,
                .Manualna = rDok.ManualnaPredkontaciaFA
            }
            zdroje(Kluc(rok, rDok.Oid)) = rHk
            ' P2 is raised for an FA document in the checked year that is not PDF, Zaloha or
            ' marked Neuctovat and has no saldo. For example, an invoice with Celkom 120 and an
            ' empty Saldo gives an error with Rozdiel 120.
            If rok = param.Rok.Rok AndAlso rDok.FA AndAlso (Not pdf AndAlso Not pf AndAlso Not neuctovat) Then
                If rDok.Saldo = Guid.Empty Then
                    data.Nalezy.Add(New KontrolaSaldoHk.Nalez() With {
                        .Kod = "P2", .Zavaznost = "Chyba", .UcetOid = rDok.Ucet, .Obdobie = rHk.Obdobie,
                        .Popis = $"Faktúra {rDok.CisloFa} nemá saldo.",
                        .Rozdiel = rDok.Celkom
                    })
                End If
            End If
            ' P4 applies to FA and PDF documents alike, except Zaloha ones, when there is no
            ' journal document or posting is not confirmed. One invoice can therefore get both P2
            ' and P4.
            If rok = param.Rok.Rok AndAlso
                    (rDok.FA OrElse pdf) AndAlso Not pf AndAlso
                    ((rDok.Den = Guid.Empty) OrElse (Not rDok.ZauctFa)) Then
                data.Nalezy.Add(New KontrolaSaldoHk.Nalez() With {
                    .Kod = "P4", .Zavaznost = "Upozornenie", .UcetOid = rDok.Ucet, .Obdobie = rHk.Obdobie,
                    .SaldoOid = rDok.Saldo, .Popis = $"Doklad {rDok.CisloFa} nemá potvrdené účtovanie."
                })
            End If
        Next

        ' zauctujuce doklady
        If qHk.Any(Function(x) x.Tpoh = DocumentKind.PDFV OrElse x.Tpoh = DocumentKind.PDFD) Then
            ' Registered persistent type names are read once so the check below can confirm that
            ' the source year knows the PDF types before they are queried.
            Dim ddtyp = uow.Query(Of XPObjectType)().Select(Function(x) New With {x.TypeName, x.AssemblyName}).ToList
            For Each tpdf In {GetType(tDokladPDFV), GetType(tDokladPDFD)}
                Dim tx = tpdf
                ' The loop variable is copied into tx so the lambdas below capture a local. ttpoh
                ' pairs each type with its document kind.
                Dim ttpoh = If(tx Is GetType(tDokladPDFV), DocumentKind.PDFV, DocumentKind.PDFD)
                ' The comparison uses the short type name. The run stops only if documents of that
                ' kind exist in this year and the type is not registered.
                If qHk.Any(Function(x) x.Tpoh = ttpoh) AndAlso Not ddtyp.Any(Function(x) x.TypeName = tx.Name) Then
                    Throw New InvalidOperationException($"Zdrojový rok nemá pripravené metadata typu {tpdf.Name}. Kontrolu možno spustiť až po jeho štandardnej inicializácii.")
                End If
            Next
            ' doklady PDF
            Dim qhkPDF = (From x In uow.Query(Of tDokladPDF)() Select x.Oid, Uhrada = If(x.ZdrojovaUhrada Is Nothing, Guid.Empty, x.ZdrojovaUhrada.Oid)).ToList
            ' Only entries already created by the invoice pass are updated. PDF rows without a
            ' matching key are ignored.
            For Each rPDF In qhkPDF
                Dim hk As Zdroj = Nothing
                If zdroje.TryGetValue(Kluc(rok, rPDF.Oid), hk) Then
                    hk.ZdrojovaUhrada = rPDF.Uhrada
                End If
            Next

            ' doklady PDFD
            If qHk.Any(Function(x) x.Tpoh = DocumentKind.PDFD) Then
                ' For PDFD documents the entry's VS is taken from the document's own VS field,
                ' replacing the invoice number set earlier.
                Dim qhkPDFD = (From x In uow.Query(Of tDokladPDFD)() Select x.Oid, x.VS).ToList
                For Each rPdfd In qhkPDFD
                    Dim hk As Zdroj = Nothing
                    If zdroje.TryGetValue(Kluc(rok, rPdfd.Oid), hk) Then
                        hk.VS = rPdfd.VS
                    End If
                Next
            End If
        End If

        '
        ' [Hk] DOKLADY OPF
        '
        Dim qHkOpf = (From x In uow.Query(Of tDokladOPF)() Where CObj(x.Saldo) IsNot Nothing
                          Select x.Oid, x.Datum, x.Tpoh, x.CisloPF, Saldo = x.Saldo.Oid, NeuctovatUhrady = x.Typ.NeuctovatUhradyFA).ToList
        Dim rHkOpf As Zdroj
        For Each rOpf In qHkOpf
            ' OPF entries carry no amounts or journal links. They are marked PF, and any kind
            ' other than ODPFV is mapped to the OVPFD table.
            rHkOpf = New Zdroj With {
                .Oid = rOpf.Oid, .Rok = rok,
                .Tabulka = If(rOpf.Tpoh = DocumentKind.ODPFV, GetType(tDokladODPFV).FullName, GetType(tDokladOVPFD).FullName),
                .Datum = rOpf.Datum, .Obdobie = KontrolaSaldoHk.CisloObdobia(param.Rok, rOpf.Datum), .SaldoOid = rOpf.Saldo,
                .Cislo = rOpf.CisloPF.ToString, .PF = True, .NeuctovatUhrady = rOpf.NeuctovatUhrady
            }
            zdroje(Kluc(rok, rOpf.Oid)) = rHkOpf
        Next
        ' Cancellation is checked only here, between the OPF and bank passes, so the earlier
        ' passes run to completion once started.
        token.ThrowIfCancellationRequested()

        '
        ' [Hk] BANKOVE POLOZKY
        '
        Dim qHkBo = (From x In uow.Query(Of tBankovyDokladPol)() Where (CObj(x.Saldo) IsNot Nothing) OrElse (CObj(x.Uhrada) IsNot Nothing)
                         Select x.Oid, Doklad = If(x.BankovyDoklad Is Nothing, Guid.Empty, x.BankovyDoklad.Oid), x.BankovyDoklad.Datum,
                                Den = If(x.BankovyDoklad.DennikDoklad Is Nothing, Guid.Empty, x.BankovyDoklad.DennikDoklad.Oid),
                                x.BankovyDoklad.Zauct).ToList
        Dim rHkBo As Zdroj
        For Each rBo In qHkBo
            ' Bank items use their parent bank document as GroupOid, so items of one statement
            ' share a group. Date, journal document and posting flag all come from that parent.
            rHkBo = New Zdroj With {
                .Oid = rBo.Oid, .Rok = rok, .Tabulka = GetType(tBankovyDokladPol).FullName,
                .Datum = rBo.Datum, .Obdobie = KontrolaSaldoHk.CisloObdobia(param.Rok, rBo.Datum),
                .DennikDokladOid = rBo.Den, .GroupOid = rBo.Doklad,
                .Zauctovany = rBo.Zauct
            }
            zdroje(Kluc(rok, rBo.Oid)) = rHkBo
        Next
        '
        ' [Hk] POKLADNICNE POLOZKY
        '
        Dim qHkPo = (From x In uow.Query(Of tPokladnicnyDokladPol)() Where (CObj(x.Saldo) IsNot Nothing) OrElse (CObj(x.Uhrada) IsNot Nothing)
                         Select x.Oid, Doklad = If(x.PokladnaDoklad Is Nothing, Guid.Empty, x.PokladnaDoklad.Oid), x.PokladnaDoklad.Datum,
                                Den = If(x.PokladnaDoklad.DennikDoklad Is Nothing, Guid.Empty, x.PokladnaDoklad.DennikDoklad.Oid),
                                x.PokladnaDoklad.Zauct).ToList
        Dim rHkPo As Zdroj
        For Each rPo In qHkPo
            ' Cash items mirror the bank pass, with their parent cash document as group, date
            ' source and posting flag.
            rHkPo = New Zdroj With {
                .Oid = rPo.Oid, .Rok = rok, .Tabulka = GetType(tPokladnicnyDokladPol).FullName,
                .Datum = rPo.Datum, .Obdobie = KontrolaSaldoHk.CisloObdobia(param.Rok, rPo.Datum),
                .DennikDokladOid = rPo.Den, .GroupOid = rPo.Doklad,
                .Zauctovany = rPo.Zauct
            }
            zdroje(Kluc(rok, rPo.Oid)) = rHkPo
        Next
        '
        ' [Hk] DENNIKOVE POLOZKY
        '
        Dim qHkDen = (From x In uow.Query(Of tDennik)() Where (CObj(x.Saldo) IsNot Nothing) OrElse (CObj(x.Uhrada) IsNot Nothing)
                          Select x.Oid, x.Datum, x.ObdobieMesiac,
                                 Doklad = If(x.DennikDoklad Is Nothing, Guid.Empty, x.DennikDoklad.Oid),
                                 Zauct = x.DennikDoklad.Zauctovane).ToList
        Dim rHkDen As Zdroj
        For Each rDen In qHkDen
            ' A journal line is its own DennikOid. Its period goes through ZdrojObdobie like
            ' invoices, and its posting flag comes from the journal document.
            rHkDen = New Zdroj With {.Oid = rDen.Oid, .Rok = rok, .Tabulka = GetType(tDennik).FullName,
                .Datum = rDen.Datum, .Obdobie = ZdrojObdobie(rot, rDen.ObdobieMesiac, rDen.Datum, param),
                .DennikOid = rDen.Oid, .DennikDokladOid = rDen.Doklad, .Zauctovany = rDen.Zauct
            }
            zdroje(Kluc(rok, rDen.Oid)) = rHkDen
        Next


    End Sub

End Class
End Namespace
