Imports DevExpress.Data.Filtering

' Written from its callers (014 RunService.RunImportEdiObj; 002 uPanelGridPe "Import EDI dodacích listov", which name
' ImportObjednavkaAleboDodakDosle): one EDI text file (the fixed-width HDR / LIN / COV records that 002's EDI order
' imports read) imported as a received order (tDokladODPFV) with the EDI settings of the Oasis settings
' (Edi_kodTypuDokladuPreImportObj: the document type; Edi_cisloSkladuPreImportPoloziekObj: the warehouse of the
' items). HDR: order number at 3 (15), date at 18 (yyyyMMdd), buyer EAN at 26 or 60 (17), delivery-point EAN at 43
' (17), dispatch date at 111; LIN: catalogue number at 32 (25), quantity at 59 (12), date at 74, note at 60 (55); COV
' (or the end of the file) saves the order. A file done is moved into the subfolder "Spracovane", a file that
' cannot be imported into "Chybne"; each step goes to the log "EDI_import".
Public Class PrepojenieEDI

    Private ReadOnly ADE As AplikaciaDataEcosun

    Public Sub New(pADE As AplikaciaDataEcosun)
        ADE = pADE
    End Sub

    ''' <summary>Imports one EDI file; True when its order was saved and the file moved to "Spracovane".</summary>
    Public Function ImportObjednavkaAleboDodakDosle(subor As String) As Boolean
        Dim fi As New IO.FileInfo(subor)
        Dim obsah As String
        Try
            obsah = Subory.FileToStr(fi.FullName)
        Catch ex As Exception
            obsah = String.Empty
        End Try
        If obsah.IsEmpty Then
            Return Presun(fi, "Chybne", $"Súbor ""{fi.FullName}"" nie je možné načítať, alebo je prázdny")
        End If

        Dim n As tNastaveniaOasisGlobal = ADE.Nastavenia.GlobalOasis
        Try
            Using uow As New UnitOfWorkEcoSun(ADE)
                Dim sklad As tSklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", n.Edi_cisloSkladuPreImportPoloziekObj))
                Dim hlavicka As tDokladODPFV = Nothing
                For Each riadok As String In obsah.Split(Chr(10))
                    Dim r As String = riadok.TrimEnd(Chr(13), Chr(10))
                    Dim typ As String = If(r.Length >= 3, r.Substring(0, 3), "COV")
                    Select Case typ
                        Case "HDR"
                            hlavicka = DajHlavicku(uow, r, n)
                            If hlavicka Is Nothing Then Return Presun(fi, "Chybne", $"Súbor ""{fi.FullName}"" - organizácia s EAN nenájdená")
                        Case "LIN"
                            If hlavicka IsNot Nothing Then PridajPolozku(uow, r, hlavicka, sklad)
                        Case "COV"
                            If hlavicka IsNot Nothing Then
                                hlavicka.PoznamkaText = fi.FullName
                                hlavicka.Prepocet()
                                uow.CommitChanges()
                                hlavicka = Nothing
                            End If
                    End Select
                Next
                If hlavicka IsNot Nothing Then
                    hlavicka.PoznamkaText = fi.FullName
                    hlavicka.Prepocet()
                    uow.CommitChanges()
                End If
            End Using
        Catch ex As Exception
            Return Presun(fi, "Chybne", $"Súbor ""{fi.FullName}"" - {ex.Message}")
        End Try
        Return Presun(fi, "Spracovane", $"Súbor ""{fi.FullName}"" naimportovaný")
    End Function

    ' The order of the buyer (by EAN, else the delivery point's organization) with this number, or a new one.
    Private Function DajHlavicku(uow As UnitOfWorkEcoSun, r As String, n As tNastaveniaOasisGlobal) As tDokladODPFV
        Dim eanOrg As String = r.Substring(60, 17).Trim()
        Dim eanMiesta As String = r.Substring(43, 17).Trim()
        Dim org As tOrganizacia = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("EAN = ?", eanOrg))
        If org Is Nothing Then
            eanOrg = r.Substring(26, 17).Trim()
            org = uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("EAN = ?", eanOrg))
        End If
        Dim prev As tPrevadzka = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("EAN = ? and Organizacia = ?", eanMiesta, org))
        If prev Is Nothing Then
            prev = uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("EAN = ? and Organizacia.EAN = ?", eanMiesta, eanOrg))
            If prev IsNot Nothing Then org = prev.Organizacia
        End If
        If org Is Nothing Then Return Nothing

        Dim vs As String = r.Substring(3, 15).Trim()
        Dim h As tDokladODPFV = uow.FindObject(Of tDokladODPFV)(CriteriaOperator.Parse("VS = ? and Organizacia = ?", vs, org))
        If h IsNot Nothing Then Return h
        Dim datum As Date = DateTime.ParseExact(r.Substring(18, 8), "yyyyMMdd", Nothing)
        h = New tDokladODPFV(uow)
        h.Oid = Guid.NewGuid
        h.Organizacia = org
        h.Prevadzka = prev
        h.FakturacnaAdresa = org.FakturacnaAdresa
        h.AdresaDorucenia = If(prev Is Nothing, org.FakturacnaAdresa, prev.FakturacnaAdresa)
        h.VS = vs
        h.VS_OBJ = vs
        h.CisloExternejOBJ = vs
        h.Datum = datum
        h.DatumDanPln = datum
        h.DatumV = datum
        If r.Length >= 119 Then h.DatumExpedicie = DateTime.ParseExact(r.Substring(111, 8), "yyyyMMdd", Nothing)
        h.Typ = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("Kod = ?", n.Edi_kodTypuDokladuPreImportObj))
        h.OBJ = True
        h.Zdroj = eZdrojOBJD.EDI
        h.ICDPH = org.ICDPH
        h.CenyNaKarte = New CenyNaKarte(False)
        Return h
    End Function

    ' One item: the card of the catalogue number in the EDI warehouse; a line without a card is skipped (logged).
    Private Sub PridajPolozku(uow As UnitOfWorkEcoSun, r As String, h As tDokladODPFV, sklad As tSklad)
        Dim cislo As String = r.Substring(32, 25).Trim()
        Dim karta As tKarta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse("Katalog.Cislo = ? And Sklad = ?", cislo, sklad))
        If karta Is Nothing Then
            Log($"Obj {h.VS}: karta {cislo} na sklade {sklad?.Cislo} nenájdená")
            Exit Sub
        End If
        Dim p As New tPolOPF(uow)
        p.SetDokladFenrevel(h)
        p.SkladKarta = karta
        p.DphSadzba = karta.Katalog.DphSadzba
        p.MJ = karta.Katalog.MJ
        If r.Length >= 82 AndAlso r.Substring(74, 2) = "20" Then
            p.DatumExpedicie = DateTime.ParseExact(r.Substring(74, 8), "yyyyMMdd", Nothing)
            p.DatumDodania = p.DatumExpedicie
        End If
        If r.Length >= 115 Then p.Poznamka = Retazce.Text2Rtf(r.Substring(60, 55))
        p.Vydaj = Convert.ToDecimal(r.Substring(59, 12).Trim(), Globalization.CultureInfo.InvariantCulture)
        CType(h, tDokladOPF).Polozky.Add(p)
    End Sub

    ' Moves the file into the subfolder (an older file of the same name there is replaced) and logs the message.
    Private Function Presun(fi As IO.FileInfo, podadresar As String, sprava As String) As Boolean
        Log(sprava)
        Try
            Dim ciel As IO.DirectoryInfo = fi.Directory.CreateSubdirectory(podadresar)
            Dim cesta As String = IO.Path.Combine(ciel.FullName, fi.Name)
            If IO.File.Exists(cesta) Then IO.File.Delete(cesta)
            fi.MoveTo(cesta)
        Catch ex As Exception
            Log($"Súbor ""{fi.FullName}"" nie je možné presunúť do ""{podadresar}"": {ex.Message}")
        End Try
        Return podadresar = "Spracovane"
    End Function

    Private Sub Log(text As String)
        Using nlog = Logger.GetLogger(ADE, "EDI_import", False, False, True, "txt", "")
            nlog.ReportInfo(text)
        End Using
    End Sub

End Class
