' Binds the editors on this form to named properties of NastaveniaPamGlobal when the form loads,
' so each check box or calculator field shows and writes back one property of that object. Every
' binding targets the editor's EditValue and has formatting enabled. Several numeric editors then
' get a display mask and a calculator precision. Once all bindings exist, the layout control
' holding the editors is passed to OznacGlobalnePrvky. The Imports line lets ObneDor.Fw.Win types
' be used without qualification.
Imports ObneDor.Fw.Win

Partial Public Class parPamNastavenia
    Inherits _parEcoSun

    ''' <summary>
    ''' Runs from the base form's Load event, before the form is first shown, so every binding and
    ''' mask below is in place when the editors first display their values.
    ''' </summary>
    Private Sub parPamNastavenia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Because formatting is enabled, the binding converts between the editor's EditValue and
        ' the property's type. With the default update mode, the property is written when the
        ' editor validates, not on each keystroke. The quoted name must match a public property of
        ' NastaveniaPamGlobal, or Add throws ArgumentException. Adding a second binding to the
        ' same EditValue also throws, so this setup must run only once per set of controls.
        BCheckEditPriplRozpoctOrg.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplRozpoctOrg", True))
        BCalcEditTyzdenPracUvazok.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "TyzdenPracUvazok", True))
        BCalcEditNariadeneVolno.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NariadeneVolno", True))
        BCalcEditPoveternostneVplyvy.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PoveternostneVplyvy", True))
        BCheckEditTlacRodnehoCisla.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "TlacRodnehoCisla", True))
        BCheckEditTlacCislaOP.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "TlacCislaOP", True))
        ' The bound property name does not have to echo the control name; here it is
        ' PlnyNarokDovOdZaciatku. Property names are plain strings, so renaming a property
        ' compiles cleanly but fails only at run time. Each string must be edited along with the
        ' property.
        BCheckEditPlnyNarokDovolenky.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PlnyNarokDovOdZaciatku", True))
        BCalcEditMaxPocDniPlateneVolno.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "MaxPocDniPlateneVolno", True))
        BCalcEditMaxPocDniSCR.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "MaxPocDniSCR", True))
        BCalcEditMaxPocDniSCRDieta.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "MaxPocDniSCR14dni", True))
        BCheckEditKratenieNarokuVolna.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "KratenieNarokuVolna", True))
        BCalcEditOdpocitatelneMinimum.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "OdpocitatelneMinimum", True))
        BCalcEditOPpreZP.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "MaxVyskaOPpreZP", True))
        ' The mask is set after the binding but still before display. With UseMaskAsDisplayFormat,
        ' the edit mask also formats the value while the editor is not focused, so the value looks
        ' the same whether it is being edited or not.
        BCalcEditOPpreZP.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditOPpreZP.Properties.Mask.EditMask = "### ### ##0.00"
        ' Precision sets how many decimal digits the calculator keeps in its result. Two digits
        ' matches the two zeros after the point in the mask above, so a value of 1234.5 shows with
        ' a trailing 0 as two decimals.
        BCalcEditOPpreZP.Properties.Precision = 2
        BCalcEditNahradaSviatokPercent.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokSviatokPercento", True))
        BCalcEditNahradaSviatokPercent.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditNahradaSviatokPercent.Properties.Mask.EditMask = "# ##0.00"
        ' Precision is set separately from the mask. Here the calculator keeps four decimal digits
        ' while the mask pattern has two zeros after the point.
        BCalcEditNahradaSviatokPercent.Properties.Precision = 4
        BCalcEditPercentoKurzArbeit.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PercentoKurzArbeit", True))
        BCalcEditPercentoKurzArbeit.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPercentoKurzArbeit.Properties.Mask.EditMask = "##0.00"
        BCalcEditPercentoKurzArbeit.Properties.Precision = 2
        BCheckEditZapocPohotSluz.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "ZapocPohotSluz", True))
        BCheckEditPriplatokZaVedenie.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokZaVedenie", True))
        BCheckEditPriplatokZaNepodnikanie.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokZaNepodnikanie", True))
        BCheckEditOsobitnyPriplatok.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "OsobitnyPriplatok", True))
        BCheckEditPriplatokTriednehoUcitela.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokTriednehoUcitela", True))
        BCheckEditPriplatokKreditovy.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokKreditovy", True))
        BCheckEditDochadzkovaPremia.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "DochadzkovaPremia", True))
        BCheckEditInePriplatky.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "InePriplatky", True))
        BCheckEditPremie.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "Premie", True))
        BCheckEditOsobneOhodnotenie.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "OsobneOhodnotenie", True))
        BCheckEditPriplatokPZaOZ.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokPZaOZ", True))
        BCalcEditPriplatokDruhaSmena.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokDruhaSmena", True))
        BCalcEditPriplatokDruhaSmena.Properties.Mask.UseMaskAsDisplayFormat = True
        ' The four zeros after the point force four decimals, and the zero before it keeps a
        ' leading digit. So 0.5 displays as 0.5000 and 0 as 0.0000, matching Precision 4. The same
        ' pattern and precision repeat for the night, Saturday, Sunday, standby and
        ' StazeneProstredie editors.
        BCalcEditPriplatokDruhaSmena.Properties.Mask.EditMask = "### ### ##0.0000"
        BCalcEditPriplatokDruhaSmena.Properties.Precision = 4
        BCalcEditPriplatokNocnaSmena.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokNocnaSmena", True))
        BCalcEditPriplatokNocnaSmena.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPriplatokNocnaSmena.Properties.Mask.EditMask = "### ### ##0.0000"
        BCalcEditPriplatokNocnaSmena.Properties.Precision = 4
        BCalcEditDoplatokStravnyListok.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "DoplatokStravnyListok", True))
        BCalcEditDoplatokStravnyListok.Properties.Mask.UseMaskAsDisplayFormat = True
        ' Amount-style editors use the two-decimal pattern with Precision 2. Editors that need
        ' finer values use the four-decimal pattern instead.
        BCalcEditDoplatokStravnyListok.Properties.Mask.EditMask = "### ### ##0.00"
        BCalcEditDoplatokStravnyListok.Properties.Precision = 2
        BCalcEditPrispevokNaStravuZamtel.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PrispNaStravuZamtel", True))
        BCalcEditPrispevokNaStravuZamtel.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPrispevokNaStravuZamtel.Properties.Mask.EditMask = "### ### ##0.00"
        BCalcEditPrispevokNaStravuZamtel.Properties.Precision = 2
        BCalcEditPrispevokNaStravuSF.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PrispNaStravuSF", True))
        BCalcEditPrispevokNaStravuSF.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPrispevokNaStravuSF.Properties.Mask.EditMask = "### ### ##0.00"
        BCalcEditPrispevokNaStravuSF.Properties.Precision = 2
        BCalcEditPriplatokSo.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokSobota", True))
        BCalcEditPriplatokSo.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPriplatokSo.Properties.Mask.EditMask = "### ### ##0.0000"
        BCalcEditPriplatokSo.Properties.Precision = 4
        BCalcEditPriplatokNe.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokNedela", True))
        BCalcEditPriplatokNe.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPriplatokNe.Properties.Mask.EditMask = "### ### ##0.0000"
        BCalcEditPriplatokNe.Properties.Precision = 4
        BCalcEditPriplatokPohotovost.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PriplatokPohotovost", True))
        BCalcEditPriplatokPohotovost.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditPriplatokPohotovost.Properties.Mask.EditMask = "### ### ##0.0000"
        BCalcEditPriplatokPohotovost.Properties.Precision = 4
        BCalcEditStazeneProstredie.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "StazeneProstredie", True))
        BCalcEditStazeneProstredie.Properties.Mask.UseMaskAsDisplayFormat = True
        BCalcEditStazeneProstredie.Properties.Mask.EditMask = "### ### ##0.0000"
        BCalcEditStazeneProstredie.Properties.Precision = 4
        BCheckEditNeplatiGarancnyFond.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NeplatiGarancnyFond", True))
        BCheckEditMesMzdaPreplacatNahradouSviatok.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PreplacatSviatMesMzd", True))
        BCheckEditNPOdbory.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NahradaPrijmuOdbory", True))
        ' From here down, the calculator editors get no mask or precision, so they keep the
        ' editor's default display. The check boxes bind EditValue directly to their boolean-named
        ' properties.
        BCalcEditDenNaVyplatu.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "VyplatnyDen", True))
        BCalcEditMaxVyskaPreDNO.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "MaxVyskaPreDNO", True))
        BCheckEditZahranicnaMzdaPPU.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "ZahranicneMzdyDoPPU", True))
        ' The control is named for KratenieDovPriPN but bound to NekratitDovPriPN. Whatever the
        ' check box shows is stored exactly as that property's value, with no inversion in this
        ' code.
        BCheckEditKratenieDovPriPN.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "NekratitDovPriPN", True))
        ' This call comes last, after every binding and mask has been set. It receives the layout
        ' control containing all the editors above. Any binding added after this line would be
        ' attached only after this call has already processed the layout.
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub
End Class
