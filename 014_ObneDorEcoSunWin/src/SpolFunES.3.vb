' Produces PDFs of delivery notes and invoices by running a print report into the application's
' temp folder, then emails them with Outlook or another chosen method to the partner's addresses
' flagged for that document kind and records a sent-email event on success. It also prints a PDF
' to a named printer, runs a bulk VAT-ID check over a user-chosen date range, and blocks creating
' documents from prior-year orders that have payments but no advance invoice. Each PDF path is
' built with Path.Combine(Temp, name & ".pdf"), and later steps depend on the report writing to
' that same path. VygenerujPdfZFaktury returns the path that OdosliFakturuEmailom then expects as
' input.
Imports System.IO
Imports System.Drawing.Printing
Imports DevExpress.Data.Filtering
Imports DevExpress.Pdf
Imports DevExpress.XtraEditors
Imports System.Net.Http
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.MostikyWinEcosun
Imports ObneDor.Fw.Base

Partial Public Module SpolFunES


    ''' <summary>
    ''' Does nothing when the customer has no email marked for delivery notes; otherwise it
    ''' generates, sends and deletes a temporary PDF.
    ''' </summary>
    Public Sub OdosliDLEmailom(dokladVE As tDokladVE)
        Dim app = CType(dokladVE.Uow.AplikaciaData, AplikaciaDataEcosun)

        Dim emailyZakaznika = dokladVE.Organizacia?.ZoznamCisel(eTypCisla.Mail).Cast(Of tKomunikacneCislo).Where(Function(x) x.MailDodaky).Select(Function(x) x.Cislo).ToArray()
        ' The null-conditional makes the array Nothing when there is no organization, and an empty
        ' array when no contact has MailDodaky set; both cases leave silently.
        If emailyZakaznika Is Nothing OrElse emailyZakaznika.Count = 0 Then Exit Sub

        Dim pracovnyAdresar = app.Cesty.Temp
        Dim nazovsuboru = String.Format("DL {0}", dokladVE.Cislo)
        ' The existence check later assumes the report writes NazovSuboru plus ".pdf" into
        ' CestaPreGenerovaniePDF, so document number 123 must give "DL 123.pdf" in the temp
        ' folder.
        Dim celycestaKPdf = Path.Combine(pracovnyAdresar, $"{nazovsuboru}.pdf")

        Dim paramTlace As New paramPreTlacak With {
            .coRobit = Fw.Base.eTypCoTlacak.DoPDF,
            .CoeAkeZaznamyGridu = eAkeZaznamyGridu.AkeZaznamyGridu,
            .CestaPreGenerovaniePDF = pracovnyAdresar,
            .NazovSuboru = nazovsuboru
        }

        ' A separate unit of work backs the grid panel and the merge; leaving the Using block,
        ' including by Exit Sub, disposes it.
        Using uow = New UnitOfWorkEcoSun(app)
            Dim appWin = New AplikaciaWinEcoSun(uow.AplikaciaDataEcoSun, New SpolocneAppWinEcoSun, Nothing)
            Dim gridPanel = New uPanelGrid With {
                .Uow = uow,
                .oAplikaciaData = uow.AplikaciaData,
                .oAplikaciaWin = appWin,
                .NahradnyTypPreTlacak = "uPanelGridVe",
                .PomObjectType = GetType(tDokladVE)
            }

            Dim coll = New XPCollectionSun(Of tDokladVE)(uow, False)
            ' The document is looked up again by Oid so the collection holds an object from the
            ' same unit of work that the panel is bound to.
            Dim obj = uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Oid=?", dokladVE.Oid))
            coll.Add(obj)
            gridPanel.InitAsParent(coll, Nothing, appWin)
            MostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(appWin, eAkeTlace._131_aDodaciListVe, gridPanel, paramTlace, Fw.Base.eAplikaciaTyp.ROZ)

            ' If the report did not produce the file, the user is told and no email is attempted.
            If Not File.Exists(celycestaKPdf) Then
                ObneDor.Fw.Win.Info.Oznam("PDF sa nepodarilo vygenerovať (súbor neexistuje)")
                Exit Sub
            End If

            ' These subject and body values are defaults; when the document type has a mail
            ' template, the merge overwrites both. The date uses d.M.yyyy, so day and month have
            ' no leading zeros.
            Dim template = dokladVE?.Typ?.MailSablona
            Dim sPredmet = $"DL č. {dokladVE.Cislo} z {dokladVE.Datum:d.M.yyyy}"
            Dim sBody = "V prílohe zasielame dodací list."

            ' The merge takes the non-generic collection type, so a second one-item collection is
            ' built for the same Oid.
            Dim objVE As tDokladVE = uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Oid=?", dokladVE.Oid))
            Dim collVE As New XPCollectionSun(uow, GetType(tDokladVE), False)
            collVE.Add(objVE)

            If template.IsNotEmpty Then MailyMerge.DajTeloAPredmetSablony(app, collVE, sBody, sPredmet, template, template,
                                                                          True, "Oasis", True)

            Dim odosielatel As String = ""
            Dim odoslaneUspesne = MailyEcoSun.PosliVratVysledok(
                         emailyZakaznika, odosielatel, "", sPredmet, sBody.Rtf2Html, Fw.Base.eMailyFormatTela.Celehtml, eMailySposobOdoslania.Outlook,
                         {New IO.FileInfo(celycestaKPdf)})
            Dim zoznam = String.Join(", ", emailyZakaznika)
            ' Item1 is the success flag and Item2 the error text. The event is recorded on the
            ' passed document, and this method does not commit it.
            If odoslaneUspesne.Item1 Then
                dokladVE.VyrobUdalost(Fw.Data.eUdalostZaznamu.ODOSLANY_EMAIL, Fw.Data.eUdalostZaznamuTyp.POSLANY_DL, zoznam)
            Else
                ObneDor.Fw.Win.Info.Oznam(String.Format("DL sa nepodarilo odoslať na emaily {0}. {1}", zoznam, odoslaneUspesne.Item2))
            End If

            ' The temp PDF is deleted after both a successful and a failed send.
            File.Delete(celycestaKPdf)
        End Using
    End Sub


    ''' <summary>
    ''' Returns the expected PDF path without checking that the report created it;
    ''' OdosliFakturuEmailom performs that check. Returns Nothing for a missing invoice.
    ''' </summary>
    Public Function VygenerujPdfZFaktury(fakturaVE As tDokladVE, oAplikaciaWin As AplikaciaWin) As String
        If fakturaVE Is Nothing Then Return Nothing

        'Pokus o spustenie zostavy a vygenerovanie PDF
        Dim uow = fakturaVE.Uow
        Dim app = uow.AplikaciaDataEcoSun

        'vytvor pdf a vytlac do subora
        Dim pracovnyAdresar As String = app.Cesty.Temp
        Dim nazovsuboru As String = $"Faktura {fakturaVE.CisloFa}"
        Dim celycestaKPdf As String = Path.Combine(pracovnyAdresar, nazovsuboru & $".pdf")
        ' A leftover file from an earlier run is removed first, so a later existence check
        ' reflects only this report run.
        If File.Exists(celycestaKPdf) Then File.Delete(celycestaKPdf)

        ' Parametre tlace: konkrétny objekt (aby nahradne tlace dostali objekt)
        Dim paramTlace As New paramPreTlacak With {.coRobit = eTypCoTlacak.DoPDF, .CoeAkeZaznamyGridu = eAkeZaznamyGridu.AkeZaznamyGridu, .CestaPreGenerovaniePDF = pracovnyAdresar, .NazovSuboru = nazovsuboru, .ObjectKonkretnejTlace = fakturaVE}

        'Zostava dokladu (FaPo zostava)
        Dim gridPanel As New uPanelGrid With {.Uow = uow, .oAplikaciaData = uow.AplikaciaData, .oAplikaciaWin = oAplikaciaWin, .NahradnyTypPreTlacak = "uPanelGridVe", .PomObjectType = GetType(tDokladVE)}
        ' The invoice's own unit of work is used, so the invoice object is added directly without
        ' a new lookup.
        Dim coll As New XPCollectionSun(Of tDokladVE)(uow, False)
        coll.Add(fakturaVE)
        gridPanel.InitAsParent(coll, Nothing, oAplikaciaWin)
        MostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(oAplikaciaWin, eAkeTlace._132_aFaPo, gridPanel, paramTlace, Fw.Base.eAplikaciaTyp.ROZ)
        Return celycestaKPdf
    End Function

    ''' <summary>
    ''' Every branch returns a user-facing message, either the success text or the reason for
    ''' failure. The file is checked before the invoice itself.
    ''' </summary>
    Public Function OdosliFakturuEmailom(fakturaVE As tDokladVE, cestaPdf As String, oAplikaciaWin As AplikaciaWin, Optional akoPoslatMail As eMailySposobOdoslania = eMailySposobOdoslania.Outlook) As String

        Dim fiPdf = New FileInfo(cestaPdf)
        If Not fiPdf.Exists Then Return "Vygenerované PDF sa nenašlo."

        If fakturaVE Is Nothing Then
            Return "Faktúra nie je zadaná."
        End If

        Dim uow = fakturaVE.Uow
        Dim app = uow.AplikaciaDataEcoSun

        If fakturaVE.Organizacia Is Nothing Then Return $"Faktúra č. {fakturaVE.CisloFa} - nemá vyplnenú organizáciu."
        Dim vsetkyEmaily = fakturaVE.Organizacia.ZoznamCisel(eTypCisla.Mail).Cast(Of tKomunikacneCislo).Where(Function(x) x.MailFaktury).Select(Function(x) x.Cislo).ToArray()
        ' Address fallback: first the contacts marked MailFaktury, then the organization's main
        ' Mail contact, otherwise Nothing. ToArray never yields Nothing, so in practice the first
        ' test is Count > 0.
        Dim mailyNaPoslanie = If(vsetkyEmaily IsNot Nothing AndAlso vsetkyEmaily.Count > 0, vsetkyEmaily, If(fakturaVE.Organizacia.Mail IsNot Nothing, {fakturaVE.Organizacia.Mail.Cislo}, Nothing))
        If mailyNaPoslanie Is Nothing Then Return $"Faktúra č. {fakturaVE.CisloFa} - partner nemá emailovú adresu."

        ' The template comes from global settings and is required; because of this early return,
        ' the IsNotEmpty test at the merge is always true.
        Dim template As String = app.Nastavenia.GlobalOasis.TallatraTypDokladu
        If template.IsEmpty Then Return "Nie je nastavená šablóna v nastaveniach."

        Dim sPredmet As String = $"Faktúra č. {fakturaVE.CisloFa} z {fakturaVE.Datum:d.M.yyyy}"
        Dim sBody As String = "V prílohe zasielame faktúru."

        Dim collVE As New XPCollectionSun(uow, GetType(tDokladVE), False)
        collVE.Add(fakturaVE)
        If template.IsNotEmpty Then MailyMerge.DajTeloAPredmetSablony(app, collVE, sBody, sPredmet, template, template, True, "Oasis", True)

        ' The sender is the mail of the invoice's creator when it is non-empty; otherwise it is an
        ' empty string.
        Dim odosielatel As String = If(fakturaVE?.VytvorilFA?.Mail?.IsNotEmpty, fakturaVE?.VytvorilFA?.Mail, "")
        Dim odoslaneUspesne = MailyEcoSun.PosliVratVysledok(
                         mailyNaPoslanie, odosielatel, "", sPredmet, sBody.Rtf2Html, eMailyFormatTela.Celehtml, akoPoslatMail,
                         {fiPdf})
        Dim zoznam = String.Join(", ", mailyNaPoslanie)
        ' Only on success is the event recorded and the unit of work committed, so the event is
        ' persisted. A failure commits nothing.
        If odoslaneUspesne.Item1 Then
            fakturaVE.VyrobUdalost(eUdalostZaznamu.ODOSLANY_EMAIL, eUdalostZaznamuTyp.POSLANA_FA, zoznam)
            uow.CommitChanges()
            Return $"Faktúra č. {fakturaVE.CisloFa} bola odoslaná na emaily: {zoznam}."
        Else
            Return $"Faktúru č. {fakturaVE.CisloFa} sa nepodarilo odoslať na emaily {zoznam}. {odoslaneUspesne.Item2}"
        End If
    End Function

    ''' <summary>
    ''' Returns False for an empty or missing file, an empty printer name, an invalid printer, or
    ''' any exception while loading or printing; it returns True only after Print returns.
    ''' </summary>
    Public Function VytlacPdfSubor(cestaPdf As String, tlaciaren As String) As Boolean
        If cestaPdf.IsEmpty OrElse Not File.Exists(cestaPdf) Then Return False
        If tlaciaren.IsEmpty Then Return False
        Dim fi = New FileInfo(cestaPdf)

        Using pdfProcessor As New DevExpress.Pdf.PdfDocumentProcessor

            Dim ps = New PrinterSettings With {
                .PrinterName = tlaciaren,
                .Duplex = Duplex.Default,
                .PrintFileName = fi.Name
            }
            ' IsValid is false when PrinterName does not match an installed printer, so the
            ' document is never loaded.
            If Not ps.IsValid Then Return False

            Try
                Dim printerSettings = New PdfPrinterSettings(ps)
                pdfProcessor.LoadDocument(cestaPdf)
                pdfProcessor.Print(printerSettings)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Stops with a warning when Finstat access is not allowed; otherwise it asks for a date range
    ''' and refreshes the grid only when the bulk check reports True.
    ''' </summary>
    Public Sub KontrolaFinstatIcDPH(upanelgrid As uPanelGrid, typ As String)
        Dim app = CType(upanelgrid.oAplikaciaData, AplikaciaDataEcosun)
        Dim kontrola = FinstatSdKontrola.GetKontrola(app)

        If Not kontrola.FinstatPristupPovoleny Then
            Info.Vystraha(kontrola.FinstatPristupPovolenySprava)
            Exit Sub
        End If

        ' The default range is the current calendar month: the first day, then one month ahead
        ' minus one day. For a February in a leap year, this gives the 1st to the 29th.
        Dim od = New Date(Now.Year, Now.Month, 1)
        Dim [do] As Date = od.AddMonths(1).AddDays(-1)

        ' Cancelling the date dialog ends the procedure without running any check.
        If Not Info.ZadajDatumOdDo("Kontrola slovenských IČDPH podľa Finstat",
                          "Rozsah dátumov plnenia:", od, [do]) Then
            Exit Sub
        End If

        Dim vysledok = kontrola.HromadnaKontrolaICDPH(app, typ, od, [do])

        If vysledok Then upanelgrid.RefreshGrid()

    End Sub

    ''' <summary>
    ''' Warns only when the setting does not suppress the message and the order actually needed a
    ''' rate change. By then, the document already has changed rates and recalculated prices.
    ''' </summary>
    Public Sub VystrahaObjednavkaADokladMajuRozdielneSadzbyDph2024(Doklad As tDokladFS, Objednavka As tDokladOPF)
        If Objednavka.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VypnutHlaskuZmenySadzbyDph25 Then Exit Sub
        If Not DataSpolfunEcoSun.TrebaZmenitSadzbuDphKvoliPreddavkom(Objednavka) Then Exit Sub
        'Doklad uz ma zmenene sadzby DPH a preratane ceny
        Dim cenyBezDPH As String = "bez"
        ' With Zhora, the message says prices with VAT were kept; for any other calculation mode
        ' it says prices without VAT.
        If Doklad.DphVypocet = eDphVypocet.Zhora Then
            cenyBezDPH = "s"
        End If
        Info.Vystraha($"Objednávka {Objednavka.CisloOBJ} z {Objednavka.Datum:d.M.yyyy} obsahuje položky s 20% alebo 10% sadzbou DPH.",
                              $"V doklade {Doklad.Cislo} (FA {Doklad.CisloFa}) boli na položkách zmenené sadzby DPH podľa nastavenia na kartách.",
                              $"Ceny boli prepočítané podľa nových sadzieb, zachované boli ceny {cenyBezDPH} DPH (podľa nastavenia spôsobu výpočtu DPH na doklade).",
                              $"SKONTROLUJTE si všetky ceny na doklade {Doklad.Cislo} (FA {Doklad.CisloFa})!")
    End Sub

    ''' <summary>
    ''' Returns False and shows a prohibition at the first qualifying payment. A payment qualifies
    ''' when it belongs to an earlier year than the app year, is neither an advance nor excluded
    ''' from advances, and the order's movement type code is 400 or 418. A calendar-year app
    ''' compares years with Rok; otherwise dates are compared with the fiscal year start.
    ''' </summary>
    Function NedovolitVytvoritDokladZObjVStaromRokuBezPreddavku(Objednavka As tDokladOPF) As Boolean
        Dim ok As Boolean = True
        Dim objednavkaZoStarehoRoka As Boolean = If(Objednavka.Uow.AplikaciaData.ROT.AppRok.JeKalendarny,
                                                    Objednavka.Datum.Year < Objednavka.Uow.AplikaciaData.Rok.ToInteger(),
                                                    Date.Compare(Objednavka.Datum.Date, Objednavka.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date) < 0)
        If objednavkaZoStarehoRoka Then
            For Each uhrada In Objednavka.Uhrady
                Dim uhradaZoStaregoRoka = If(Objednavka.Uow.AplikaciaData.ROT.AppRok.JeKalendarny,
                                             uhrada.Datum.Year < Objednavka.Uow.AplikaciaData.Rok.ToInteger(),
                                             Date.Compare(uhrada.Datum.Date, Objednavka.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date) < 0)
                If uhradaZoStaregoRoka AndAlso Not uhrada.Preddavok AndAlso Not uhrada.NeponukatDoPreddavku AndAlso
                  (Objednavka.Typ.TypPohybu.Kod = 400 Or Objednavka.Typ.TypPohybu.Kod = 418) Then
                    ok = False
                    Info.Zakaz("Obj. č. " & Objednavka.CisloOBJ.ToString & " nie je možné vybaviť, pretože nie je vytvorená preddavková faktúra a objednávka má úhrady a bola vytvorená v starom roku.")
                    Return False
                End If
            Next
        End If
        ' ok is still True here, because the False case returns early.
        Return ok
    End Function

    ''' <summary>
    ''' Batch variant: it collects the offending orders, shows one combined message, removes them
    ''' from the passed dictionary and returns that same instance.
    ''' </summary>
    Function NedovolitVytvoritDokladZObjVStaromRokuBezPreddavku(napajaneObjednavky As Dictionary(Of tDokladOPF, Boolean)) As Dictionary(Of tDokladOPF, Boolean)
        Dim spravaVyrobit As String = "Obj: "
        Dim zlyDoklad As New List(Of tDoklad)
        For Each objednavka In napajaneObjednavky
            Dim obj = objednavka.Key
            Dim ok As Boolean = True
            Dim objednavkaZoStarehoRoka As Boolean = If(obj.Uow.AplikaciaData.ROT.AppRok.JeKalendarny,
                                                        obj.Datum.Year < obj.Uow.AplikaciaData.Rok.ToInteger(),
                                                        Date.Compare(obj.Datum.Date, obj.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date) < 0)
            If objednavkaZoStarehoRoka Then
                For Each uhrada In obj.Uhrady
                    Dim uhradaZoStaregoRoka = If(obj.Uow.AplikaciaData.ROT.AppRok.JeKalendarny,
                                                 uhrada.Datum.Year < obj.Uow.AplikaciaData.Rok.ToInteger(),
                                                 Date.Compare(uhrada.Datum.Date, obj.Uow.AplikaciaData.ROT.AppRok.RokuZaciatok.Date) < 0)
                    If uhradaZoStaregoRoka AndAlso Not uhrada.Preddavok AndAlso Not uhrada.NeponukatDoPreddavku AndAlso
                      (obj.Typ.TypPohybu.Kod = 400 Or obj.Typ.TypPohybu.Kod = 418) Then
                        ok = False
                        zlyDoklad.Add(obj)
                        ' An order with several qualifying payments is added and listed once per
                        ' payment; Remove on a key already removed just returns False.
                        spravaVyrobit &= obj.CisloOBJ.ToString & " "
                    End If
                Next
            End If
        Next
        ' The prefix "Obj: " is five characters long, so a longer string means at least one order
        ' number was appended.
        If spravaVyrobit.Length > 5 Then
            Info.Zakaz(spravaVyrobit & " nie je možné vybaviť, pretože je súčasne predfaktúra, má úhrady v starom roku a nie je k nej vytvorená preddavková faktúra.")
        End If
        For Each obj In zlyDoklad
            ' Removal happens after the loop because changing a Dictionary while enumerating it
            ' with For Each throws.
            napajaneObjednavky.Remove(obj)
        Next
        Return napajaneObjednavky 'mohol/nemusel byt zmeneny
    End Function

End Module
