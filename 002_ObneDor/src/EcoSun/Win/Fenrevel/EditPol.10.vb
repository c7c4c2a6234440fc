' Adds one document line for each selected stock card, skipping cards the two filter checks
' reject. Each line takes its unit from the catalog and its quantity from the card's manually
' entered amount, as a receipt or an issue depending on the parent document. The line is added to
' the parent document and recalculated. After the loop the summary is refreshed and the search box
' is cleared.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPol
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region " Funkcie citacky - logika"
    Public Shadows Sub PridajPolozky(ZoznamVybranychKariet As List(Of tKarta), pInventuraSoStavmi As Boolean)
        Dim ZobrazProgress As Boolean = False
        Dim PocetProcessed As Integer = 0
        Dim PocetPrijatych As Integer = ZoznamVybranychKariet.Count
        Me.Cursor = Cursors.WaitCursor
        ' The progress display is used only above ten cards: 11 cards show it, 10 do not.
        If PocetPrijatych > 10 Then
            ZobrazProgress = True
            AplikaciaWin.AktualizujProgress("Pridanie položiek na doklad", "", PocetPrijatych.ToString, -1, True, False)
        End If
        For Each oKarta As tKarta In ZoznamVybranychKariet
            PocetProcessed += 1
            If ZobrazProgress Then AplikaciaWin.AktualizujProgress(String.Format("Pridávam položku {0}/{1}", PocetProcessed, PocetPrijatych), "", "", PocetProcessed, True, False)
            ' Skipped cards still advance the progress counter, so the count can finish above the
            ' number of lines added.
            If PulzVynechaj(oKarta) Then Continue For
            If pInventuraSoStavmi Then
                If InventuraSoStavmiVynechaj(oKarta) Then Continue For
            End If
            ' The new line is created with the runtime type of the currently edited item, passing
            ' EditUnitOfWork to its constructor.
            Dim NoveEditPolozka As tPol = Activator.CreateInstance(Me.EditObject.GetType, EditUnitOfWork)
            NoveEditPolozka.SetDokladFenrevel(ParentDoklad)
            If Me.oZlavyHelperWinOasis IsNot Nothing Then
                NoveEditPolozka.oZlavyHelperDataOasis = Me.oZlavyHelperWinOasis.oZlavyHelperDataOasis
            End If

            NoveEditPolozka.SkladKarta = oKarta
            If JeVydajZapozickyWelsalio() Then
                NoveEditPolozka.TagNum1 = DajPercentoZPoloziekDokladu(NoveEditPolozka)
            End If
            If NoveEditPolozka.PovodCeny = ePovodCeny.Ind_Cenník Then NoveEditPolozka.NeuplatnujTovarOdberZlavu = True
            If EditPolozka.Zakazka IsNot Nothing Then NoveEditPolozka.Zakazka = EditPolozka.Zakazka
            NoveEditPolozka.MJ = oKarta.Katalog.MJ
            ' DirectCast throws if ParentDoklad is not a tDokladFenrevelShop.
            If DirectCast(ParentDoklad, tDokladFenrevelShop).TpohPrijem Then
                'Prijem
                If oKarta.Katalog.PrijmovaMJ IsNot Nothing Then
                    NoveEditPolozka.MJPV = oKarta.Katalog.PrijmovaMJ
                    ' Balenie is copied only for count-type units; other units leave it unset.
                    If NoveEditPolozka.MJPV.Typ = eTypMJ.PoctovaMJ Then
                        NoveEditPolozka.Balenie = oKarta.RucneZadaneMnozstvo
                    End If
                End If
                NoveEditPolozka.Prijem = oKarta.RucneZadaneMnozstvo
            Else
                'Vydaj
                If oKarta.Katalog.VydajovaMJ IsNot Nothing Then
                    NoveEditPolozka.MJPV = oKarta.Katalog.VydajovaMJ
                    If NoveEditPolozka.MJPV.Typ = eTypMJ.PoctovaMJ Then
                        NoveEditPolozka.Balenie = oKarta.RucneZadaneMnozstvo
                    End If
                End If
                NoveEditPolozka.Vydaj = oKarta.RucneZadaneMnozstvo
            End If
            ' Price is set from the unit before conversion; if an alternate unit was assigned, MJ
            ' switches to it and quantities are converted, otherwise weight and volume are
            ' recalculated.
            NoveEditPolozka.NastavCenuPodlaMJ()
            If NoveEditPolozka.MJPV IsNot Nothing Then
                NoveEditPolozka.MJ = NoveEditPolozka.MJPV.MJ
                NoveEditPolozka.PrepocetMJ(False)
            Else
                NoveEditPolozka.PrepocetHmotnostiObjemu()
            End If

            ParentDoklad.PolozkyBase.Add(NoveEditPolozka)
            ' The flag is false only around this Prepocet call, and AktualizujSumar runs once
            ' after the loop.
            NoveEditPolozka.DokladFenrevelSumcenPriPrepocte = False
            NoveEditPolozka.Prepocet()
            NoveEditPolozka.DokladFenrevelSumcenPriPrepocte = True
            FunkciePredSave(NoveEditPolozka, True)
            ' The entered quantity on the card is cleared once it has been copied onto the line.
            oKarta.RucneZadaneMnozstvo = 0
        Next

        AktualizujSumar()
        Me.pbButtonEditVyhladat.EditValue = Nothing
        Me.Cursor = Cursors.Default
        ' Runs only when progress was started above.
        If ZobrazProgress Then AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
        PonukniNakupyHromadne()
    End Sub
#End Region

End Class
End Namespace
