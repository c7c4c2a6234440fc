' Builds the set of MDI menu entries for the FENREVEL and Shop modules by filling bMDIMain.Okna in
' a single override, InitMdiOkna. Each entry is an Okno stored under a string key. It holds a form
' type, caption, image, module name, parent group caption, a repeated key and an optional
' FormParam. Entries with no form type and no parent act as group headers, and their children name
' them by caption. What appears depends on the module switches, global settings, the licence
' (Mini, Nove24), per-customer flags on SpolocneAppData and the current user's permissions. After
' the normal build, three blocks at the end may empty the dictionary and put a narrow menu in its
' place, so their order decides what the user finally gets.
Imports DevExpress.Data
Imports DevExpress.Pdf
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.EcoSun.Data.Nastavenia
Imports ObneDor.EcoSun.Win.Shop
Imports ObneDor.EcoSun.Data.Fenrevel.Log
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports ObneDor.EcoSun.Data.Shop
Imports ObneDor.EcoSun.Data.Admin
Imports ObneDor.Fw.Attributes
Imports ObneDor.NmvsApiClient
Imports ObneDor.Fw.Crypto
Imports ObrazkyMDI = ObneDor.My.Resources.Resources

Namespace EcoSun.Win.Fenrevel

    Partial Public Class MostikWinFenrevelDll
        Inherits MostikWinFenrevel

        ''' <summary>
        ''' Reads the application data into locals once, then adds entries in a fixed order: the
        ''' FENREVEL groups, then Shop, then the restricted-user blocks. Okna is cast to
        ''' Dictionary(Of String, bMDIMain.Okno) further down, and Dictionary.Add throws
        ''' ArgumentException on a key already present. For that reason, a key used in two places
        ''' sits behind conditions that exclude each other, or behind a Clear. Nothing here empties
        ''' Okna before the first Add, so entries already in it stay and can clash with keys added
        ''' here.
        ''' </summary>
        Public Overrides Sub InitMdiOkna(laplikaciwin As AplikaciaWin)
            ' apsd is used for the module switches and the Callato flag. The other customer flags
            ' are read through apldat.SpolocneAppData further down.
            Dim apsd As SpolocneAppData = (laplikaciwin).AplikaciaData.SpolocneAppData
            Dim apldat As AplikaciaDataEcoSun = laplikaciwin.AplikaciaData
            ' Most switches (FenrevelModuly*, Zakazky, NovyVzhlad*, NeplatcaDPH) come from this
            ' global settings object. The eFaktúry switches come from GlobalOasis, and the
            ' VAT-payer test of the Preddavky block comes from apldat.PlatcaDPH.
            Dim lNastaveniaGlobal = apldat.Nastavenia.Global


            ' Everything up to the Shop block is skipped when the FENREVEL module is off. The override
            ' blocks at the end still run.
            If apsd.Moduly.Fenrevel = True Then
                '*************************************************************************************************************************************
                '****** NAPLNENIE FORMULARA ******
                If lNastaveniaGlobal.FenrevelModulyFaktury Then

                    ' Group header: no form type, no parent and Nothing as the sixth argument. The
                    ' children below pass the caption Faktúry as their parent, not this key, so
                    ' the caption and the children's parent argument must be kept in step.
                    bMDIMain.Okna.Add("BarOASISVstupyFaktury", New bMDIMain.Okno(Nothing, "Faktúry", ObrazkyMDI.faktury, "FENREVEL", Nothing, Nothing, Nothing))
                    ' VB And evaluates both operands, so Pristup("PristupFV") is called even after
                    ' the document permission has failed. The entry needs both OasisFaDlVE and
                    ' PristupFV equal to Povoleny.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisFaDlVE", apldat, False) And apldat.AktualnyUzivatel.Pristup("PristupFV") = ePristup.Povoleny Then bMDIMain.Okna.Add("BarOASISVstupyDokladyVydajOdbytFaktury", New bMDIMain.Okno(GetType(GridVEFA), "FA vystavené", ObrazkyMDI.vefa, "FENREVEL", "Faktúry", "BarOASISVstupyDokladyVydajOdbytFaktury", Nothing))
                    ' Received invoices need only OasisFaDlPE. Unlike issued invoices, they have
                    ' no extra Pristup flag.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisFaDlPE", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyPrijemNakupFaktury", New bMDIMain.Okno(GetType(GridPEFA), "FA došlé", ObrazkyMDI.pefa, "FENREVEL", "Faktúry", "BarOASISVstupyDokladyPrijemNakupFaktury", Nothing))

                    ' Receivables and payables sit inside the invoice block, so they need both
                    ' Faktury and Saldo. The Úhrady a zápočty group further down tests Saldo on
                    ' its own.
                    If lNastaveniaGlobal.FenrevelModulySaldo Then
                        ' Receivables reuse the issued-invoice permission plus PristupPohladavky.
                        ' Payables on the next line reuse the received-invoice permission plus
                        ' PristupZavazky. In both, And evaluates every operand.
                        If frmMDIEcoSunMain.UzivatelPristupS("OasisFaDlVE", apldat, False) And apldat.AktualnyUzivatel.Pristup("PristupPohladavky") = ePristup.Povoleny Then bMDIMain.Okna.Add("BarButtonItemPohladavky", New bMDIMain.Okno(GetType(GridSaldoFV), "Pohľadávky FV", ObrazkyMDI.saldokonto, "FENREVEL", "Faktúry", "BarButtonItemPohladavky", Nothing))
                        If frmMDIEcoSunMain.UzivatelPristupS("OasisFaDlPE", apldat, False) And apldat.AktualnyUzivatel.Pristup("PristupZavazky") = ePristup.Povoleny Then bMDIMain.Okna.Add("BarButtonItemZavazky", New bMDIMain.Okno(GetType(GridSaldoFD), "Záväzky FD", ObrazkyMDI.saldokonto, "FENREVEL", "Faktúry", "BarButtonItemZavazky", Nothing))
                    End If

                    ' Without the stock module, the item list goes under Faktúry. With it, the
                    ' stock block adds the same key BarOASISVstupyDokladyPolozkyFS under Skladové
                    ' pohyby instead. The two conditions exclude each other, so the key is added
                    ' at most once per build.
                    If Not lNastaveniaGlobal.FenrevelModulySklad Then
                        ' AndAlso consults the four document-type permissions only when
                        ' FENREVEL_PristupGridPolozkyFS is Povoleny. OrElse stops at the first
                        ' permission that passes, so any one of the four is enough.
                        If apldat.AktualnyUzivatel.Pristup("FENREVEL_PristupGridPolozkyFS") = ePristup.Povoleny AndAlso (frmMDIEcoSunMain.UzivatelPristupS("OasisPolVE", apldat, False) OrElse frmMDIEcoSunMain.UzivatelPristupS("OasisPolPE", apldat, False) OrElse frmMDIEcoSunMain.UzivatelPristupS("OasisPolVI", apldat, False) OrElse frmMDIEcoSunMain.UzivatelPristupS("OasisPolPI", apldat, False)) Then
                            bMDIMain.Okna.Add("BarOASISVstupyDokladyPolozkyFS", New bMDIMain.Okno(GetType(GridPol), "Položky", ObrazkyMDI.polzoznam, "FENREVEL", "Faktúry", "BarOASISVstupyDokladyPolozkyFS", Nothing))
                        End If
                    End If

                End If


                ' The Predfaktúry group depends only on its module flag. Its two children reuse
                ' the permissions that the order group also tests.
                If lNastaveniaGlobal.FenrevelModulyPF Then


                    bMDIMain.Okna.Add("BarOASISVstupyPF", New bMDIMain.Okno(Nothing, "Predfaktúry", ObrazkyMDI.objednavky, "FENREVEL", Nothing, Nothing, Nothing))

                    ' PF vystavené is gated by OasisPdfOD and PF došlé by OasisPdfOV. The order
                    ' group uses the same pair for OBJ došlé and OBJ vystavené respectively.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisPdfOD", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyPFVystavene", New bMDIMain.Okno(GetType(GridPFV), "PF vystavené", ObrazkyMDI.pfv, "FENREVEL", "Predfaktúry", "BarOASISVstupyDokladyPFVystavene", Nothing))
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisPdfOV", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyPFPrijate", New bMDIMain.Okno(GetType(GridPFD), "PF došlé", ObrazkyMDI.pfd, "FENREVEL", "Predfaktúry", "BarOASISVstupyDokladyPFPrijate", Nothing))
                End If


                ' The Objednávky header uses the same image as the Predfaktúry header. Its key
                ' BarOASISVstupyObj is added again by the Roofing block at the end, and only after
                ' a Clear.
                If lNastaveniaGlobal.FenrevelModulyObj Then
                    bMDIMain.Okna.Add("BarOASISVstupyObj", New bMDIMain.Okno(Nothing, "Objednávky", ObrazkyMDI.objednavky, "FENREVEL", Nothing, Nothing, Nothing))
                    ' OBJ došlé is gated by OasisPdfOD, which also gates PF vystavené above. A
                    ' user granted it sees both entries.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisPdfOD", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyObjPrijate", New bMDIMain.Okno(GetType(GridOD), "OBJ došlé", ObrazkyMDI.objd, "FENREVEL", "Objednávky", "BarOASISVstupyDokladyObjPrijate", Nothing))
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisPdfOV", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyObjVystavene", New bMDIMain.Okno(GetType(GridOV), "OBJ vystavené", ObrazkyMDI.objv, "FENREVEL", "Objednávky", "BarOASISVstupyDokladyObjVystavene", Nothing))

                    ' Order items need FENREVEL_PristupGridPolozkyOPF plus either OasisPolPFV_OBJD
                    ' or OasisPolPFD_OBJV. AndAlso skips the last two checks when the first fails.
                    If apldat.AktualnyUzivatel.Pristup("FENREVEL_PristupGridPolozkyOPF") = ePristup.Povoleny AndAlso (frmMDIEcoSunMain.UzivatelPristupS("OasisPolPFV_OBJD", apldat, False) OrElse frmMDIEcoSunMain.UzivatelPristupS("OasisPolPFD_OBJV", apldat, False)) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyPolozkyObj", New bMDIMain.Okno(GetType(GridPolozkyObjednavok), "Položky", ObrazkyMDI.polzoznam, "FENREVEL", "Objednávky", "BarOASISVstupyDokladyPolozkyObj", Nothing))
                End If


                ' All three operands use And, so each is evaluated. Example: invoices and Saldo on
                ' but PlatcaDPH False gives no Preddavky group at all. The same happens with Saldo
                ' off, whatever PlatcaDPH is.
                If lNastaveniaGlobal.FenrevelModulyFaktury And lNastaveniaGlobal.FenrevelModulySaldo And apldat.PlatcaDPH Then

                    ' Header for the advance documents. Both children name it by the caption
                    ' Preddavky.
                    bMDIMain.Okna.Add("BarOASISVstupyPDF", New bMDIMain.Okno(Nothing, "Preddavky", ObrazkyMDI.pdf, "FENREVEL", Nothing, Nothing, Nothing))


                    ' Each direction has its own permission, OasisPredV for issued and OasisPredD
                    ' for received. A user may see one without the other.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisPredV", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyPDFVystavene", New bMDIMain.Okno(GetType(GridPDFV), "PDF vystavené", ObrazkyMDI.pdfv, "FENREVEL", "Preddavky", "BarOASISVstupyDokladyPDFVystavene", Nothing))
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisPredD", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyPDFPrijate", New bMDIMain.Okno(GetType(GridPDFD), "PDF došlé", ObrazkyMDI.pdfd, "FENREVEL", "Preddavky", "BarOASISVstupyDokladyPDFPrijate", Nothing))

                End If

                ' eFaktúry are gated by the GlobalOasis settings, not by a FenrevelModuly flag.
                ' The two direction switches are read into locals so each is read once.
                If apldat.Nastavenia.GlobalOasis.Efaktura Then
                    Dim lOdosielat As Boolean = apldat.Nastavenia.GlobalOasis.eFakturyOdosielat
                    Dim lPrijimat As Boolean = apldat.Nastavenia.GlobalOasis.eFakturyPrijimat

                    ' The header is added only if at least one direction is on. With Efaktura on
                    ' and both switches off, nothing is added. Example: only eFakturyPrijimat True
                    ' gives the header and the received grid, with no sent grid.
                    If lOdosielat OrElse lPrijimat Then
                        bMDIMain.Okna.Add("BarOASISEFA", New bMDIMain.Okno(Nothing, "eFaktúry", ObrazkyMDI.faktury, "FENREVEL", Nothing, Nothing, Nothing))
                    End If
                    ' The sent and received grids reuse the images of issued and received
                    ' invoices. Neither has a user permission check.
                    If lOdosielat Then bMDIMain.Okna.Add("BarOASISEFAOdoslane", New bMDIMain.Okno(GetType(GridEfakturyOdoslane), "eFaktúry odoslané", ObrazkyMDI.vefa, "FENREVEL", "eFaktúry", "BarOASISEFAOdoslane", Nothing))
                    If lPrijimat Then bMDIMain.Okna.Add("BarOASISEFAPrijate", New bMDIMain.Okno(GetType(GridEfakturyPrijate), "eFaktúry prijaté", ObrazkyMDI.pefa, "FENREVEL", "eFaktúry", "BarOASISEFAPrijate", Nothing))
                End If


                ' Stock block. Apart from the header, every entry here names Skladové pohyby as
                ' parent. Most are gated by a document permission, and some by a customer flag
                ' only.
                If lNastaveniaGlobal.FenrevelModulySklad Then
                    bMDIMain.Okna.Add("BarOASISVstupySkladPohyby", New bMDIMain.Okno(Nothing, "Skladové pohyby", ObrazkyMDI.SkladPohyb, "FENREVEL", Nothing, Nothing, Nothing))
                    ' Delivery notes reuse the invoice permissions OasisFaDlVE and OasisFaDlPE. A
                    ' user who may see issued invoices may also see issued delivery notes.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisFaDlVE", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyVydajOdbytDL", New bMDIMain.Okno(GetType(GridVEDL), "DL vystavené", ObrazkyMDI.vedl, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyVydajOdbytDL", Nothing))
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisFaDlPE", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyPrijemNakupDL", New bMDIMain.Okno(GetType(GridPEDL), "DL došlé", ObrazkyMDI.pedl, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyPrijemNakupDL", Nothing))
                    ' Internal issue and internal receipt have their own permissions, OasisVI and
                    ' OasisPI. These are distinct from the item permissions OasisPolVI and
                    ' OasisPolPI tested for the item list.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisVI", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyVydajVI", New bMDIMain.Okno(GetType(GridVI), "Interný výdaj", ObrazkyMDI.vi, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyVydajVI", Nothing))
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisPI", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyPrijemPI", New bMDIMain.Okno(GetType(GridPI), "Interný príjem", ObrazkyMDI.pi, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyPrijemPI", Nothing))
                    ' Stocktaking documents need only OasisInv.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisInv", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyInventura", New bMDIMain.Okno(GetType(GridInventurneDoklady), "Inventúra", ObrazkyMDI.Inventura, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyInventura", Nothing))
                    ' The cash register entry depends only on the FenrevelModulyERP flag, with no
                    ' user permission check.
                    If (lNastaveniaGlobal.FenrevelModulyERP) Then bMDIMain.Okna.Add("BarOASISVstupyRegPokladnica", New bMDIMain.Okno(GetType(GridRegPokladnica), "Registračná pokladnica", ObrazkyMDI.ecr, "FENREVEL", "Skladové pohyby", "BarOASISVstupyRegPokladnica", Nothing))
                    ' Same key and same permission test as the item list in the non-stock branch
                    ' above. Only the parent caption differs, here Skladové pohyby.
                    If apldat.AktualnyUzivatel.Pristup("FENREVEL_PristupGridPolozkyFS") = ePristup.Povoleny AndAlso (frmMDIEcoSunMain.UzivatelPristupS("OasisPolVE", apldat, False) OrElse frmMDIEcoSunMain.UzivatelPristupS("OasisPolPE", apldat, False) OrElse frmMDIEcoSunMain.UzivatelPristupS("OasisPolVI", apldat, False) OrElse frmMDIEcoSunMain.UzivatelPristupS("OasisPolPI", apldat, False)) Then
                        bMDIMain.Okna.Add("BarOASISVstupyDokladyPolozkyFS", New bMDIMain.Okno(GetType(GridPol), "Položky", ObrazkyMDI.polzoznam, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyPolozkyFS", Nothing))
                    End If
                    ' LorreRex gets this expedition grid from the customer flag alone, with no
                    ' permission check.
                    If apldat.SpolocneAppData.LorreRex Then bMDIMain.Okna.Add("BarOASISExpediciaSarze", New bMDIMain.Okno(GetType(GridExpediciaSarze), "Expedícia", ObrazkyMDI.showoutlineformpivottable_16x16, "FENREVEL", "Skladové pohyby", "BarOASISExpediciaSarze", Nothing))
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisFaDlVE", apldat, False) Then
                        ' The Pelvino and Obvofen entries both require the issued-document
                        ' permission before their customer flag is looked at.
                        If apldat.SpolocneAppData.Pelvino Then
                            ' Two entries under one flag. The DORRATIX issue and receipt grids
                            ' reuse the delivery note images.
                            bMDIMain.Okna.Add("BarOASISVstupyDokladyPelvinoVE", New bMDIMain.Okno(GetType(GridPelvinoVE), "Výdajky pre DORRATIX", ObrazkyMDI.vedl, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyPelvinoVE", Nothing))
                            bMDIMain.Okna.Add("BarOASISVstupyDokladyPelvinoPE", New bMDIMain.Okno(GetType(GridPelvinoPE), "Príjemky pre DORRATIX", ObrazkyMDI.pedl, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyPelvinoPE", Nothing))
                        End If
                    End If
                    ' A separate test of the same OasisFaDlVE permission, so the Obvofen pair does
                    ' not depend on the Pelvino block above.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisFaDlVE", apldat, False) Then
                        If apldat.SpolocneAppData.Obvofen Then
                            ' The two Obvofen entries are added together or not at all. Their keys
                            ' carry DORRATIX, and the captions use it too.
                            bMDIMain.Okna.Add("BarOASISVstupyDokladyVyskladnovanieDORRATIX", New bMDIMain.Okno(GetType(GridObvofenVyskladnovanie), "Vyskladňovanie s DORRATIX", ObrazkyMDI.vedl, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyVyskladnovanieDORRATIX", Nothing))
                            bMDIMain.Okna.Add("BarOASISVstupyDokladyBalenieDORRATIX", New bMDIMain.Okno(GetType(GridObvofenBalenie), "Balenie DL", ObrazkyMDI.pedl, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyBalenieDORRATIX", Nothing))
                        End If
                    End If
                    ' Zalletec entries open forms rather than grids and carry no permission check.
                    ' The customer flag alone decides.
                    If apldat.SpolocneAppData.Zalletec Then
                        bMDIMain.Okna.Add("BarOASISVstupyDokladyRozrabkaZalletec", New bMDIMain.Okno(GetType(FormRozrabkaZalletec), "Rozrábka", ObrazkyMDI.pedl, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyRozrabkaZalletec", Nothing))
                        bMDIMain.Okna.Add("BarOASISVstupyDokladyExpediciaZalletec", New bMDIMain.Okno(GetType(FormExpediciaZalletec), "Expedícia", ObrazkyMDI.vedl, "FENREVEL", "Skladové pohyby", "BarOASISVstupyDokladyExpediciaZalletec", Nothing))
                    End If

                    ' Here Roofing gets the shipment tracking form only when the stock module is
                    ' on. The Roofing block at the end can add the same key again, but only after
                    ' a Clear.
                    If apldat.SpolocneAppData.Roofing Then
                        bMDIMain.Okna.Add("BarOASISVstupySledovanieVyskladnenia", New bMDIMain.Okno(GetType(FormSledovanieVyskladnenia), "Sledovanie vyskladnenia", My.Resources.template_16x16, "FENREVEL", "Skladové pohyby", "BarOASISVstupySledovanieVyskladnenia", Nothing))
                    End If

                End If


                ' This header is added whenever FENREVEL is on. The catalogue, non-stock items, serial
                ' numbers and price lists attach to it even without the stock module.
                bMDIMain.Okna.Add("BarOASISEvidencia", New bMDIMain.Okno(Nothing, "Sklady a karty", ObrazkyMDI.skladmenu, "FENREVEL", Nothing, Nothing, Nothing))
                ' The catalogue needs only OasisKatalog. It appears whether or not the stock
                ' module is on.
                If frmMDIEcoSunMain.UzivatelPristupS("OasisKatalog", apldat, False) Then bMDIMain.Okna.Add("BarOASISEvidenciaKatalog", New bMDIMain.Okno(GetType(GridKatalog), "Katalóg", ObrazkyMDI.katalog, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaKatalog", Nothing))

                ' Stock cards are the one entry between the catalogue and non-stock items that
                ' depends on the stock module. Without it, the Sklady a karty group may hold only
                ' the catalogue and non-stock items.
                If lNastaveniaGlobal.FenrevelModulySklad Then
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisKarty", apldat, False) Then bMDIMain.Okna.Add("BarOASISEvidenciaSkladoveKarty", New bMDIMain.Okno(GetType(GridKartaSkladova), "Skladové karty", ObrazkyMDI.SkladTovar, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaSkladoveKarty", Nothing))
                End If

                ' Non-stock items depend on the permission alone. The Shop block adds the same
                ' grid under another key and tests the same OasisKartyNeskladove permission.
                If frmMDIEcoSunMain.UzivatelPristupS("OasisKartyNeskladove", apldat, False) Then bMDIMain.Okna.Add("BarOASISEvidenciaNeskladove", New bMDIMain.Okno(GetType(GridKartaNeskladova), "Neskladové položky", ObrazkyMDI.SkladNeskl, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaNeskladove", Nothing))

                ' Second stock block: every entry inside it also needs FenrevelModulySklad, on top
                ' of its own flag, licence and permission tests.
                If lNastaveniaGlobal.FenrevelModulySklad Then


                    ' A Mini licence never sees packaging or consignment cards, whatever the
                    ' module flags say. With And, the licence and the flag are always both
                    ' evaluated.
                    If lNastaveniaGlobal.FenrevelModulyObaly And Not Licencie.Mini Then
                        If frmMDIEcoSunMain.UzivatelPristupS("OasisKartyObaly", apldat, False) Then bMDIMain.Okna.Add("BarOASISEvidenciaObaly", New bMDIMain.Okno(GetType(GridKartaObal), "Obaly", ObrazkyMDI.SkladObal, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaObaly", Nothing))
                    End If

                    If lNastaveniaGlobal.FenrevelModulyKomis And Not Licencie.Mini Then
                        If frmMDIEcoSunMain.UzivatelPristupS("OasisKartyKomis", apldat, False) Then bMDIMain.Okna.Add("BarOASISEvidenciaKomis", New bMDIMain.Okno(GetType(GridKartaKomis), "Komis", ObrazkyMDI.SkladKomis, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaKomis", Nothing))
                    End If

                    ' The warehouse list needs only OasisSklady. The Shop block reuses this
                    ' permission for its own warehouse entry under a different key.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisSklady", apldat, False) Then bMDIMain.Okna.Add("BarOASISEvidenciaZoznamSkladov", New bMDIMain.Okno(GetType(GridSklad), "Sklady", ObrazkyMDI.sklad, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaZoznamSkladov", Nothing))

                    ' The recapitulation has a permission name of its own,
                    ' RekapitulaciaSklFENREVEL. It reuses the warehouse image.
                    If frmMDIEcoSunMain.UzivatelPristupS("RekapitulaciaSklFENREVEL", apldat, False) Then bMDIMain.Okna.Add("BarOASISEvidenciaRekapitulacia", New bMDIMain.Okno(GetType(GridRekapitulacia), "Rekapitulácia", ObrazkyMDI.sklad, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaRekapitulacia", Nothing))

                    ' VB gives And and AndAlso the same precedence, applied left to right, so this
                    ' reads (Sarze And Not Mini) AndAlso permission. The OasisCisKartaStavSarza
                    ' check runs only when the module is on and the licence is not Mini.
                    If lNastaveniaGlobal.FenrevelModulySarze And Not Licencie.Mini AndAlso frmMDIEcoSunMain.UzivatelPristupS("OasisCisKartaStavSarza", apldat, False) Then
                        Dim lNazov As String = "Prehľad šarží"
                        ' For LorreRex the caption reads Prehľad balíkov while the key stays the
                        ' same. A separate Prehľad balíkov entry with another key goes under
                        ' Výroba for that customer.
                        If apldat.SpolocneAppData.LorreRex Then lNazov = "Prehľad balíkov"
                        bMDIMain.Okna.Add("BarOASISEvidenciaPrehladSarzi", New bMDIMain.Okno(GetType(GridSarzePrehlad), lNazov, ObrazkyMDI.sklad, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaPrehladSarzi", Nothing))
                    End If

                    ' Two blocks test the same DSN flag and licence. The overviews and the tax
                    ' return always appear together or not at all.
                    If lNastaveniaGlobal.FenrevelModulyDanSladeneNapoje And Not Licencie.Mini Then
                        bMDIMain.Okna.Add("BarOASISEvidenciaPrehladyDSN", New bMDIMain.Okno(GetType(GridPrehladDSN), "Prehľady DSN", ObrazkyMDI.SkladObal, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaPrehladyDSN", Nothing))
                    End If

                    If lNastaveniaGlobal.FenrevelModulyDanSladeneNapoje And Not Licencie.Mini Then
                        bMDIMain.Okna.Add("BarOASISDanovepriznanieDSN", New bMDIMain.Okno(GetType(GridDanovePriznanieDSN), "Daňové priznanie DSN", ObrazkyMDI.SkladObal, "FENREVEL", "Sklady a karty", "BarOASISDanovepriznanieDSN", Nothing))
                    End If

                    ' Warehouse position overview depends on the multi-position flag and a
                    ' non-Mini licence. There is no user permission check.
                    If lNastaveniaGlobal.FenrevelModulyViacnasobnePozicie And Not Licencie.Mini Then
                        bMDIMain.Okna.Add("BarOASISEvidenciaPrehladPozicii", New bMDIMain.Okno(GetType(GridSkladovePoziciePrehlad), "Prehľad skladových pozícií", ObrazkyMDI.sklad, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaPrehladPozicii", Nothing))
                    End If
                    ' Complaints need the module flag, a non-Mini licence and the Reklamácie
                    ' permission. With And, all three are evaluated even when the first fails.
                    If lNastaveniaGlobal.FenrevelModulyReklamacie And Not Licencie.Mini And frmMDIEcoSunMain.UzivatelPristupS("Reklamácie", apldat, False) Then
                        ' NovyVzhladPripadyZoznam switches the grid type while the key stays
                        ' BarOASISEvidenciaReklamacie. The same flag picks the Zákazky grid in the
                        ' code-list section.
                        Dim lTyp As Type = If(lNastaveniaGlobal.NovyVzhladPripadyZoznam, GetType(GridPripadReklamacie), GetType(GridReklamacia))
                        bMDIMain.Okna.Add("BarOASISEvidenciaReklamacie", New bMDIMain.Okno(lTyp, "Reklamácie", ObrazkyMDI.reklamacia, "FENREVEL", "Sklady a karty", "BarOASISEvidenciaReklamacie", Nothing))
                    End If
                End If


                ' The quotes group needs its module flag and a non-Mini licence. Each child then
                ' has its own permission.
                If lNastaveniaGlobal.FenrevelModulyCPCD And Not Licencie.Mini Then


                    bMDIMain.Okna.Add("BarOASISVstupyCPD", New bMDIMain.Okno(Nothing, "Cenové ponuky", ObrazkyMDI.cpd, "FENREVEL", Nothing, Nothing, Nothing))


                    ' Templates share the quote permission and also need the SOLLEREN customer flag.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisCenPon", apldat, False) Then
                        ' Quotes need OasisCenPon. The templates on the next lines are tested only
                        ' inside this check.
                        bMDIMain.Okna.Add("BarOASISVstupyDokladyCPDPonuky", New bMDIMain.Okno(GetType(GridCP), "Cenové ponuky", ObrazkyMDI.cp, "FENREVEL", "Cenové ponuky", "BarOASISVstupyDokladyCPDPonuky", Nothing))
                        If apldat.SpolocneAppData.SOLLEREN Then
                            bMDIMain.Okna.Add("BarOASISVstupyDokladyCPSablony", New bMDIMain.Okno(GetType(GridCpPredlohy), "Predlohy CP", ObrazkyMDI.cp, "FENREVEL", "Cenové ponuky", "BarOASISVstupyDokladyCPSablony", Nothing))
                        End If
                    End If


                    ' Enquiries use OasisCenDop, not the quote permission. A user may see either
                    ' list alone, under the one Cenové ponuky header.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisCenDop", apldat, False) Then bMDIMain.Okna.Add("BarOASISVstupyDokladyCPDDopyty", New bMDIMain.Okno(GetType(GridCD), "Cenové dopyty", ObrazkyMDI.cd, "FENREVEL", "Cenové ponuky", "BarOASISVstupyDokladyCPDDopyty", Nothing))
                End If

                ' This Saldo test does not look at the invoice module, unlike the receivables
                ' entries above. Saldo on with invoices off still adds the Úhrady a zápočty group.
                If lNastaveniaGlobal.FenrevelModulySaldo Then
                    bMDIMain.Okna.Add("BarFenrevelSubItemHB", New bMDIMain.Okno(Nothing, "Úhrady a zápočty", ObrazkyMDI.asset_ok, "FENREVEL", Nothing, Nothing, Nothing))
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisPrikazyAParamUhr", apldat, False) Then
                        ' Payment orders pass a FormParam built with eAplikaciaTyp.NacitatFaktura
                        ' and an empty string. The homebanking parameter grid on the next line
                        ' shares the same permission.
                        bMDIMain.Okna.Add("BarFenrevelPrikazyHB", New bMDIMain.Okno(GetType(GridPrikazyNaUhradu), "Príkazy na úhradu", ObrazkyMDI.asset_ok, "FENREVEL", "Úhrady a zápočty", "BarFenrevelPrikazyHB", New Fw.Win.FormParam(eAplikaciaTyp.NacitatFaktura, "")))
                        bMDIMain.Okna.Add("BarFenrevelParametreHB", New bMDIMain.Okno(GetType(GridCisHB), "Parametre homebankingu", ObrazkyMDI.asset_info, "FENREVEL", "Úhrady a zápočty", "BarFenrevelParametreHB", Nothing))
                    End If
                    If (frmMDIEcoSunMain.UzivatelPristupS("OasisVzajAJednSmerZapocty", apldat, False)) Then
                        ' Mutual and one-sided offsets share OasisVzajAJednSmerZapocty, so both
                        ' appear together. Each has its own dictionary key.
                        bMDIMain.Okna.Add("BarFenrevelUhradyZapoctyVzajomne", New bMDIMain.Okno(GetType(GridVzajomnyZapocet), "Vzájomné zápočty", ObrazkyMDI.zapocet2, "FENREVEL", "Úhrady a zápočty", "BarFenrevelPrikazyHB", Nothing))
                        bMDIMain.Okna.Add("BarFenrevelUhradyZapoctyJednostranne", New bMDIMain.Okno(GetType(GridJednostrannyZapocet), "Jednostranné zápočty", ObrazkyMDI.zapocet1, "FENREVEL", "Úhrady a zápočty", "BarFenrevelPrikazyHB", Nothing))
                    End If
                End If

                ' Serial number grids join the Sklady a karty group far from its header. They need
                ' the serial number flag and a non-Mini licence, but not the stock module.
                If lNastaveniaGlobal.FenrevelModulyVyrCisla And Not Licencie.Mini Then
                    bMDIMain.Okna.Add("BarOASISVyrobneCisla", New bMDIMain.Okno(GetType(GridVyrobnychCisel), "Výrobné čísla", My.Resources.barcode2_16x16, "FENREVEL", "Sklady a karty", "BarOASISVyrobneCisla", Nothing))
                    bMDIMain.Okna.Add("BarOASISVyrobneCislaPolozky", New bMDIMain.Okno(GetType(GridVyrobnychCiselPolozky), "Výrobné čísla položkovite", My.Resources.barcode2_16x16, "FENREVEL", "Sklady a karty", "BarOASISVyrobneCislaPolozky", Nothing))
                End If

                ' Example: a Nove24 licence with FenrevelModulyIndCenn off still gets both price
                ' list entries, since Or lets the licence stand in for the flag. A Mini licence
                ' gets neither, even with the flag on.
                If (lNastaveniaGlobal.FenrevelModulyIndCenn Or Licencie.Nove24) And Not Licencie.Mini Then
                    ' The type is written with its full namespace. The two price list entries
                    ' share an image but open different grids.
                    bMDIMain.Okna.Add("BarOASISCenniky", New bMDIMain.Okno(GetType(ObneDor.EcoSun.Win.Fenrevel.GridCennik), "Cenníky, akcie, letáky", My.Resources.cennik, "FENREVEL", "Sklady a karty", "BarOASISCenniky", Nothing))
                    bMDIMain.Okna.Add("BarOASISZakaznickyCennik", New bMDIMain.Okno(GetType(GridZakaznickyCennik), "Zákaznícky cenník", My.Resources.cennik, "FENREVEL", "Sklady a karty", "BarOASISZakaznickyCennik", Nothing))
                End If
                ' No licence or permission test. The flag for deposit single-use packaging alone
                ' decides.
                If lNastaveniaGlobal.FenrevelModulyZalohovaneJednorazoveObaly Then
                    bMDIMain.Okna.Add("BarOASISZalohovaneJednorazoveObaly", New bMDIMain.Okno(GetType(GridZalohovaneJednorazoveObaly), "Zálohované jednorazové obaly", ObrazkyMDI.polzoznam, "FENREVEL", "Sklady a karty", "BarOASISVstupyDokladyPolozkyObj", Nothing))
                End If


                ' Production needs the module flag, a non-Mini licence and the FENREVEL_Vyroba
                ' permission. The same helper is called again by the override blocks after a
                ' Clear.
                If lNastaveniaGlobal.FenrevelModulyRozsirenaVyroba And Not Licencie.Mini And apldat.AktualnyUzivatel.Pristup("FENREVEL_Vyroba") = ePristup.Povoleny Then
                    ' Called before any entry here names Výroba as parent. The blocks at the end
                    ' call the same helper again after their Clear, never on top of this call.
                    frmMDIEcoSunMainOknaAddBarOASISVyroba()
                    If (lNastaveniaGlobal.FenrevelModulyRozsirenaVyroba Or apldat.SpolocneAppData.Nortevik) Then
                        ' LorreRex gets no production orders, operations, shifts or workers. It
                        ' gets the Delenie entries and the package overview instead of task
                        ' tickets.
                        If Not apldat.SpolocneAppData.LorreRex Then
                            bMDIMain.Okna.Add("BarOASISVP", New bMDIMain.Okno(GetType(GridVyrobnyPrikaz), "Výrobné príkazy", ObrazkyMDI.showoutlineformpivottable_16x16, "FENREVEL", "Výroba", "BarOASISVP", Nothing))
                        End If
                        ' Galratro gets the DORRATIX production orders in addition to the standard
                        ' ones, since it is not excluded by the LorreRex test.
                        If apldat.SpolocneAppData.Galratro Then
                            bMDIMain.Okna.Add("BarOASISVPMODO", New bMDIMain.Okno(GetType(GridVyrobnyPrikazDorraTix), "Výrobné príkazy pre DORRATIX", ObrazkyMDI.showoutlineformpivottable_16x16, "FENREVEL", "Výroba", "BarOASISVPMODO", Nothing))
                        End If
                        If apldat.SpolocneAppData.LorreRex Then
                            bMDIMain.Okna.Add("BarOASISDelenie", New bMDIMain.Okno(GetType(GridDelenie), "Delenie", ObrazkyMDI.showoutlineformpivottable_16x16, "FENREVEL", "Výroba", "BarOASISDelenie", Nothing))
                            bMDIMain.Okna.Add("BarOASISDelenieVyroba", New bMDIMain.Okno(GetType(GridDelenieVyroba), "Delenie výroba", ObrazkyMDI.showoutlineformpivottable_16x16, "FENREVEL", "Výroba", "BarOASISDelenieVyroba", Nothing))
                            bMDIMain.Okna.Add("BarOASISDeleniePrijem", New bMDIMain.Okno(GetType(GridDelenieHotove), "Delenie hotové", ObrazkyMDI.showoutlineformpivottable_16x16, "FENREVEL", "Výroba", "BarOASISDeleniePrijem", Nothing))
                            bMDIMain.Okna.Add("BarOASISEvidenciaPrehladBalikov", New bMDIMain.Okno(GetType(GridPrehladBalikov), "Prehľad balíkov", ObrazkyMDI.sklad, "FENREVEL", "Výroba", "BarOASISEvidenciaPrehladBalikov", Nothing))
                        Else
                            bMDIMain.Okna.Add("BarOASISUkolovyListok", New bMDIMain.Okno(GetType(GridUkolovyListok), "Mzdové (úkolové) lístky", ObrazkyMDI.namemanager_16x16, "FENREVEL", "Výroba", "BarOASISUkolovyListok", Nothing))
                        End If
                        ' Rallevik also gets the task ticket scanning helper. The last block at
                        ' the end calls it too, after the production helper, in the same order as
                        ' here.
                        If apldat.SpolocneAppData.Rallevik Then
                            frmMDIEcoSunMainOknaAddBarOASISVyrobaSkenovanieUkolovychListkov()
                        End If
                    End If
                    If Not apldat.SpolocneAppData.LorreRex Then

                        ' Operations, shifts and workers are added together, with no permission
                        ' beyond FENREVEL_Vyroba.
                        bMDIMain.Okna.Add("BarOASISVyrobnaOperacia", New bMDIMain.Okno(GetType(GridVyrobnaOperacia), "Výrobné operácie", My.Resources.vyrobna_operacia, "FENREVEL", "Výroba", "BarOASISVyrobnaOperacia", Nothing))
                        bMDIMain.Okna.Add("BarOASISZmena", New bMDIMain.Okno(GetType(GridZmena), "Zmeny", My.Resources.Zmena, "FENREVEL", "Výroba", "BarOASISZmena", Nothing))
                        bMDIMain.Okna.Add("BarOASISPracovnici", New bMDIMain.Okno(GetType(GridPracovnici), "Pracovníci", ObrazkyMDI.employees, "FENREVEL", "Výroba", "BarOASISPracovnici", Nothing))
                    End If
                    ' VeldeTro adds six entries under Výroba, all gated only by the customer flag
                    ' and the outer production test. BjPultMajstra is opened the same way as the
                    ' grids.
                    If apldat.SpolocneAppData.VeldeTro Then
                        bMDIMain.Okna.Add("BarOASISBjPracovisko", New bMDIMain.Okno(GetType(GridBjPracovisko), "Pracoviská", ObrazkyMDI.BO_Note, "FENREVEL", "Výroba", "BarOASISBjPracovisko", Nothing))
                        bMDIMain.Okna.Add("BarOASISBjChyba", New bMDIMain.Okno(GetType(GridBjChyba), "Typy chýb", ObrazkyMDI.BO_Note, "FENREVEL", "Výroba", "BarOASISBjChyba", Nothing))
                        bMDIMain.Okna.Add("BarOASISBjPlanVyroby", New bMDIMain.Okno(GetType(GridBjPlanVyroby), "Plán výroby", ObrazkyMDI.BO_Note, "FENREVEL", "Výroba", "BarOASISBjPlanVyroby", Nothing))
                        bMDIMain.Okna.Add("BarOASISBjPlanVydajaMaterialu", New bMDIMain.Okno(GetType(GridBjPlanVydajaMaterialu), "Plán výdaja materiálu", ObrazkyMDI.BO_Note, "FENREVEL", "Výroba", "BarOASISBjPlanVydajaMaterialu", Nothing))
                        bMDIMain.Okna.Add("BarOASISBjPultMajstra", New bMDIMain.Okno(GetType(BjPultMajstra), "Pult majstra", ObrazkyMDI.BO_Note, "FENREVEL", "Výroba", "BarOASISBjPultMajstra", Nothing))
                        bMDIMain.Okna.Add("BarOASISBjVysledokVyroby", New bMDIMain.Okno(GetType(GridBjVysledokVyroby), "Výsledky výroby", ObrazkyMDI.document_check, "FENREVEL", "Výroba", "BarOASISBjVysledokVyroby", Nothing))
                    End If
                    ' Production planning follows its own global flag, named after Rallevik. It
                    ' does not test the Rallevik customer flag.
                    If lNastaveniaGlobal.FenrevelModulyRallevikPlanovanieVyroby Then
                        bMDIMain.Okna.Add("BarOASISRallevikPlanovanieVyroby", New bMDIMain.Okno(GetType(GridRallevikPlanVyroby), "Plánovanie výroby", ObrazkyMDI.Notepad, "FENREVEL", "Výroba", "BarOASISRallevikPlanovanieVyroby", Nothing))
                    End If
                    ' Quatavia gets the intermediate ripening warehouse under Výroba, with the
                    ' warehouse image.
                    If apldat.SpolocneAppData.Quatavia Then
                        bMDIMain.Okna.Add("BarOASISMedziskladZrenia", New bMDIMain.Okno(GetType(GridZrenia), "Medzisklad výroby - zrenie", ObrazkyMDI.sklad, "FENREVEL", "Výroba", "BarOASISMedziskladZrenia", Nothing))
                    End If
                End If

                '****** NAPLNENIE ČÍSELNÍKOV ******
                bMDIMain.Okna.Add("BarOASISCiselniky", New bMDIMain.Okno(Nothing, "Číselníky", ObrazkyMDI.CiselnikBase, "FENREVEL", Nothing, Nothing, Nothing))
                Dim typFirma As Type
                ' NovyVzhladOrganizacieZoznam picks GridOrganizaciaN over GridOrganizacia. The key
                ' BarOASISCiselnikyOrganizacie stays the same. The type is chosen before the
                ' permission test, so it is worked out even when the entry is not added.
                If lNastaveniaGlobal.NovyVzhladOrganizacieZoznam Then
                    typFirma = GetType(ObneDor.EcoSun.Win.GridOrganizaciaN)
                Else
                    typFirma = GetType(GridOrganizacia)
                End If

                If frmMDIEcoSunMain.UzivatelPristupS("Organizacie", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikyOrganizacie", New bMDIMain.Okno(typFirma, "Organizácie", My.Resources.BO_Organization, "FENREVEL", "Číselníky", "BarOASISCiselnikyOrganizacie", Nothing))

                ' Zákazky depend on the global Zakazky setting. As with complaints, the grid type
                ' follows NovyVzhladPripadyZoznam.
                If lNastaveniaGlobal.Zakazky Then
                    Dim typZakazky As Type
                    If lNastaveniaGlobal.NovyVzhladPripadyZoznam Then
                        typZakazky = GetType(GridPripadZakazka)
                    Else
                        typZakazky = GetType(GridZakazka)
                    End If
                    If frmMDIEcoSunMain.UzivatelPristupS("Zákazky", apldat, False) Then bMDIMain.Okna.Add("BarOasisEvidenciaZakazky", New bMDIMain.Okno(typZakazky, "Zákazky", My.Resources.zakazka, "FENREVEL", "Číselníky", "BarOasisEvidenciaZakazky", Nothing))
                End If

                ' Each code-list entry from here on is gated by its own OasisCis* permission only.
                ' There are no module flags.
                If frmMDIEcoSunMain.UzivatelPristupS("OasisCisHS", apldat, False) Then bMDIMain.Okna.Add("BarOASISHS", New bMDIMain.Okno(GetType(GridHS), "Hospodárske strediská", ObrazkyMDI.HS, "FENREVEL", "Číselníky", "BarOASISHS", Nothing))

                If frmMDIEcoSunMain.UzivatelPristupS("OasisCisTS", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikMaterialoveSkupiny", New bMDIMain.Okno(GetType(GridKartaSkupina), "Tovarové skupiny", My.Resources.ts, "FENREVEL", "Číselníky", "BarOASISCiselnikMaterialoveSkupiny", Nothing))
                If frmMDIEcoSunMain.UzivatelPristupS("OasisCisMJ", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikyMerneJednotky", New bMDIMain.Okno(GetType(GridMJ), "Merné jednotky", My.Resources.mj, "FENREVEL", "Číselníky FENREVEL", "BarOASISCiselnikyMerneJednotky", Nothing))
                If frmMDIEcoSunMain.UzivatelPristupS("OasisCisTypDokl", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikyTypyDokladov", New bMDIMain.Okno(GetType(GridTypDokladu), "Typy dokladov", My.Resources.TypyDokladov, "FENREVEL", "Číselníky", "BarOASISCiselnikyTypyDokladov", Nothing))
                If frmMDIEcoSunMain.UzivatelPristupS("OasisCisTypPoh", apldat, False) Then bMDIMain.Okna.Add("BarOASISCisZaklTypyDokladov", New bMDIMain.Okno(GetType(GridZaklTypDokladu), "Typy pohybov", My.Resources.TypyDokladov, "FENREVEL", "Číselníky", "BarOASISCisZaklTypyDokladov", Nothing))
                ' Number series need OasisCisCislRad. Like document types and movement types, this
                ' entry appears whenever FENREVEL is on and the permission passes.
                If frmMDIEcoSunMain.UzivatelPristupS("OasisCisCislRad", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikyCiselneRadyDokladov", New bMDIMain.Okno(GetType(GridCiselnyRad), "Číselné rady", My.Resources.CisRad, "FENREVEL", "Číselníky", "BarOASISCiselnikyCiselneRadyDokladov", Nothing))
                ' Discounts and the exchange rate list need at least one of invoices, orders or
                ' quotes. Inside, only the goods-customer and quantity discounts exclude Mini.
                ' Example: a Mini licence with orders on gets Obratové zľavy and Kurzový lístok
                ' only.
                If lNastaveniaGlobal.FenrevelModulyFaktury Or lNastaveniaGlobal.FenrevelModulyObj Or lNastaveniaGlobal.FenrevelModulyCPCD Then
                    If Not Licencie.Mini Then
                        If frmMDIEcoSunMain.UzivatelPristupS("OasisCisTovOdbZlav", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikyTovarOdberaZlavy", New bMDIMain.Okno(GetType(GridZlavaTovarovoOdberatel), "Tovarovo-odberateľské zľavy", My.Resources.zlava_tovarova, "FENREVEL", "Číselníky", "BarOASISCiselnikyTovarOdberaZlavy", Nothing))
                    End If
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisCisObratZlav", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikyObratoveZlavy", New bMDIMain.Okno(GetType(GridZlavaObratova), "Obratové zľavy", My.Resources.zlava_obratova, "FENREVEL", "Číselníky", "BarOASISCiselnikyObratoveZlavy", Nothing))
                    If Not Licencie.Mini Then
                        If frmMDIEcoSunMain.UzivatelPristupS("OasisCisMnozZlav", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikyMnozstevneZlavy", New bMDIMain.Okno(GetType(GridZlavaMnozstevna), "Množstevné zľavy", My.Resources.zlava_mnozstevna, "FENREVEL", "Číselníky", "BarOASISCiselnikyMnozstevneZlavy", Nothing))
                    End If
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisCisKurzList", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikyKurzovyListok", New bMDIMain.Okno(GetType(GridKurzovyListok), "Kurzový lístok", ObrazkyMDI.KurzListok, "FENREVEL", "Číselníky", "BarOASISCiselnikyKurzovyListok", Nothing))
                End If
                ' AndAlso runs the permission check first and then NeplatcaDPH. A non-payer sees
                ' neither VAT rates nor VAT fulfilment. This uses the global NeplatcaDPH, while
                ' the Preddavky block used apldat.PlatcaDPH.
                If frmMDIEcoSunMain.UzivatelPristupS("OasisCisDphSadz", apldat, False) AndAlso Not lNastaveniaGlobal.NeplatcaDPH Then bMDIMain.Okna.Add("BarOASISCiselnikySadzbaDPH", New bMDIMain.Okno(GetType(GridDphSadzba), "Sadzby DPH", My.Resources.SadzbaDPH, "FENREVEL", "Číselníky", "BarOASISCiselnikySadzbaDPH", Nothing))
                If frmMDIEcoSunMain.UzivatelPristupS("OasisCisDphPln", apldat, False) AndAlso Not lNastaveniaGlobal.NeplatcaDPH Then bMDIMain.Okna.Add("BarOASISCiselnikyPlnenieDPH", New bMDIMain.Okno(GetType(GridDphPlnenie), "DPH plnenie", My.Resources.DphPlnenie, "FENREVEL", "Číselníky", "BarOASISCiselnikyPlnenieDPH", Nothing))
                ' Delivery routes and route lines come as a pair, on the module flag and a
                ' non-Mini licence only.
                If lNastaveniaGlobal.FenrevelModulyRozvozy And Not Licencie.Mini Then
                    bMDIMain.Okna.Add("BarOASISCiselnikyRozvozy", New bMDIMain.Okno(GetType(GridRozvozy), "Rozvozy", My.Resources.delivery_location, "FENREVEL", "Číselníky", "BarOASISCiselnikyRozvozy", Nothing))
                    bMDIMain.Okna.Add("BarOASISCiselnikyLinky", New bMDIMain.Okno(GetType(GridLinky), "Linky rozvozov", My.Resources.linky, "FENREVEL", "Číselníky", "BarOASISCiselnikyLinky", Nothing))
                End If
                ' LorreRex transport requests depend on the customer flag alone. They reuse the
                ' delivery route image.
                If apldat.SpolocneAppData.LorreRex Then bMDIMain.Okna.Add("BarOASISCiselnikyPreprava", New bMDIMain.Okno(GetType(GridPrepravaPoziadavky), "Požiadavky na prepravu", My.Resources.delivery_location, "FENREVEL", "Číselníky", "BarOASISCiselnikyPreprava", Nothing))

                If frmMDIEcoSunMain.UzivatelPristupS("OasisCisColSadz", apldat, False) Then bMDIMain.Okna.Add("BarOASISCiselnikyColnySadzobnik", New bMDIMain.Okno(GetType(GridColnySadzobnik), "Colný sadzobník", ObrazkyMDI.ColnySadzobnik, "FENREVEL", "Číselníky", "BarOASISCiselnikyColnySadzobnik", Nothing))

                ' For licences other than Nove24 the parameter groups are offered regardless of
                ' FenrevelModulyParametre; Nove24 needs the module flag. Mini is excluded by the inner
                ' condition.
                If lNastaveniaGlobal.FenrevelModulyParametre Or Not Licencie.Nove24 Then
                    ' And evaluates both the permission and the licence. The FormParam is built
                    ' from apldat.ROT.Aplikacia with eFormAkcia.FORMULAR, unlike the
                    ' NacitatFaktura parameters used elsewhere.
                    If frmMDIEcoSunMain.UzivatelPristupS("OasisCisParameterSkupina", apldat, False) And Not Licencie.Mini Then bMDIMain.Okna.Add("BarOASISSkupinaParamer", New bMDIMain.Okno(GetType(GridParameterSkupina), "Skupiny parametrov", ObrazkyMDI.showoutlineformpivottable_16x16, "FENREVEL", "Číselníky", "BarOASISSkupinaParamer", New FormParam(apldat.ROT.Aplikacia, eFormAkcia.FORMULAR)))
                End If

                ' Warehouse positions and the transport code list are added whenever FENREVEL is
                ' on, with no flag, licence or permission test.
                bMDIMain.Okna.Add("BarButtonItemSkladovePozicie", New bMDIMain.Okno(GetType(ObneDor.EcoSun.Win.GridSkladovaPozicia), "Skladové pozície", ObrazkyMDI.sklad, "FENREVEL", "Číselníky", "BarButtonItemSkladovePozicie", Nothing))

                bMDIMain.Okna.Add("BarButtonItemDoprava", New bMDIMain.Okno(GetType(GridDoprava), "Číselník dopravy", My.Resources.delivery_new, "FENREVEL", "Číselníky", "BarButtonItemDoprava", Nothing))
                ' Web shop links follow the module flag alone.
                If lNastaveniaGlobal.FenrevelModulyWebObchod Then
                    bMDIMain.Okna.Add("BarOASISCiselnikyWebObchod", New bMDIMain.Okno(GetType(GridWebObchod), "Napojenie na webové obchody", My.Resources.WebObchod, "FENREVEL", "Číselníky", "BarOASISCiselnikyWebObchod", Nothing))
                End If
                ' E-mail templates and packaging materials have separate Not Mini tests. Each is
                ' otherwise unconditional.
                If Not Licencie.Mini Then
                    bMDIMain.Okna.Add("BarOASISCiselnikySablonaMail", New bMDIMain.Okno(GetType(GridSablonaMail), "Šablóny emailov", ObrazkyMDI.Mail_Template, "FENREVEL", "Číselníky", "BarOASISCiselnikySablonaMail", Nothing))
                End If

                If Not Licencie.Mini Then
                    bMDIMain.Okna.Add("BarOASISCiselnikyObaloveMaterialy", New bMDIMain.Okno(GetType(GridObalovyMaterial), "Obalové materiály", ObrazkyMDI.SkladObal, "FENREVEL", "Číselníky", "BarOASISCiselnikyObaloveMaterialy", Nothing))
                End If

                ' A third use of the DSN flag. The rates sit under Číselníky, while the DSN
                ' overviews and tax return sit under Sklady a karty.
                If lNastaveniaGlobal.FenrevelModulyDanSladeneNapoje And Not Licencie.Mini Then
                    bMDIMain.Okna.Add("BarButtonItemSadzbyDSN", New bMDIMain.Okno(GetType(GridSadzbyDSN), "Sadzby DSN", ObrazkyMDI.SkladObal, "FENREVEL", "Číselníky", "BarButtonItemSadzbyDSN", Nothing))
                End If

                ' Added with no form type but with a parent and key, like the batch generation
                ' entry under Účtovanie. It needs both the Organizacie permission and
                ' HlavneNastavenia.
                If (frmMDIEcoSunMain.UzivatelPristupS("Organizacie", apldat, False) And apldat.AktualnyUzivatel.Pristup("HlavneNastavenia") = ePristup.Povoleny) Then bMDIMain.Okna.Add("BarOASISCiselnikyVlastnaFirma", New bMDIMain.Okno(Nothing, "Vlastná organizácia", My.Resources.BO_Organization, "FENREVEL", "Číselníky", "BarOASISCiselnikyVlastnaFirma", Nothing))
                '**********OKNO PREDKONTACIE *************************
                If lNastaveniaGlobal.FenrevelModulyUctovanie And apldat.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Povoleny Then
                    ' All four accounting entries hang on this single check of the module flag and
                    ' the FENREVEL_Uctovanie permission.
                    bMDIMain.Okna.Add("BarOASISUctovanie", New bMDIMain.Okno(Nothing, "Účtovanie", My.Resources.kontacia, "FENREVEL", Nothing, Nothing, Nothing))
                    ' Batch generation has no form type, unlike its two siblings, which open
                    ' grids.
                    bMDIMain.Okna.Add("BarOASISUctovanieGenerovanie", New bMDIMain.Okno(Nothing, "Generovanie účtovnej dávky", ObrazkyMDI.GenerovanieDavky, "FENREVEL", "Účtovanie", "BarOASISUctovanieGenerovanie", Nothing))
                    bMDIMain.Okna.Add("BarOASISCiselnikyPredkontacie", New bMDIMain.Okno(GetType(GridPredkontaciaOasis), "Predkontácie", ObrazkyMDI.Predkontacie, "FENREVEL", "Účtovanie", "BarOASISCiselnikyPredkontacie", Nothing))
                    bMDIMain.Okna.Add("BarOASISCiselnikyDruhyDokladov", New bMDIMain.Okno(GetType(GridDruhUctDokladu), "Druhy účt. dokladov", ObrazkyMDI.DruhyDokladov, "FENREVEL", "Účtovanie", "BarOASISCiselnikyDruhyDokladov", Nothing))
                End If
                '****** NAPLNENIE PREHĽADY ******
                bMDIMain.Okna.Add("BarOASISPrehlady", New bMDIMain.Okno(Nothing, "Prehľady", My.Resources.prehlady, "FENREVEL", Nothing, Nothing, Nothing))

                ' Only Pristup("OPR_EkonomPrehlady") gates the economic overview. There is no
                ' UzivatelPristupS check.
                If apldat.AktualnyUzivatel.Pristup("OPR_EkonomPrehlady") = ePristup.Povoleny Then bMDIMain.Okna.Add("BarOASISPrehladyEkonomPrehlad", New bMDIMain.Okno(GetType(FormEkonomickyPrehlad), "Ekonomický prehľad", ObrazkyMDI.Navigation_Item_Dashboard, "FENREVEL", "Prehľady", "BarOASISPrehladyEkonomPrehlad", Nothing))

                ' Every analytics entry opens FormFenrevelAnalytika. Only PomParam and FormId2 tell
                ' them apart, and each pair carries the same section name. A new section needs its
                ' own key and both values set alike.
                If FenrevelAnalytikaNacitanie.MaPristup(apldat) Then
                    ' PomParam is set on the FormParam by the inner With, and FormId2 is set on
                    ' the Okno by the outer With, which applies after the Okno constructor has
                    ' run. All six entries pass MaPristup once, as a group.
                    bMDIMain.Okna.Add("BarOASISAnalytikaTrzby", New bMDIMain.Okno(GetType(FormFenrevelAnalytika), "Tržby a ziskovosť", ObrazkyMDI.Navigation_Item_Dashboard, "FENREVEL", "Prehľady", "BarOASISAnalytikaTrzby", New FormParam(eAplikaciaTyp.NacitatFaktura, "") With {.PomParam = "trzby"}) With {.FormId2 = "trzby"})
                    bMDIMain.Okna.Add("BarOASISAnalytikaProdukty", New bMDIMain.Okno(GetType(FormFenrevelAnalytika), "Produkty, sezónnosť a ceny", ObrazkyMDI.Navigation_Item_Dashboard, "FENREVEL", "Prehľady", "BarOASISAnalytikaProdukty", New FormParam(eAplikaciaTyp.NacitatFaktura, "") With {.PomParam = "produkty"}) With {.FormId2 = "produkty"})
                    bMDIMain.Okna.Add("BarOASISAnalytikaPartneri", New bMDIMain.Okno(GetType(FormFenrevelAnalytika), "Odberatelia a dodávatelia", ObrazkyMDI.Navigation_Item_Dashboard, "FENREVEL", "Prehľady", "BarOASISAnalytikaPartneri", New FormParam(eAplikaciaTyp.NacitatFaktura, "") With {.PomParam = "partneri"}) With {.FormId2 = "partneri"})
                    bMDIMain.Okna.Add("BarOASISAnalytikaDoklady", New bMDIMain.Okno(GetType(FormFenrevelAnalytika), "Doklady, objednávky a ponuky", ObrazkyMDI.Navigation_Item_Dashboard, "FENREVEL", "Prehľady", "BarOASISAnalytikaDoklady", New FormParam(eAplikaciaTyp.NacitatFaktura, "") With {.PomParam = "doklady"}) With {.FormId2 = "doklady"})
                    bMDIMain.Okna.Add("BarOASISAnalytikaSklad", New bMDIMain.Okno(GetType(FormFenrevelAnalytika), "Zásoby a skladové pohyby", ObrazkyMDI.Navigation_Item_Dashboard, "FENREVEL", "Prehľady", "BarOASISAnalytikaSklad", New FormParam(eAplikaciaTyp.NacitatFaktura, "") With {.PomParam = "sklad"}) With {.FormId2 = "sklad"})
                    bMDIMain.Okna.Add("BarOASISAnalytikaPredikcie", New bMDIMain.Okno(GetType(FormFenrevelAnalytika), "Predikcie a scenáre", ObrazkyMDI.Navigation_Item_Dashboard, "FENREVEL", "Prehľady", "BarOASISAnalytikaPredikcie", New FormParam(eAplikaciaTyp.NacitatFaktura, "") With {.PomParam = "predikcie"}) With {.FormId2 = "predikcie"})
                End If

                ' The Obvofen and ElneNex overviews depend on the customer flags only, with no
                ' permission or licence test.
                If apldat.SpolocneAppData.Obvofen Then bMDIMain.Okna.Add("BarOASISPrehladyOdbytOrgMesiac", New bMDIMain.Okno(GetType(GridOrganizacieOdbytPoMesiacoch), "Prehľad odbytu po organizáciách a mesiacoch", My.Resources.Porovnanie, "FENREVEL", "Prehľady", "BarOASISPrehladyOdbytOrgMesiac", Nothing))
                If apldat.SpolocneAppData.ElneNex Then bMDIMain.Okna.Add("BarOASISPrehladVykonovPracovnikov", New bMDIMain.Okno(GetType(GridAstVykonPracovnika), "Prehľad výkonov pracovníkov", My.Resources.Porovnanie, "FENREVEL", "Prehľady", "BarOASISPrehladVykonovPracovnikov", Nothing))
                ' Three conditions joined by And, all evaluated: a non-Mini licence, the
                ' BiPrehlady permission and PristupAgendaBI.
                If Not Licencie.Mini And frmMDIEcoSunMain.UzivatelPristupS("BiPrehlady", apldat, False) And apldat.AktualnyUzivatel.Pristup("PristupAgendaBI") = ePristup.Povoleny Then
                    bMDIMain.Okna.Add("BarButtonItemBiPrehladyFenrevel", New bMDIMain.Okno(GetType(GridBiPrehlady), "BI prehľady", ObrazkyMDI.chartselectdata_16x16, "FENREVEL", "Prehľady", "BarButtonItemBiPrehladyFenrevel", Nothing))
                    ' This entry is nested in the BI block, so the FMD report needs the BI
                    ' permissions and a non-Mini licence besides Callato.
                    If apsd.Callato Then bMDIMain.Okna.Add("BarButtonItemVykazOvereniaFMD", New bMDIMain.Okno(GetType(GridVykazOvereniaFMD), "Výkaz overenia FMD", ObrazkyMDI.GenerovanieDavky, "FENREVEL", "Prehľady", "BarButtonItemVykazOvereniaFMD", Nothing))
                End If

                ' Norlazo gets the comparison of orders and productivity from the customer flag
                ' alone.
                If apldat.SpolocneAppData.Norlazo Then
                    bMDIMain.Okna.Add("BarOASISPorovnanie", New bMDIMain.Okno(GetType(GridPorovnanieZakProd), "Porovnanie zákaziek a produktivity", My.Resources.Porovnanie, "FENREVEL", "Prehľady", "BarOASISPorovnanie", Nothing))
                End If
                If apldat.SpolocneAppData.Welbenex Then


                    ' Three FIFO overviews for Welbenex. Their keys differ only by the suffixes P
                    ' and V, and all share one image.
                    bMDIMain.Okna.Add("BarOASISPrehladyFifoWelbenex", New bMDIMain.Okno(GetType(GridPrehladFifofWelbenex), "FIFO F", My.Resources.Porovnanie, "FENREVEL", "Prehľady", "BarOASISPrehladyFifoWelbenex", Nothing))
                    bMDIMain.Okna.Add("BarOASISPrehladyFifoWelbenexP", New bMDIMain.Okno(GetType(GridPrehladFifoPWelbenex), "FIFO P", My.Resources.Porovnanie, "FENREVEL", "Prehľady", "BarOASISPrehladyFifoWelbenexP", Nothing))
                    bMDIMain.Okna.Add("BarOASISPrehladyFifoWelbenexV", New bMDIMain.Okno(GetType(GridPrehladFifoVWelbenex), "FIFO V", My.Resources.Porovnanie, "FENREVEL", "Prehľady", "BarOASISPrehladyFifoWelbenexV", Nothing))

                End If

            End If

            ' The Shop module is checked on its own, so both it and FENREVEL may be on and fill the
            ' same dictionary.
            If (laplikaciwin).AplikaciaData.SpolocneAppData.Moduly.Shop Then
                '*************************************************************************************************************************************
                '***** SHOP predaj *****
                If frmMDIEcoSunMain.UzivatelPristupS("ShopPredaj", apldat, False) Then bMDIMain.Okna.Add("BarShopPredajPokladna", New bMDIMain.Okno(GetType(GridShopPredaj), "Predaj cez pokladňu", My.Resources.predaj_cez_pokladnu16, "SHOP", Nothing, Nothing, Nothing))
                ' Shop entries pass Nothing as the sixth argument, while FENREVEL entries repeat
                ' their key there. The top-level ones also pass Nothing as parent.
                If frmMDIEcoSunMain.UzivatelPristupS("ShopDennaUzavierka", apldat, False) Then bMDIMain.Okna.Add("BarShopDennaUzavierka", New bMDIMain.Okno(GetType(GridShopDennaUzavierka), "Denné uzávierky", My.Resources.denna_uzavierka16, "SHOP", Nothing, Nothing, Nothing))
                If frmMDIEcoSunMain.UzivatelPristupS("ShopZasuvka", apldat, False) Then bMDIMain.Okna.Add("BarShopPredajZasuvka", New bMDIMain.Okno(GetType(GridShopZasuvka), "Peňažná zásuvka", My.Resources.zasuvka16, "SHOP", Nothing, Nothing, Nothing))

                ' This Prehľady header has its own key, BarSHOPPrehlady, and module SHOP. It does
                ' not collide with the FENREVEL Prehľady header, even though the captions match.
                bMDIMain.Okna.Add("BarSHOPPrehlady", New bMDIMain.Okno(Nothing, "Prehľady", My.Resources.prehlady, "SHOP", Nothing, Nothing, Nothing))
                ' Sales overview and item overview name Prehľady as parent. Each has its own Shop
                ' permission.
                If frmMDIEcoSunMain.UzivatelPristupS("ShopPrehlad", apldat, False) Then bMDIMain.Okna.Add("BarShopPrehladPredaja", New bMDIMain.Okno(GetType(GridShopPrehladPredaja), "Prehľad predaja", My.Resources.prehlad_predaja16, "SHOP", "Prehľady", Nothing, Nothing))
                If frmMDIEcoSunMain.UzivatelPristupS("ShopPrehladPolozky", apldat, False) Then bMDIMain.Okna.Add("BarShopPrehladPolozky", New bMDIMain.Okno(GetType(GridShopPrehladPolozky), "Prehľad položiek", ObrazkyMDI.polzoznam, "SHOP", "Prehľady", Nothing, Nothing))


                '***** SHOP číselníky *****
                bMDIMain.Okna.Add("BarShopCiselniky", New bMDIMain.Okno(Nothing, "Číselníky", ObrazkyMDI.CiselnikBase, "SHOP", Nothing, Nothing, Nothing))
                ' Shop uses keys of its own, distinct from the FENREVEL card, warehouse and non-stock
                ' entries. With both modules on, the same grids appear twice without a key clash.
                ' Either the Shop or the FENREVEL card permission is enough here.
                If frmMDIEcoSunMain.UzivatelPristupS("ShopKarty", apldat, False) Or frmMDIEcoSunMain.UzivatelPristupS("OasisKarty", apldat, False) Then bMDIMain.Okna.Add("BarShopCiselnikySkladoveKarty", New bMDIMain.Okno(GetType(GridKartaSkladova), "Skladové karty", ObrazkyMDI.SkladTovar, "SHOP", "Číselníky", Nothing, Nothing))
                ' These two reuse the FENREVEL permissions OasisKartyNeskladove and OasisSklady,
                ' not Shop ones. Unlike the other Shop entries, they repeat their key as the sixth
                ' argument.
                If frmMDIEcoSunMain.UzivatelPristupS("OasisKartyNeskladove", apldat, False) Then bMDIMain.Okna.Add("BarShopEvidenciaNeskladove", New bMDIMain.Okno(GetType(GridKartaNeskladova), "Neskladové položky", ObrazkyMDI.SkladNeskl, "SHOP", "Číselníky", "BarShopEvidenciaNeskladove", Nothing))
                If frmMDIEcoSunMain.UzivatelPristupS("OasisSklady", apldat, False) Then bMDIMain.Okna.Add("BarShopEvidenciaZoznamSkladov", New bMDIMain.Okno(GetType(GridSklad), "Sklady", ObrazkyMDI.sklad, "SHOP", "Číselníky", "BarShopEvidenciaZoznamSkladov", Nothing))

                ' Payment types need ShopPlatidla.
                If frmMDIEcoSunMain.UzivatelPristupS("ShopPlatidla", apldat, False) Then bMDIMain.Okna.Add("BarShopCiselnikyDruhyPlatidiel", New bMDIMain.Okno(GetType(GridDruhyPlatidiel), "Druhy platidiel", My.Resources.druhy_platidiel16, "SHOP", "Číselníky", Nothing, Nothing))
                ' One permission, ShopPokladne, gates both the fiscal registers and, on the next
                ' line, the payment terminals.
                If frmMDIEcoSunMain.UzivatelPristupS("ShopPokladne", apldat, False) Then bMDIMain.Okna.Add("BarShopCiselnikyFiskalnePokladne", New bMDIMain.Okno(GetType(GridFiskalnePokladne), "Fiškálne pokladne", My.Resources.fiskalne_pokladne16, "SHOP", "Číselníky", Nothing, Nothing))
                If frmMDIEcoSunMain.UzivatelPristupS("ShopPokladne", apldat, False) Then bMDIMain.Okna.Add("BarShopCiselnikyPlatobnyTerminal", New bMDIMain.Okno(GetType(GridPlatobnyTerminal), "Platobné terminály", My.Resources.platobny_terminal16, "SHOP", "Číselníky", Nothing, Nothing))
                ' Computers have their own permission, ShopPocitace.
                If frmMDIEcoSunMain.UzivatelPristupS("ShopPocitace", apldat, False) Then bMDIMain.Okna.Add("BarShopCiselnikyPocitace", New bMDIMain.Okno(GetType(GridPocitace), "Počítače", My.Resources.pocitace16, "SHOP", "Číselníky", Nothing, Nothing))
                ' OrElse stops before the cast when the licence is not Nove24, so CType to
                ' tLicencieBase runs only for Nove24. Example: a non-Mini, non-Nove24 licence with
                ' ShopZakaznickeKarty gets both card entries. A Nove24 licence also needs
                ' ModSHOPZakaznickeKarty.
                If frmMDIEcoSunMain.UzivatelPristupS("ShopZakaznickeKarty", apldat, False) AndAlso Not Licencie.Mini AndAlso (Not Licencie.Nove24 OrElse CType(apldat.Licencie, tLicencieBase).ModSHOPZakaznickeKarty) Then bMDIMain.Okna.Add("BarShopCiselnikyZakaznickeKarty", New bMDIMain.Okno(GetType(GridShopZakaznickaKarta), "Zákaznícke karty", My.Resources.zakaznicke_karty16, "SHOP", "Číselníky", Nothing, Nothing))
                ' Same condition as the line above, evaluated again. The card types entry always
                ' comes and goes with the cards entry.
                If frmMDIEcoSunMain.UzivatelPristupS("ShopZakaznickeKarty", apldat, False) AndAlso Not Licencie.Mini AndAlso (Not Licencie.Nove24 OrElse CType(apldat.Licencie, tLicencieBase).ModSHOPZakaznickeKarty) Then bMDIMain.Okna.Add("BarShopCiselnikyZakaznickeKartyTypy", New bMDIMain.Okno(GetType(GridShopZakaznickaKartaTyp), "Typy zákazníckych kariet", My.Resources.zakaznicke_karty16, "SHOP", "Číselníky", Nothing, Nothing))

            End If


            ' Runs after both modules have filled Okna, whatever the module switches. When
            ' UzivatelPristupS returns False here, everything built so far is dropped. The
            ' production helper's entries and the scanning entry take its place. The Clear comes
            ' first so these keys cannot meet the same keys added earlier.
            If Not frmMDIEcoSunMain.UzivatelPristupS("OasisLenSkenovanieVyrobnychOperacii", apldat, False) Then
                ' The cast gives access to Dictionary.Clear. It needs Okna to hold a Dictionary(Of
                ' String, bMDIMain.Okno) at run time, otherwise CType throws InvalidCastException.
                CType(bMDIMain.Okna, Dictionary(Of String, bMDIMain.Okno)).Clear()
                frmMDIEcoSunMainOknaAddBarOASISVyroba()
                ' The scanning entry names Výroba as parent and is added after the helper,
                ' matching the order used in the production block.
                bMDIMain.Okna.Add("BarOASISSkenovanieVyrobnychOperacii", New bMDIMain.Okno(GetType(VyrobnyPrikazSkenovanieVyrobnychOperacii), "Skenovanie výrobných operácií", My.Resources.gridlines_16x16, "FENREVEL", "Výroba", "BarOASISSkenovanieVyrobnychOperacii", Nothing))
            End If


            ' A Roofing user with either Len permission loses everything built so far, including
            ' any result of the block above. Example: only FENREVEL_LenSledovanieVyskladnenia
            ' Povoleny leaves the tracking form and Sledovanie objednávok. Without either
            ' permission nothing is cleared, and Sledovanie objednávok is added on top.
            If apldat.SpolocneAppData.Roofing Then
                If apldat.AktualnyUzivatel.Pristup("FENREVEL_LenSledovanieObjednavok") = ePristup.Povoleny Or apldat.AktualnyUzivatel.Pristup("FENREVEL_LenSledovanieVyskladnenia") = ePristup.Povoleny Then CType(bMDIMain.Okna, Dictionary(Of String, bMDIMain.Okno)).Clear()
                ' Re-adds the Objednávky header under the key the order group uses. There is no
                ' key clash because the line above cleared the dictionary whenever this condition
                ' holds.
                If apldat.AktualnyUzivatel.Pristup("FENREVEL_LenSledovanieObjednavok") = ePristup.Povoleny Then bMDIMain.Okna.Add("BarOASISVstupyObj", New bMDIMain.Okno(Nothing, "Objednávky", ObrazkyMDI.objednavky, "FENREVEL", Nothing, Nothing, Nothing))
                ' Here the tracking form is top-level, with parent Nothing. The stock block puts
                ' the same key under Skladové pohyby.
                If apldat.AktualnyUzivatel.Pristup("FENREVEL_LenSledovanieVyskladnenia") = ePristup.Povoleny Then bMDIMain.Okna.Add("BarOASISVstupySledovanieVyskladnenia", New bMDIMain.Okno(GetType(FormSledovanieVyskladnenia), "Sledovanie vyskladnenia", My.Resources.template_16x16, "FENREVEL", Nothing, Nothing, Nothing))
                ' Added for every Roofing user, under parent caption Objednávky. Its key is used
                ' nowhere else, so it can go on top of an uncleared menu.
                bMDIMain.Okna.Add("BarOASISVstupySledovanieObj", New bMDIMain.Okno(GetType(FormSledovanieObjednavok), "Sledovanie objednávok", My.Resources.template_16x16, "FENREVEL", "Objednávky", "BarOASISVstupySledovanieObj", Nothing))
            End If


            '********************************************
            If apldat.AktualnyUzivatel.Pristup("FENREVEL_LenSkenovanieUkolovychListkov") = ePristup.Povoleny Then
                ' Last block: its Clear discards whatever the earlier blocks left, including the
                ' scanning menu and the Roofing menu. A user with
                ' FENREVEL_LenSkenovanieUkolovychListkov ends with only what the two helpers below
                ' add.
                CType(bMDIMain.Okna, Dictionary(Of String, bMDIMain.Okno)).Clear()
                ' The production helper first, then the task ticket scanning helper, in the order
                ' the Rallevik branch of the production block uses.
                frmMDIEcoSunMainOknaAddBarOASISVyroba()
                frmMDIEcoSunMainOknaAddBarOASISVyrobaSkenovanieUkolovychListkov()
            End If

        End Sub

    End Class

End Namespace
