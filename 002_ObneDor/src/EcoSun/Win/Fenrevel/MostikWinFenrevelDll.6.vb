' Maps the program's record and document types to the edit and grid form types that display them,
' and turns requests from shared code into Windows forms for yearly closing, payroll data,
' external issues and receipts, overview grids, shop sales, delivery notes, packaging balances,
' production receipts, e-invoices and advance invoices. Most private handlers take a MostikParams
' whose PomocnyObjekt, Odpoved and Upanel carry the input and sometimes the result back, and their
' casts assume the caller stored the matching type there. The public overrides create a fresh
' helper or form on each call and return a Boolean or Control. Option Compare Text makes every
' string comparison here case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Win.PU

Namespace EcoSun.Win.Fenrevel

    ''' <summary>
    ''' Partial trieda. Skladá sa z viacerých castí podla pouzitych dlls
    ''' </summary>
    Partial Public Class MostikWinFenrevelDll
        Inherits MostikWinFenrevel
        Implements IDisposable

        ''' <summary>
        ''' Only stores Type objects in the EditForm and GridForm slots, so no form is created here.
        ''' Where one slot is assigned more than once, the last assignment stands. One form type,
        ''' EditKatalogKarta, serves tKarta, tKatalog and the stock, non-stock, packaging and
        ''' consignment card types.
        ''' </summary>
        Public Overrides Sub InicializujEditForm()
            tDokladVI.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditVI)
            tDokladVE.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditVE)
            tDokladPE.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditPE)
            tDokladPI.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditPI)
            tDokladCP.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditCP)
            tDokladCD.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditCD)
            tDokladODPFV.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditODPFV)
            tDokladOVPFD.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditOVPFD)
            tColnySadzobnik.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditColnySadzobnik)
            tON.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditON)
            tKomponentar.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditKartaKomponent)
            tKomponentSkupina.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridKomponentSkupina)
            tKarta.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditKatalogKarta)
            tKarta.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridKarta)
            tKatalog.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditKatalogKarta)
            tSklad.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditSklad)
            tSklad.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridSklad)
            tKartaSkladova.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditKatalogKarta)
            tKartaNeskladova.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditKatalogKarta)
            tKartaObal.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditKatalogKarta)
            tKartaKomis.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditKatalogKarta)
            tPol.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditPol)
            tMJ.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditMJ)
            tRozvoz.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditRozvoz)
            tRozvoz.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridRozvozy)
            tMjPV.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditMJPV)
            tEANKarty.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditEanVedlajsi)
            tKartaSkupina.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditKartaSkupina)
            tKategoriaKarty1.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditKartaKategoria1)
            tKategoriaKarty2.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditKartaKategoria2)
            tKategoriaKarty3.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditKartaKategoria3)
            ' Unqualified form names from here on are resolved through the enclosing namespace or
            ' the imported PU namespace, not through an explicit prefix.
            tKategoriaKarty5.EditForm = GetType(EditKatalogKategoria5)
            tDoprava.EditForm = GetType(EditDoprava)
            tDoprava.Gridform = GetType(GridDoprava)
            tTovarOdberatelZlava.EditForm = GetType(EditTovarOdberatelZlava)
            tDphPlneniePreTyp.EditForm = GetType(EditDPHPlneniePreTypDokl)
            tPort.EditForm = GetType(EditPort)
            tZmena.EditForm = GetType(EditZmena)
            tZmena.GridForm = GetType(GridZmena)
            tZmena.EditForm = GetType(EditZmena)
            tZmena.GridForm = GetType(GridZmena)
            tUkolovyListok.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridUkolovyListok)
            tUkolovyListok.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditUkolovyListok)
            tVyrobnyPrikaz.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditVyrobnyPrikaz)
            tVyrobnyPrikaz.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridVyrobnyPrikaz)
            tDelenie.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditDelenie)
            tDelenie.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridDelenie)
            tDeleniePol.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditDeleniePol)
            tExpediciaSarze.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditExpediciaSarze)
            tVyrobnaOperacia.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditVyrobnaOperacia)
            tVyrobnaOperacia.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridVyrobnaOperacia)
            tVykonovaNorma.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditVykonovaNorma)
            tVykonovaNorma.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridVykonovaNorma)
            tZakaznickaKarta.EditForm = GetType(ObneDor.SelneRix.Win.Fenrevel.EditShopZakaznickaKarta)
            tZakaznickaKarta.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridShopZakaznickaKarta)
            tZakaznickaKartaTyp.EditForm = GetType(ObneDor.EcoSun.Win.Fenrevel.EditShopZakaznickaKartaTyp)
            tZakaznickaKartaTyp.GridForm = GetType(ObneDor.EcoSun.Win.Fenrevel.GridShopZakaznickaKartaTyp)
            tWebObchod.EditForm = GetType(EditWebObchod)
            tWebObchod.GridForm = GetType(GridWebObchod)
            tPredkontaciaOasis.EditForm = GetType(EditPredkontaciaOasis)

            'Shop
            tSablonaMail.EditForm = GetType(EditSablonaMail)
            tSablonaMail.GridForm = GetType(GridSablonaMail)
            tSkupinovaKarta.EditForm = GetType(EditSkupinovaKarta)

            tCennikPolozka.EditForm = GetType(EditCennikPolozka)

            tBjZmena.EditForm = GetType(EditBjZmena)
            tOddelenie.EditForm = GetType(EditOddelenie)
            tDotykProfil.EditForm = GetType(EditDotykProfil)
        End Sub

        ''' <summary>
        ''' A missing parameter bag ends the call quietly without creating the form. The RocnaSposob
        ''' value is used twice: once to configure the form and once to choose how it runs.
        ''' </summary>
        Private Sub SpustiRocnu(ByVal lAplikaciaWin As AplikaciaWin, ByVal lMostikParams As MostikParams)
            If lMostikParams Is Nothing Then
                Exit Sub
            End If

            Dim rocna As New FormRocnaOasis(lAplikaciaWin, lMostikParams.RocnaSposob)
            ' The reverse variant runs without showing the dialog, and every other mode opens it
            ' modally. The form is disposed after either path.
            If lMostikParams.RocnaSposob = eRocnaSposob.ReverznaRocna Then
                rocna.SpustiReverznuRocnu()
            Else
                rocna.ShowDialog()
            End If
            rocna.Dispose()
            rocna = Nothing
        End Sub
        ''' <summary>
        ''' Runs in two steps. The parameter dialog comes first, and only on OK is the grid built
        ''' from its two item dates, two payment dates and the NovyVypocet flag. Cancel shows
        ''' nothing.
        ''' </summary>
        Private Sub ShowPodkladyNaMzdy(ByVal lAplikaciaWin As AplikaciaWin, ByVal lMostikParams As MostikParams)
            Dim oForm As New FormPodkladyNaMzdy(lAplikaciaWin)
            If oForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim gridPodkladyNaMzdy As New GridPodkladyNaMzdy(lAplikaciaWin, oForm.PolozkyOdDatumu, oForm.PolozkyDoDatumu, oForm.UhradyOdDatumu, oForm.UhradyDoDatumu, oForm.NovyVypocet)
                gridPodkladyNaMzdy.ShowDialog()
                gridPodkladyNaMzdy.Dispose()
            End If
        End Sub
        ''' <summary>
        ''' Same two-step flow as ShowPodkladyNaMzdy, but it uses the GridPodkladyNaMzdyPelvino
        ''' grid. That grid gets only the four dates and no NovyVypocet flag.
        ''' </summary>
        Private Sub ShowPodkladyNaMzdyPelvino(ByVal lAplikaciaWin As AplikaciaWin, ByVal lMostikParams As MostikParams)
            Dim oForm As New FormPodkladyNaMzdy(lAplikaciaWin)
            If oForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim gridPodkladyNaMzdy As New GridPodkladyNaMzdyPelvino(lAplikaciaWin, oForm.PolozkyOdDatumu, oForm.PolozkyDoDatumu, oForm.UhradyOdDatumu, oForm.UhradyDoDatumu)
                gridPodkladyNaMzdy.ShowDialog()
                gridPodkladyNaMzdy.Dispose()
            End If
        End Sub
        ''' <summary>
        ''' Hands the work to the shared uPanelGridODPFV method and passes Odpoved and Upanel
        ''' through unchanged.
        ''' </summary>
        Private Sub VytvorVydajExterny(ByVal lMostikParams As MostikParams)
            uPanelGridODPFV.VytvoritVydajExterny(lMostikParams.Odpoved, lMostikParams.Upanel)
        End Sub
        Private Sub UrobKorekciuMnozstva(ByVal lMostikParams As MostikParams)
            ' DirectCast throws InvalidCastException unless ParentObject is a tDokladOPF or a type
            ' derived from it.
            uPanelGridODPFV.ShowKorekciaForm(DirectCast(lMostikParams.ParentObject, tDokladOPF), lMostikParams.Upanel)
        End Sub
        Private Sub VytvorPrijemExterny(ByVal lMostikParams As MostikParams)
            ' Odpoved chooses which method to call and is also passed on as an argument. So
            ' VytvoritPrijemExterny always receives True and VytvoritPrijemExterny2 always
            ' receives False.
            If lMostikParams.Odpoved Then
                'bez specifikacie
                uPanelGridOVPFD.VytvoritPrijemExterny(lMostikParams.Odpoved, lMostikParams.Upanel)
            Else
                'so specifikaciou
                uPanelGridOVPFD.VytvoritPrijemExterny2(lMostikParams.Odpoved, lMostikParams.Upanel)
            End If
        End Sub
        Private Sub GenerujPrevodky(ByVal AWE As AplikaciaWinEcoSun)
            ' Only the EcoSun data object is passed, and the second argument is Nothing.
            uPanelGridODPFV.GenerovatPrevodkyEllarel(AWE.AplikaciaDataEcoSun, Nothing)
        End Sub
        ''' <summary>
        ''' volba selects the overview. 34 is the limit overview and 35 is the other one. The
        ''' parameter form receives True as its third argument only for 34.
        ''' </summary>
        Private Sub ZobrazGrid(ByVal AWE As AplikaciaWinEcoSun, ByVal volba As Integer)
            Const CONST_VEDLAJSIE_PREHLADASALGRIDULIMIT As Integer = 34
            Const CONST_VEDLAJSIE_PREHLADASALGRIDUVO As Integer = 35

            ' One unit of work is shared by the parameter form and by DajParametreGridu, so both
            ' read through the same context.
            Dim uow As New Data.UnitOfWorkEcoSun(AWE.AplikaciaDataEcoSun)
            Dim parametreForm As New FormParametrePrehladu(AWE, uow, volba = CONST_VEDLAJSIE_PREHLADASALGRIDULIMIT)
            If parametreForm.ShowDialog() = DialogResult.OK Then
                Dim idx As Fw.Win.TlacDoGridu.eIndexTlacDoGridu = Nothing

                ' Example: volba 34 with PoDatume gives PrehladStavULimit, and 34 with any other
                ' choice gives the OPlneniPoDatumoch variant. 35 maps the same way onto the
                ' KvoKopie indexes. Any other volba matches no case, and idx keeps the value it
                ' was initialised with.
                Select Case volba
                    Case CONST_VEDLAJSIE_PREHLADASALGRIDULIMIT
                        If parametreForm.DajZobrazitPo = FormParametrePrehladu.eZobrazitPo.PoDatume Then
                            idx = Fw.Win.TlacDoGridu.eIndexTlacDoGridu.PrehladStavULimit
                        Else
                            idx = Fw.Win.TlacDoGridu.eIndexTlacDoGridu.PrehladStavULimitOPlneniPoDatumoch
                        End If
                    Case CONST_VEDLAJSIE_PREHLADASALGRIDUVO
                        If parametreForm.DajZobrazitPo = FormParametrePrehladu.eZobrazitPo.PoDatume Then
                            idx = Fw.Win.TlacDoGridu.eIndexTlacDoGridu.PrehladStavKvoKopie
                        Else
                            idx = Fw.Win.TlacDoGridu.eIndexTlacDoGridu.PrehladStavKvoKopieOPlneniPoDatumoch
                        End If

                End Select

                Dim tdg As New TlacDoGriduEcoSunWin
                Dim vPar As Fw.Win.GridBezTypuParametre = tdg.DajParametreGridu(uow, idx, parametreForm)
                Dim uprehlad As New GridPrehlady(AWE, vPar)
                ' Show is non-modal, so the method returns while the overview grid stays open.
                uprehlad.Show()
            End If
        End Sub

        ''' <summary>
        ''' The ShopPredaj access check runs first, and a denial returns without opening anything.
        ''' params.PomocnyObjekt must hold the AplikaciaDataEcosun.
        ''' </summary>
        Private Sub OtvorGridShopPredajANovyDoklad(ByVal AWE As AplikaciaWinEcoSun, ByVal params As MostikParams)
            Dim ad As AplikaciaDataEcosun = DirectCast(params.PomocnyObjekt, AplikaciaDataEcosun)
            If Not frmMDIEcoSunMain.UzivatelPristupS("ShopPredaj", ad, False) Then Exit Sub

            Dim pokracuj As Boolean = False

            Dim shopPredaj As GridShopPredaj = Nothing
            ' An open sale grid is reused only when it is the main form's active control. Then the
            ' grid's own New button starts the record.
            If TypeOf Fw.Win.AplikaciaWin.MainForm.ActiveControl Is GridShopPredaj Then
                shopPredaj = DirectCast(Fw.Win.AplikaciaWin.MainForm.ActiveControl, GridShopPredaj)
                pokracuj = True
            End If

            If pokracuj AndAlso shopPredaj IsNot Nothing Then
                shopPredaj.UPanelGridShopPredaj.BarButtonItemNovy.PerformClick()
            Else
                'predaj neexistuje
                Dim treeStruct1 As New Fw.Win.TreeStruct
                ' When no active sale grid exists, the window registered under this key is opened.
                ' After that, a separate uPanelGridShopPredaj is wired to a new unit of work and
                ' the tParagon type.
                treeStruct1.Key = "BarShopPredajPokladna"
                Fw.Win.AplikaciaWin.MainForm.spustZvonkaokno(treeStruct1)
                ' Otvor novy predaj
                Dim Uow As New Data.UnitOfWorkEcoSun(ad)

                Dim shopPredajGrid As New uPanelGridShopPredaj
                shopPredajGrid.oAplikaciaWin = AWE
                shopPredajGrid.oAplikaciaData = ad
                shopPredajGrid.Uow = Uow
                shopPredajGrid.PomObjectType = GetType(tParagon)

                ' The panel must have oAplikaciaWin, oAplikaciaData, Uow and PomObjectType set
                ' before editing starts in new-record mode.
                shopPredajGrid.EditacnyFormularSpust(Fw.Win.EditMod.emNovyZaznam, 0)
            End If
        End Sub


        ''' <summary>
        ''' Same reuse-or-open pattern as the shop sale, guarded by the OasisFaDlVE access right.
        ''' </summary>
        Private Sub OtvorGridAFormularDL(ByVal AWE As AplikaciaWinEcoSun, ByVal params As MostikParams)
            Dim ad As AplikaciaDataEcosun = DirectCast(params.PomocnyObjekt, AplikaciaDataEcosun)
            If Not frmMDIEcoSunMain.UzivatelPristupS("OasisFaDlVE", ad, False) Then Exit Sub

            Dim pokracuj As Boolean = False

            Dim gridVEDL As GridVEDL = Nothing
            If TypeOf Fw.Win.AplikaciaWin.MainForm.ActiveControl Is GridVEDL Then
                gridVEDL = DirectCast(Fw.Win.AplikaciaWin.MainForm.ActiveControl, GridVEDL)
                ' The active grid is reused only when its panel's DC_Postfix equals VEDL, compared
                ' without regard to case. A GridVEDL with any other postfix falls through to
                ' opening a new window.
                If gridVEDL.UPanelGridVe.DC_Postfix = "VEDL" Then pokracuj = True
            End If

            ' The same string reaches the new document on both paths. It goes into the existing
            ' panel's oPomocnyObjekt before New is clicked, or into the edit parameters below.
            Dim pommonkaskratkapartnera As String = "TormeroSkratka"

            If pokracuj AndAlso gridVEDL IsNot Nothing Then
                gridVEDL.UPanelGridVe.oPomocnyObjekt = pommonkaskratkapartnera
                gridVEDL.UPanelGridVe.BarButtonItemNovy.PerformClick()
            Else
                'grid neexistuje
                Dim treeStruct1 As New Fw.Win.TreeStruct
                treeStruct1.Key = "BarOASISVstupyDokladyVydajOdbytDL"

                Fw.Win.AplikaciaWin.MainForm.spustZvonkaokno(treeStruct1)
                'open new DL

                Dim Uow As New Data.UnitOfWorkEcoSun(ad)

                ' The edit form gets tDokladVE in new-record mode, with Commit set and its own new
                ' unit of work. EditVE is then shown non-modally.
                Dim pomPrepravka As New Fw.Win.EditDetailParametre

                pomPrepravka.AplikaciaWin = AWE
                pomPrepravka.EditMod = Fw.Win.EditMod.emNovyZaznam
                pomPrepravka.EditObjectType = GetType(tDokladVE)
                pomPrepravka.Commit = True

                pomPrepravka.Uow = Uow

                pomPrepravka.PomocnyObjekt = pommonkaskratkapartnera

                Dim DLFakturaCvPokl As New EditVE(pomPrepravka)
                DLFakturaCvPokl.Show()
            End If
        End Sub

        Private Sub SpustiPrepocetNorritecObalov(ByVal AWE As AplikaciaWinEcoSun, ByVal params As MostikParams)
            ' PomocnyObjekt must be exactly a Tuple of AplikaciaDataEcosun, Boolean and a nested
            ' Tuple of two Booleans. Any other shape throws InvalidCastException. The three items
            ' are forwarded in order to PrepocetSaldoObalov.
            Dim sPomocnyObjekt As Tuple(Of AplikaciaDataEcosun, Boolean, Tuple(Of Boolean, Boolean)) = DirectCast(params.PomocnyObjekt, Tuple(Of AplikaciaDataEcosun, Boolean, Tuple(Of Boolean, Boolean)))
            uPanelGridKarta.PrepocetSaldoObalov(sPomocnyObjekt.Item1, sPomocnyObjekt.Item2, sPomocnyObjekt.Item3)
        End Sub

        Private Sub VyrobaGenerovatPrijemHV(ByVal AWE As AplikaciaWinEcoSun, ByVal params As MostikParams)
            ' Parsing ToString accepts either a Guid or its text form. Text that is not a GUID
            ' throws FormatException.
            Dim sPomocnyObjekt As Guid = Guid.Parse(params.PomocnyObjekt.ToString)
            Dim model As New Vyroba(AWE, Nothing)
            Dim odpoved As Boolean = model.GenerovatPrijemHV(sPomocnyObjekt, True)
            ' The outcome is written back into params.Odpoved, so the caller reads the result from
            ' the same bag after the call.
            params.Odpoved = odpoved
        End Sub
        ''' <summary>
        ''' Each e-invoice override builds a new helper for the given data object and returns that
        ''' helper's Boolean. No state is kept between calls.
        ''' </summary>
        Public Overrides Function PosliMiMailAkMamPrijateEFaktury(ByVal aplikaciaData As EcoSun.Data.AplikaciaDataEcosun) As Boolean
            Dim EFaktury As New EfakturyPrijatieWin(aplikaciaData)
            Return EFaktury.PosliMiMailAkMamPrijateEFaktury()
        End Function

        Public Overrides Function SpustiPrijatieEFaktur(ByVal aplikaciaData As EcoSun.Data.AplikaciaDataEcosun) As Boolean

            Dim EFA As New EfakturyAutomatizaciaWin(aplikaciaData)
            Return EFA.SpustiPrijatieEFaktur
        End Function

        Public Overrides Function ImportujEFakturyDoFaDoslych(ByVal aplikaciaData As EcoSun.Data.AplikaciaDataEcosun) As Boolean
            Dim EFA As New EfakturyAutomatizaciaWin(aplikaciaData)
            Return EFA.ImportujEFakturyDoFaDoslych
        End Function

        Public Overrides Function SpustiPrijatieAImportEFakturDoFaDoslych(ByVal aplikaciaData As EcoSun.Data.AplikaciaDataEcosun) As Boolean
            Dim EFA As New EfakturyAutomatizaciaWin(aplikaciaData)
            Return EFA.SpustiPrijatieAImportEFakturDoFaDoslych
        End Function

        Public Overrides Function SpustiOdosielanieEFaktur(ByVal aplikaciaData As EcoSun.Data.AplikaciaDataEcosun) As Boolean
            Dim EFA As New EfakturyAutomatizaciaWin(aplikaciaData)
            Return EFA.SpustiOdosielanieEFaktur
        End Function

        ''' <summary>
        ''' The three grid overrides share VytvorEmbedovanyGrid and differ only in the form type.
        ''' </summary>
        Public Overrides Function VytvorGridFiskalnePokladne(ByVal aplikaciaWin As Fw.Win.AplikaciaWin) As Control
            Return Me.VytvorEmbedovanyGrid(Of GridFiskalnePokladne)(aplikaciaWin)
        End Function

        Public Overrides Function VytvorGridDruhyPlatidiel(ByVal aplikaciaWin As Fw.Win.AplikaciaWin) As Control
            Return Me.VytvorEmbedovanyGrid(Of GridDruhyPlatidiel)(aplikaciaWin)
        End Function

        Public Overrides Function VytvorGridTypDokladu(ByVal aplikaciaWin As Fw.Win.AplikaciaWin) As Control
            Return Me.VytvorEmbedovanyGrid(Of GridTypDokladu)(aplikaciaWin)
        End Function

        ''' <summary>
        ''' Returns True only when the advance-invoice dialog closes with OK. Missing inputs and an
        ''' unsupported typPDF return False silently. A disabled environment, a mismatched payment
        ''' or missing rights return False after showing an Info.Zakaz message.
        ''' </summary>
        Public Overrides Function VytvorPreddavkovuFakturu(aplikaciaWin As Fw.Win.AplikaciaWin, uhrada As tSaldoPol, typPDF As eTpoh, vlastnik As Control) As Boolean
            If aplikaciaWin Is Nothing OrElse uhrada Is Nothing Then
                Return False
            End If

            ' Saldo is read in both typPDF branches, for its Typ and Zdroj, so it must be present
            ' before the switch.
            If uhrada.Saldo Is Nothing Then
                Return False
            End If

            Dim aData As Data.AplikaciaDataEcosun = TryCast(aplikaciaWin.AplikaciaData, Data.AplikaciaDataEcosun)
            ' TryCast gives Nothing for any other data type, and OrElse stops there, so
            ' SpolocneAppData is never read on Nothing. The module flags, both Fenrevel settings and
            ' the VAT payer flag must all be True.
            If aData Is Nothing OrElse Not aData.SpolocneAppData.Moduly.Fenrevel OrElse Not aData.Nastavenia.Global.FenrevelModulyFaktury OrElse Not aData.Nastavenia.Global.FenrevelModulySaldo OrElse Not aData.PlatcaDPH Then
                Info.Zakaz("Preddavkové faktúry nie sú v aktuálnom prostredí dostupné.")
                Return False
            End If

            Dim editType As Type
            ' Matching is checked before rights, so a mismatched payment is reported even for a
            ' user without access. Example: a PDFV request whose Saldo source is a tDokladOVPFD
            ' fails the Zdroj test and shows the message for the issued variant.
            Select Case typPDF
                Case eTpoh.PDFV
                    If uhrada.Saldo.Typ <> Data.eTypNorritec.PredfaktúryPohľadávky OrElse TypeOf uhrada.Saldo.Zdroj IsNot tDokladODPFV Then
                        Info.Zakaz("Úhrada nie je určená pre preddavkovú faktúru vystavenú.")
                        Return False
                    End If
                    If Not frmMDIEcoSunMain.UzivatelPristupS("OasisPredV", aData, False) Then
                        Info.Zakaz("Nemáte oprávnenie na preddavkové faktúry vystavené.")
                        Return False
                    End If
                    editType = GetType(tDokladPDFV)
                Case eTpoh.PDFD
                    If uhrada.Saldo.Typ <> Data.eTypNorritec.PredfaktúryZáväzky OrElse TypeOf uhrada.Saldo.Zdroj IsNot tDokladOVPFD Then
                        Info.Zakaz("Úhrada nie je určená pre preddavkovú faktúru došlú.")
                        Return False
                    End If
                    If Not frmMDIEcoSunMain.UzivatelPristupS("OasisPredD", aData, False) Then
                        Info.Zakaz("Nemáte oprávnenie na preddavkové faktúry došlé.")
                        Return False
                    End If
                    editType = GetType(tDokladPDFD)
                Case Else
                    Return False
            End Select

            ' UseMyUow False with the payment's Uow makes the new document work in the payment's
            ' unit of work. The form does not use one of its own. DokladyHelper carries the
            ' payment together with the PredavkovyDoklad mode into the form.
            Dim formParams As New Fw.Win.EditDetailParametre With {
                .EditMod = Fw.Win.EditMod.emNovyZaznam,
                .EditObjectType = editType,
                .Commit = True,
                .AplikaciaWin = aplikaciaWin,
                .Uow = uhrada.Uow,
                .UseMyUow = False,
                .PomocnyObjekt = New DokladyHelper(uhrada, DokladyHelper.eCoRobim.PredavkovyDoklad)
            }

            ' Only PDFV or PDFD reach here, because Case Else already returned. Both branches are
            ' cast to _frmEditDetail so that If has one result type.
            Dim f As Fw.Win._frmEditDetail = If(typPDF = eTpoh.PDFV, DirectCast(New EditPDFV(formParams), Fw.Win._frmEditDetail), DirectCast(New EditPDFD(formParams), Fw.Win._frmEditDetail))
            ' The dialog result is evaluated before Finally runs, and the form is disposed even if
            ' ShowDialogSun throws.
            Try
                Return f.ShowDialogSun(vlastnik) = DialogResult.OK
            Finally
                f.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' T must have a public constructor taking AplikaciaWin and GridFormParametre. The generic
        ''' constraint does not enforce this, and Activator throws MissingMethodException at run
        ''' time otherwise.
        ''' </summary>
        Private Function VytvorEmbedovanyGrid(Of T As Fw.Win.bXtraForm)(aplikaciaWin As Fw.Win.AplikaciaWin) As Control
            Dim f As T = DirectCast(Activator.CreateInstance(GetType(T), New Object() {aplikaciaWin, New Fw.Win.GridFormParametre()}), T)
            ' A form that is not top level can be placed inside another control. With no border
            ' and Dock Fill, it fills whatever container the caller adds it to.
            f.TopLevel = False
            f.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            f.Dock = DockStyle.Fill
            ' Show is needed because an embedded form stays hidden until shown. The caller owns
            ' the returned control and must add it to a parent.
            f.Show()
            Return f
        End Function

        ''' <summary>
        ''' The body is empty, so disposing this object releases none of the forms or units of work
        ''' its methods created.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose

        End Sub

    End Class


End Namespace
