' Creates one new inspection record for a piece of equipment during import, in two variants: one
' for VTZ equipment (tPrehliadka) and one for UTZ equipment (tUtzPrehliadka). Each copies
' ownership data and the responsible technician from the equipment and finds or creates a
' performer record by its fixed name. It then fills the description and planned activity type from
' the inspection kind and adds the inspection to the equipment's collection for its kind. All
' objects are created in the caller's unit of work, and neither function commits it. Option
' Compare Text makes the string comparisons below case-insensitive.
Option Compare Text

Imports DevExpress.Spreadsheet
Imports DevExpress.Export
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Docs
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo


Partial Public Class ImportExcelVTZ
    Inherits ImportExcel

#Region "Prehliadky 2024"

    ''' <summary>
    ''' Returns the new VTZ inspection, already linked to the given equipment; druhPrehliadky only
    ''' supplies the name used for Zadanie, PopisPrehliadky and the activity choice.
    ''' </summary>
    Private Function VytvorNovuPrehliadku(ByVal lUow As UnitOfWorkEcoSun, ByVal lAktualneZariadenie As tZariadenie, ByVal druhPrehliadky As tDruhPrehliadky) As tPrehliadka
        Dim aNovaPrehliadka As tPrehliadka = Nothing
        Dim aVykonavatelPrehliadky As tVykonavatelPrehliadky
        Dim aTypAktivity As tTypAktivity = Nothing
        ' Nová prehliadka
        aNovaPrehliadka = New tPrehliadka(lUow)
        aNovaPrehliadka.DruhVtz = lAktualneZariadenie.DruhVtz
        aNovaPrehliadka.Zadanie = druhPrehliadky.Nazov
        aNovaPrehliadka.Zariadenie = lAktualneZariadenie
        aNovaPrehliadka.Organizacia = lAktualneZariadenie.Organizacia
        aNovaPrehliadka.OrganizaciaPrehliadky = lAktualneZariadenie.Organizacia
        aNovaPrehliadka.Prevadzka = lAktualneZariadenie.Prevadzka
        aNovaPrehliadka.Zodpovedny = lAktualneZariadenie.Technik
        ' vykonavatel povinnej prehliadky je Oprávnená právnická osoba
        aVykonavatelPrehliadky = lUow.FindObject(Of tVykonavatelPrehliadky)(CriteriaOperator.Parse("Vykonavatel = ?", "Oprávnená právnická osoba"))
        If aVykonavatelPrehliadky Is Nothing Then
            aVykonavatelPrehliadky = New tVykonavatelPrehliadky(lUow)
            aVykonavatelPrehliadky.Vykonavatel = "Oprávnená právnická osoba"
            aVykonavatelPrehliadky.Save()
        End If
        aNovaPrehliadka.VykonavatelPrehliadky = aVykonavatelPrehliadky

        aNovaPrehliadka.PopisPrehliadky = druhPrehliadky.Nazov
        aNovaPrehliadka.Kalendar = True

        ' With Option Compare Text, "certifikácia" in any letter case selects the certification
        ' activity type; every other kind name gets the VTZ inspection activity type.
        If druhPrehliadky.Nazov = "Certifikácia" Then
            aTypAktivity = DatoveFunkcieEcosun.GetTypAktivityByNazov(Konstanty.STR_TypUlohyCertifikaciaVtz, lUow, True)
            aNovaPrehliadka.PlanAktivita = aTypAktivity
        Else
            aTypAktivity = DatoveFunkcieEcosun.GetTypAktivityByNazov(Konstanty.STR_TypUlohyPrehliadkyVtz, lUow, True)
            aNovaPrehliadka.PlanAktivita = aTypAktivity
        End If

        ' The inspection always goes into the general PrehliadkyZariadenia collection; the
        ' branches below add it to a typed collection as well, but only for the four listed kinds.
        lAktualneZariadenie.PrehliadkyZariadenia.Add(aNovaPrehliadka)

        ' Each cast assumes DruhVtz matches the runtime subclass of the equipment; a mismatch
        ' throws InvalidCastException.
        If lAktualneZariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
            CType(lAktualneZariadenie, tVtzZariadenieElektricke).Prehliadky.Add(aNovaPrehliadka)
        ElseIf lAktualneZariadenie.DruhVtz = EnumDruhVTZ.Zdvíhacie Then
            CType(lAktualneZariadenie, tVtzZariadenieZdvihacie).Prehliadky.Add(aNovaPrehliadka)
        ElseIf lAktualneZariadenie.DruhVtz = EnumDruhVTZ.Tlakové Then
            CType(lAktualneZariadenie, tVtzZariadenieTlakove).Prehliadky.Add(aNovaPrehliadka)
        ElseIf lAktualneZariadenie.DruhVtz = EnumDruhVTZ.Plynové Then
            CType(lAktualneZariadenie, tVtzZariadeniePlynove).Prehliadky.Add(aNovaPrehliadka)
        End If


        Return aNovaPrehliadka
    End Function


    ''' <summary>
    ''' UTZ counterpart of VytvorNovuPrehliadku. It does not set OrganizaciaPrehliadky, uses
    ''' "Revízny technik" as the performer and always picks the UTZ inspection activity type,
    ''' whatever the kind name is.
    ''' </summary>
    Private Function VytvorNovuPrehliadkuUTZ(ByVal lUow As UnitOfWorkEcoSun, ByVal lAktualneZariadenie As tZariadenie, ByVal druhPrehliadky As tUtzDruhPrehliadky) As tUtzPrehliadka
        Dim aNovaPrehliadka As tUtzPrehliadka = Nothing
        Dim aVykonavatelPrehliadky As tUtzVykonavatelPrehliadky
        Dim aTypAktivity As tTypAktivity = Nothing

        ' zmena revizny pracovnik na revizny technik

        ' Nová prehliadka
        aNovaPrehliadka = New tUtzPrehliadka(lUow)
        aNovaPrehliadka.DruhUtz = lAktualneZariadenie.DruhUtz
        aNovaPrehliadka.Zadanie = druhPrehliadky.Nazov
        aNovaPrehliadka.Zariadenie = lAktualneZariadenie
        aNovaPrehliadka.Organizacia = lAktualneZariadenie.Organizacia
        aNovaPrehliadka.Prevadzka = lAktualneZariadenie.Prevadzka
        aNovaPrehliadka.Zodpovedny = lAktualneZariadenie.Technik

        aVykonavatelPrehliadky = lUow.FindObject(Of tUtzVykonavatelPrehliadky)(CriteriaOperator.Parse("Vykonavatel = ?", "Revízny technik"))
        If aVykonavatelPrehliadky Is Nothing Then
            aVykonavatelPrehliadky = New tUtzVykonavatelPrehliadky(lUow)
            aVykonavatelPrehliadky.Vykonavatel = "Revízny technik"
            aVykonavatelPrehliadky.Save()
        End If
        aNovaPrehliadka.VykonavatelPrehliadky = aVykonavatelPrehliadky

        aNovaPrehliadka.PopisPrehliadky = druhPrehliadky.Nazov
        aNovaPrehliadka.Kalendar = True

        ' Unlike the VTZ variant, there is no separate certification branch here.
        aTypAktivity = DatoveFunkcieEcosun.GetTypAktivityByNazov(Konstanty.STR_TypUlohyPrehliadkyUtz, lUow, True)
        aNovaPrehliadka.PlanAktivita = aTypAktivity

        ' Only these five kinds get a collection entry, and there is no general collection add;
        ' for any other DruhUtz, the inspection is linked only through its Zariadenie property.
        If lAktualneZariadenie.DruhUtz = EnumDruhUTZ.Dopravné Then
            CType(lAktualneZariadenie, tUtzZariadenieDopravne).Prehliadky.Add(aNovaPrehliadka)
        ElseIf lAktualneZariadenie.DruhUtz = EnumDruhUTZ.Elektrické Then
            CType(lAktualneZariadenie, tUtzZariadenieElektricke).Prehliadky.Add(aNovaPrehliadka)
        ElseIf lAktualneZariadenie.DruhUtz = EnumDruhUTZ.Zdvíhacie Then
            CType(lAktualneZariadenie, tUtzZariadenieZdvihacie).Prehliadky.Add(aNovaPrehliadka)
        ElseIf lAktualneZariadenie.DruhUtz = EnumDruhUTZ.Tlakové Then
            CType(lAktualneZariadenie, tUtzZariadenieTlakove).Prehliadky.Add(aNovaPrehliadka)
        ElseIf lAktualneZariadenie.DruhUtz = EnumDruhUTZ.Plynové Then
            CType(lAktualneZariadenie, tUtzZariadeniePlynove).Prehliadky.Add(aNovaPrehliadka)
        End If

        Return aNovaPrehliadka
    End Function


#End Region


End Class
