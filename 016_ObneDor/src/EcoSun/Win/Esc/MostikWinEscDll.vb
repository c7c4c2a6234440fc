' Wires the ESC module into the Windows shell. It registers the module's MDI windows and menu
' entries, binds each t-prefixed object to the edit and grid form types that open its records, and
' launches the print dialog with an ESC-specific report list. The three methods are overrides of
' MostikWinEsc and keep no state of their own. They only write to bMDIMain.Okna and to the
' t-prefixed objects, or build short-lived print objects.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Esc
'-----------------------------

Public Class MostikWinEscDll
        Inherits MostikWinEsc

    ''' <summary>
    ''' Each entry is keyed by the same string it passes as its sixth argument. It opens the form
    ''' type given first, shows the Slovak caption given second and sits under the "ESC" group.
    ''' Entries whose fifth argument is "Číselníky" are placed beneath the Číselníky entry, which is
    ''' registered without a form type.
    ''' </summary>
    Public Overrides Sub InitMdiOkna(ByVal laplikaciwin As AplikaciaWin)


        bMDIMain.Okna.Add("BarEscKnihaJazd", New bMDIMain.Okno(GetType(GridKnihaJazd), "Kniha jázd", Nothing, "ESC", Nothing, "BarEscKnihaJazd", Nothing))
        bMDIMain.Okna.Add("BarEscNakupPHL", New bMDIMain.Okno(GetType(GridNakupPHL), "Nákup PHL", Nothing, "ESC", Nothing, "BarEscNakupPHL", Nothing))
        bMDIMain.Okna.Add("BarEscOstatneNaklady", New bMDIMain.Okno(GetType(GridOstNaklVozidla), "Ostatné náklady vozidla", Nothing, "ESC", Nothing, "BarEscOstatneNaklady", Nothing))

        bMDIMain.Okna.Add("BarEscCestovnePrikazy", New bMDIMain.Okno(GetType(GridSluzobnaCesta), "Cestovné príkazy", Nothing, "ESC", Nothing, "BarEscCestovnePrikazy", Nothing))
        bMDIMain.Okna.Add("BarEscMotoroveVozidla", New bMDIMain.Okno(GetType(GridVozidla), "Motorové vozidlá", Nothing, "ESC", Nothing, "BarEscMotoroveVozidla", Nothing))
        bMDIMain.Okna.Add("BarEscVodici", New bMDIMain.Okno(GetType(GridVodicESC), "Vodiči", Nothing, "ESC", Nothing, "BarEscVodici", Nothing))
        ' Registers the fully qualified ObneDor.EcoSun.Win.GridVozidla under its own key and
        ' caption. This item opens that type whichever GridVozidla the unqualified name in the
        ' entry above resolves to.
        bMDIMain.Okna.Add("BarEscPrevadzaMotorovehoVozidla", New bMDIMain.Okno(GetType(ObneDor.EcoSun.Win.GridVozidla), "Prevádzka motorového vozidla", Nothing, "ESC", Nothing, "BarEscPrevadzaMotorovehoVozidla", Nothing))

        ' This entry has no form type and no key argument, so it opens nothing itself. It acts as
        ' the parent for the following entries, which pass "Číselníky" as their fifth argument.
        bMDIMain.Okna.Add("BarESCCiselniky", New bMDIMain.Okno(Nothing, "Číselníky", Nothing, "ESC", Nothing, Nothing, Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikyDruhyPHL", New bMDIMain.Okno(GetType(GridPalivo), "Druhy PHL", Nothing, "ESC", "Číselníky", "BarESCCiselnikyDruhyPHL", Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikyCenyPHL", New bMDIMain.Okno(GetType(GridCenaPhl), "Ceny PHL", Nothing, "ESC", "Číselníky", "BarESCCiselnikyCenyPHL", Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikyDruhyVozidiel", New bMDIMain.Okno(GetType(GridDruhVozidla), "Druhy vozidiel", Nothing, "ESC", "Číselníky", "BarESCCiselnikyDruhyVozidiel", Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikyStravneSR", New bMDIMain.Okno(GetType(GridStravaSk), "Stravné v SR", Nothing, "ESC", "Číselníky", "BarESCCiselnikyStravneSR", Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikyStravneZahranicie", New bMDIMain.Okno(GetType(GridStravaZahranicie), "Stravné v zahraničí", Nothing, "ESC", "Číselníky", "BarESCCiselnikyStravneZahranicie", Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikyUcelSC", New bMDIMain.Okno(GetType(GridUcelSC), "Účel SC", Nothing, "ESC", "Číselníky", "BarESCCiselnikyUcelSC", Nothing))
        bMDIMain.Okna.Add("BarButtonItemOrganizacieESC", New bMDIMain.Okno(GetType(GridOrganizaciaN), "Organizácia", Nothing, "ESC", "Číselníky", "BarButtonItemOrganizacieESC", Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikySposobCestovania", New bMDIMain.Okno(GetType(GridSposobCestovania), "Spôsob cestovania", Nothing, "ESC", "Číselníky", "BarESCCiselnikySposobCestovania", Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikyNahradyVozidiel", New bMDIMain.Okno(GetType(GridNahradaVozidla), "Náhrady vozidiel", Nothing, "ESC", "Číselníky", "BarESCCiselnikyNahradyVozidiel", Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikyZoznamMiest", New bMDIMain.Okno(GetType(GridMesta), "Zoznam miest", Nothing, "ESC", "Číselníky", "BarESCCiselnikyZoznamMiest", Nothing))
        bMDIMain.Okna.Add("BarESCCiselnikyTabulkaVzdialenosti", New bMDIMain.Okno(GetType(GridVzdialenosti), "Tabuľka vzdialeností", Nothing, "ESC", "Číselníky", "BarESCCiselnikyTabulkaVzdialenosti", Nothing))

    End Sub

    ''' <summary>
    ''' For each t-prefixed object, sets the form used to edit one record (EditForm) and, where
    ''' given, the form used to list records (GridForm). Objects that get only an EditForm here,
    ''' namely tZalohaSC, tSpolucestujuci, tPrikazSC and tVedlajsieVydavky, keep whatever GridForm
    ''' they already had.
    ''' </summary>
    Public Overrides Sub InicializujEditForm()

        tDruhVozidla.EditForm = GetType(EditDruhVozidla)
        tDruhVozidla.GridForm = GetType(GridDruhVozidla)

        tKmen.EditForm = GetType(EditZamestnanecESC)
        tKmen.GridForm = GetType(GridVodicESC)

        tZalohaSC.EditForm = GetType(EditZaloha)

        tVzdialenosti.EditForm = GetType(EditVzdialenosti)
        tVzdialenosti.GridForm = GetType(GridVzdialenosti)

        tUcelSC.EditForm = GetType(EditUcelSC)
        tUcelSC.GridForm = GetType(GridUcelSC)

        tStravaZahranicie.EditForm = GetType(EditStravaZahranicie)
        tStravaZahranicie.GridForm = GetType(GridStravaZahranicie)

        tStravaSk.EditForm = GetType(EditStravaSk)
        tStravaSk.GridForm = GetType(GridStravaSk)
        tSposobCestovania.EditForm = GetType(EditSposobCestovania)
        tSposobCestovania.GridForm = GetType(GridSposobCestovania)

        tSpolucestujuci.EditForm = GetType(EditSpolucestuje)

        ' The service trip object edits through EditTrasa2, while EditSluzobnaCesta is bound to
        ' tPrikazSC on the next line.
        tSluzobnaCesta.EditForm = GetType(EditTrasa2)
        tSluzobnaCesta.GridForm = GetType(GridSluzobnaCesta)
        tPrikazSC.EditForm = GetType(EditSluzobnaCesta)


        tPalivo.EditForm = GetType(EditPalivo)
        tPalivo.GridForm = GetType(GridPalivo)

        tNahradaVozidlo.EditForm = GetType(EditNahradaVozidla)
        tNahradaVozidlo.GridForm = GetType(GridNahradaVozidla)

        tMotoroveVozidlo.EditForm = GetType(EditVozidlo)
        tMotoroveVozidlo.GridForm = GetType(GridVozidla)

        tMesto.EditForm = GetType(EditMesta) 'ak sa nevie zostavit vstupny formular
        tMesto.GridForm = GetType(GridMesta) 'ak sa nevie zostavit vstupny formular

        tCenaPaliva.EditForm = GetType(EditCenaPhl)
        tCenaPaliva.GridForm = GetType(GridCenaPhl)

        tVedlajsieVydavky.EditForm = GetType(EditVydavokCesta)

    End Sub

    ''' <summary>
    ''' Builds the print chain in the order panel → parameters → ESC report object → print form. It
    ''' then lets the form decide and run the print action, and disposes it. kohoRozbalit and the
    ''' optional custom report name pass through to TlacakObjektESC, which fills the report list.
    ''' </summary>
    Public Overrides Sub SpustiTlacak(ByVal lAplikaciaWin As AplikaciaWin, ByVal kohoRozbalit As Integer, ByVal lodkazPanelu As Fw.Win.uPanelGrid, ByVal lparamPreTlacak As Fw.Win.paramPreTlacak, ByVal VynutenyTypAplikacie As Fw.Base.eAplikaciaTyp)

        Dim lpTlacakParametreEcoSun As New TlacakParametreEcoSun(lodkazPanelu, lAplikaciaWin)
        ' A Nothing lparamPreTlacak yields Nothing as the custom report name instead of
        ' dereferencing a null reference.
        Dim lpTlacakObjekt As New TlacakObjektESC(lpTlacakParametreEcoSun, kohoRozbalit, If(lparamPreTlacak Is Nothing, Nothing, lparamPreTlacak.AkuVlastnuZostavu), lAplikaciaWin)
        ' The print form receives the caller's parameter object and has NeprepinajNic set to True
        ' before RozhodniCoTlacak runs.
        Dim lpTlacakForm As New TlacakForm(lAplikaciaWin, lpTlacakObjekt) With {.oParamPreTlacak = lparamPreTlacak, .NeprepinajNic = True}

        lpTlacakForm.RozhodniCoTlacak()
        ' The form is disposed as soon as RozhodniCoTlacak returns, so everything that call needs
        ' from the form must be finished by then.
        lpTlacakForm.Dispose()
    End Sub

End Class
'-----------------------------
End Namespace
