Imports System.IO
Imports DevExpress.Data.Filtering

' s17 g021f: members the VFP import names and no part holds (written from their callers).
Partial Public Class ImportVfpFENREVEL

    ''' <summary>
    ''' The progress code the price-offer import (ImportCenovaPonuka) passes with its one-line record text: -7 changes
    ''' only the second text line, as the other per-record lines of this import pass it (AplikaciaWin.AktualizujProgress).
    ''' </summary>
    Private Enum ImportPriebeh_IBoverenia_Service
        KolkovanieIS = -7
    End Enum

    ''' <summary>
    ''' The text with each dot replaced by a comma (Nothing stays Nothing); ImportSklad writes the warehouse number with it.
    ''' </summary>
    Private Shared Function replaceDotCarka(text As String) As String
        Return text?.Replace(".", ",")
    End Function

    ''' <summary>
    ''' Lists, for one warehouse and period, the cards whose VFP values (NET_dranodor_S.dbf) differ from NET's, by the
    ''' per-card check KontrolaKartDranodor runs (ImportKontrolaDranodor); KontrolaDranodor calls it when the warehouse's
    ''' opening balance (pociatocnyStav) or value A differs.
    ''' </summary>
    Private Sub DranodorVypisRozdiely(sklad As String, obdobie As String, pociatocnyStav As Boolean)
        zapisLogovyRiadok(String.Format("&WSklad {0}, obd.{1}: rozdiely kariet ({2})", sklad, obdobie, If(pociatocnyStav, "počiatočný stav", "hodnota A")))
        Dim fi As New FileInfo(Retazce.AddBs(FenrevelCestaEcosunNetRoot) & "NET_dranodor_S.dbf")
        If Not fi.Exists Then
            zapisLogovyRiadok("&C Neexistuje súbor " & fi.FullName)
            Return
        End If
        Dim ImportHelper As New DbfImportHelper With {.TypImp = Global.ObneDor.EcoSun.Dbf.Import.Pomocne.eTypImportu.FenrevelKatalogKontrola}
        ' The same rows as KontrolaKartDranodor (empty ido or ido 'O'), of this warehouse and period only.
        Dim filter As String = $" (Empty(ido) or ido='O') and sklad={DajVyrazPreHladanie(sklad)} and obdnet={DajVyrazPreHladanie(obdobie)}"
        ImportDbf(FenrevelCestaEcosunNetRoot, fi.Name, GetType(tKatalog), filter, ImportHelper, Nothing, False, False)
        ImportHelper.Dispose()
    End Sub

    ''' <summary>
    ''' The notes of one service order (ImportSZ): the poznamky.dbf rows keyed by its zaz_sz (Tag1) for the sz table ("SZ",
    ''' as the cards' notes use "KA"), read through the route ImportRiadokFENREVEL keeps for them: a tPripad read whose
    ''' helper carries the case goes to ImportSzPoznamky.
    ''' </summary>
    Private Sub ImportSzMemo(pripad As tPripad, uow As UnitOfWorkEcoSun)
        If pripad Is Nothing OrElse String.IsNullOrEmpty(pripad.Tag1) Then Return
        Dim ImportHelper As New DbfImportHelper With {.Pripad = pripad}
        Dim filter As String = $" kluc = {DajVyrazPreHladanie(pripad.Tag1)} And komu = {DajVyrazPreHladanie("SZ")}"
        ImportDbf(FenrevelCestaSubor, "poznamky.dbf", GetType(tPripad), filter, ImportHelper, uow, False, True)
        ImportHelper.Dispose()
    End Sub

    ''' <summary>
    ''' One note row (poznamky.dbf) of the case on the helper: its text goes to the case's Poznamka, as
    ''' ImportujPoznamkuKObjektu writes notes (ZapisPoznamku).
    ''' </summary>
    Private Sub ImportSzPoznamky(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim pozn As Global.ObneDor.EcoSun.Dbf.Import.Poznamky = DajVfpDbf(Of Global.ObneDor.EcoSun.Dbf.Import.Poznamky)(row)
        ZapisPoznamku(NameOf(tPripad.Poznamka), ImportHelper.Pripad, pozn.text)
    End Sub

    ''' <summary>
    ''' The two further subjects of a service order row (sz.dbf) beside its customer (z_r1, set by ImportSZ): pr_z_r1 (the
    ''' partner) goes to the case's Partner and vy_z_r1 (the subject the order is settled with) to PostupeneSubj ("Postúpené
    ''' subjektu"). Each is looked up by z_r1 like the customer; an empty key or a subject not found leaves the field as it is.
    ''' </summary>
    Private Sub ImportOsoby(daj As Global.ObneDor.EcoSun.Dbf.Import.Sz, pripad As tPripad)
        Dim uow As UnitOfWorkEcoSun = CType(pripad.Session, UnitOfWorkEcoSun)
        If Not String.IsNullOrEmpty(daj.pr_z_r1) Then
            Dim partner As tOrganizacia = DajObjekt(Of tOrganizacia)(uow, CriteriaOperator.Parse("z_r1=?", daj.pr_z_r1), False, "", Nothing)
            If partner IsNot Nothing Then pripad.Partner = partner
        End If
        If Not String.IsNullOrEmpty(daj.vy_z_r1) Then
            Dim subjekt As tOrganizacia = DajObjekt(Of tOrganizacia)(uow, CriteriaOperator.Parse("z_r1=?", daj.vy_z_r1), False, "", Nothing)
            If subjekt IsNot Nothing Then pripad.PostupeneSubj = subjekt
        End If
    End Sub

End Class
