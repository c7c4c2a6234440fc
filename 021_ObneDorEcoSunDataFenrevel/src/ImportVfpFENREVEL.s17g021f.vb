Imports System.IO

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

End Class
