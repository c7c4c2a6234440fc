' Opens forms and dialogs in response to bridge calls, in one partial part of the bridge class.
' Most private handlers take the application window object and a MostikParams; they read inputs
' from ParentObject, VolaciObjekt, PomocnyObjekt or ParagonOid, and some write a Boolean result
' back into Odpoved. SpustiTlacak is the one public override: it picks a print object, runs the
' print form and clears the shared _TlacakObjektFenrevel field. ObjednavkaUlozPDF reaches printing
' through SpustiTlacak. Option Compare Text makes string comparisons with = and Like in this file
' case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data.Fenrevel
Imports Elcomm
Imports ObneDor.EcoSun.Win.Fenrevel
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports System.IO.Compression
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Fenrevel

    Partial Public Class MostikWinFenrevelDll
        Inherits ObneDor.EcoSun.Win.MostikWinFenrevel
        Implements IDisposable

        Private Sub VysporiadatUhradyPF(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, lMostikParams As ObneDor.Fw.Win.MostikParams)
            ' Runs only in Normal edit mode, so view or clone modes never prompt for or change
            ' settlements.
            If lMostikParams.editmode <> ObneDor.Fw.Win.EditMod.Normal Then Exit Sub
            Dim lDoklad As ObneDor.EcoSun.Data.tDokladPEVE = lMostikParams.ParentObject
            ' The first call passes True as its fourth argument, and its Boolean result decides
            ' whether the user is asked at all; nothing changes yet if the user then declines.
            Dim lVypocitat As Boolean = ObneDor.EcoSun.Win.Fenrevel.uPanelGridObjednavkyFS.VysporiadatUhradyPF(lDoklad, lAplikaciaWin, Nothing, True, False)
            If lVypocitat = True Then
                Dim lVysporiadat As Boolean = ObneDor.Fw.Win.Info.Yn(New String() {"Doklad nemá vysporiadané úhrady z predfaktúry.", "Vysporiadať teraz?"})
                If lVysporiadat = True Then
                    ' The second call passes False in the same position, on the same document and
                    ' window. Odpoved becomes True only on this path, so the caller sees True only
                    ' when the user confirmed.
                    ObneDor.EcoSun.Win.Fenrevel.uPanelGridObjednavkyFS.VysporiadatUhradyPF(lDoklad, lAplikaciaWin, Nothing, False, False)
                    lMostikParams.Odpoved = True
                End If
            End If
        End Sub

        Private Sub GenerovanieUctovnejDavky(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
            ' The dialog is modal and disposed as soon as it closes, so no reference to it
            ' outlives the call.
            Dim formGenerovanieUctDavky As FormGenerovanieUctDavkyFenrevel = New FormGenerovanieUctDavkyFenrevel(lAplikaciaWin)
            formGenerovanieUctDavky.ShowDialog()
            formGenerovanieUctDavky.Dispose()
        End Sub

        Public Overrides Sub SpustiTlacak(lAplikaciaWin As Fw.Win.AplikaciaWin, kohoRozbalit As Integer, lodkazPanelu As Fw.Win.uPanelGrid, lparamPreTlacak As Fw.Win.paramPreTlacak, VynutenyTypAplikacie As Fw.Base.eAplikaciaTyp)
            ' The parameter object is built from the panel and window first, because both
            ' print-object constructors below take it together with kohoRozbalit.
            Dim ltlacakParametreEcoSun As New TlacakParametreEcoSun(lodkazPanelu, lAplikaciaWin)
            Dim ltlacakObjekt As TlacakObjekt = Nothing

            ' A forced SunShopKlasik type uses the shop print object, except when the panel is a
            ' uPanelGridKarta. All other cases use the Fenrevel print object with four entries removed.
            If VynutenyTypAplikacie = Fw.Base.eAplikaciaTyp.SunShopKlasik And (TypeOf lodkazPanelu Is uPanelGridKarta) = False Then
                ' When lparamPreTlacak is Nothing, the If expression passes Nothing instead of
                ' reading AkuVlastnuZostavu, so a missing parameter object is allowed on both
                ' branches.
                ltlacakObjekt = New ObneDor.EcoSun.Win.Fenrevel.TlacakObjektShop(ltlacakParametreEcoSun, kohoRozbalit, If(lparamPreTlacak Is Nothing, Nothing, lparamPreTlacak.AkuVlastnuZostavu), lAplikaciaWin)
            Else
                ltlacakObjekt = New TlacakObjektFenrevel(ltlacakParametreEcoSun, kohoRozbalit, If(lparamPreTlacak Is Nothing, Nothing, lparamPreTlacak.AkuVlastnuZostavu), lAplikaciaWin)
                ' These entries are removed from ZoznamVsetky before the form is built, so the Fenrevel
                ' print object never offers them.
                ltlacakObjekt.ZoznamVsetky.Remove(29)
                ltlacakObjekt.ZoznamVsetky.Remove(291)
                ltlacakObjekt.ZoznamVsetky.Remove(30)
                ltlacakObjekt.ZoznamVsetky.Remove(301)
            End If

            ' The parameter object and NeprepinajNic are set before RozhodniCoTlacak runs, so the
            ' form sees them when it decides what to print. The form is disposed straight after
            ' that call.
            Dim lTlacakForm As New TlacakForm(lAplikaciaWin, ltlacakObjekt)
            lTlacakForm.oParamPreTlacak = lparamPreTlacak
            lTlacakForm.NeprepinajNic = True
            lTlacakForm.RozhodniCoTlacak()
            lTlacakForm.Dispose()
            ' The shared _TlacakObjektFenrevel field is reset to Nothing at the end of every print
            ' run, whichever branch was taken.
            _TlacakObjektFenrevel = Nothing
        End Sub

        ' MOSTIK_20190301_POZOR_button
        Private Sub ObjednavkaUlozPDF(pAplikaciaWin As Fw.Win.AplikaciaWin, pMostikParams As Fw.Win.MostikParams)
            ' The calling object must be a tDokladODPFV; when VolaciObjekt is Nothing the handler
            ' returns without printing.
            Dim lDoklad As ObneDor.EcoSun.Data.tDokladODPFV = pMostikParams.VolaciObjekt
            If lDoklad Is Nothing Then Exit Sub
            Dim lPanelGridODPFV As uPanelGridODPFV
            ' The single document is wrapped in a collection on its own Uow, and a grid panel is
            ' built as a parent over it, because SpustiTlacak needs a panel to take its print
            ' parameters from.
            Dim lCollection As New Fw.Data.XPCollectionSun(lDoklad.Uow, GetType(ObneDor.EcoSun.Data.tDokladODPFV), False)
            lCollection.Add(lDoklad)
            lPanelGridODPFV = New uPanelGridODPFV()
            lPanelGridODPFV.InitAsParent(lCollection, Nothing, pAplikaciaWin, False, False, Nothing)
            Dim lParamPreTlacak As New Fw.Win.paramPreTlacak()
            ' JedenZaznam limits printing to one grid record, and InitPdf sets the print action
            ' that SpustiTlacak's form receives.
            lParamPreTlacak.CoeAkeZaznamyGridu = Fw.Win.eAkeZaznamyGridu.JedenZaznam
            lParamPreTlacak.coRobit = Fw.Base.eTypCoTlacak.InitPdf
            ' Forcing the ObneDor application type sends the call down the Fenrevel branch of
            ' SpustiTlacak, whatever the running application type is.
            SpustiTlacak(pAplikaciaWin, kohoRozbalit:=162, lodkazPanelu:=lPanelGridODPFV, lparamPreTlacak:=lParamPreTlacak, VynutenyTypAplikacie:=Fw.Base.eAplikaciaTyp.ObneDor)
        End Sub

        'MOSTIK_20190218_POZOR_shop_menu
        Private Sub ShowEditShopPredajUhrada(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            Dim luowShopFiscal As ObneDor.EcoSun.Data.UnitOfWorkEcoSun = Nothing
            ' PomocnyObjekt is accepted only when it is a UnitOfWorkEcoSun. With any other type or
            ' Nothing, the handler exits before the daily deposit step or any form.
            If TypeOf lMostikParams.PomocnyObjekt Is ObneDor.EcoSun.Data.UnitOfWorkEcoSun Then
                luowShopFiscal = lMostikParams.PomocnyObjekt
            End If
            If luowShopFiscal Is Nothing Then
                Exit Sub
            End If
            ' The daily deposit step runs before the sale form is built, as it does in the other
            ' two shop sale handlers.
            Win.Fenrevel.uPanelGridShopFiscal.UvodnyDennyVklad(lAplikaciaWin, Nothing)
            ' The form opens in Externy mode for the given receipt, with no parent document and no
            ' processing. It uses the fiscal unit of work taken from PomocnyObjekt instead of a
            ' new one.
            Dim lform As EditShopPredaj = New EditShopPredajKlasik(lAplikaciaWin, Nothing, EditShopPredaj.eEditModShop.Externy, lMostikParams.ParagonOid,
                                                                    Nothing, EditShopPredaj.eSpracovanieDoklad.Ziadne,
                                                                    luowShopFiscal, "")
            Dim dr As DialogResult = lform.ShowDialog
            lform.Dispose()
        End Sub

        Private Sub ShowEditShopPredajUhradaHotovostna(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            uPanelGridShopFiscal.UvodnyDennyVklad(lAplikaciaWin, Nothing)
            ' The parent object is cast to tDoklad and passed with the Uhrada processing mode.
            ' Unlike the previous handler, no unit of work is supplied.
            Dim lform As EditShopPredaj = New EditShopPredajKlasik(lAplikaciaWin, Nothing, EditShopPredaj.eEditModShop.Externy, lMostikParams.ParagonOid,
                                                                   CType(lMostikParams.ParentObject, ObneDor.EcoSun.Data.tDoklad), EditShopPredaj.eSpracovanieDoklad.Uhrada, Nothing, "")
            Dim dr As DialogResult = lform.ShowDialog
            ' TlacOK is read after the dialog closes but before Dispose, so the result is taken
            ' while the form object is still live. It becomes the answer returned to the caller.
            lMostikParams.Odpoved = lform.TlacOK
            lform.Dispose()
        End Sub

        Private Sub ShowEditShopPredajDesiatka(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            uPanelGridShopFiscal.UvodnyDennyVklad(lAplikaciaWin, Nothing)
            ' Same setup as the cash payment handler, but with the Desiatka processing mode. No
            ' answer is written back to Odpoved.
            Dim lform As EditShopPredaj = New EditShopPredajKlasik(lAplikaciaWin, Nothing, EditShopPredaj.eEditModShop.Externy, lMostikParams.ParagonOid,
                                                                   CType(lMostikParams.ParentObject, ObneDor.EcoSun.Data.tDoklad), EditShopPredaj.eSpracovanieDoklad.Desiatka, Nothing, "")
            Dim dr As DialogResult = lform.ShowDialog
            lform.Dispose()
        End Sub

        Private Sub ShowEditDoklad(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            Dim lEditDetailParametre As New Fw.Win.EditDetailParametre
            Dim ltypFormEdit As System.Type = Nothing
            Dim lFormEdit As Fw.Win._frmEditDetail = Nothing
            ' Klon mode with Commit True; the edit form works in the parent object's own Uow, as
            ' set just below.
            lEditDetailParametre.EditMod = Fw.Win.EditMod.Klon
            lEditDetailParametre.Commit = True
            lEditDetailParametre.AplikaciaWin = lAplikaciaWin
            lEditDetailParametre.Uow = lMostikParams.ParentObject.Uow
            lEditDetailParametre.UseMyUow = True
            lEditDetailParametre.EditObject = CType(lMostikParams.ParentObject, Fw.Data.XPObjectBase)
            ' The type checks are separate If blocks, not ElseIf, so if the object matches more
            ' than one listed type, the last matching block sets both the object type and the
            ' form.
            If TypeOf (lMostikParams.ParentObject) Is ObneDor.EcoSun.Data.tDokladVE Then
                lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladVE)
                ltypFormEdit = GetType(EditVE)
            End If                                                                     'tDokladPE
            If TypeOf (lMostikParams.ParentObject) Is ObneDor.EcoSun.Data.tDokladPE Then
                lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladPE)
                ltypFormEdit = GetType(EditPE)
            End If                                                                     'tDokladOD
            If TypeOf (lMostikParams.ParentObject) Is ObneDor.EcoSun.Data.tDokladODPFV Then
                lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladODPFV)
                ltypFormEdit = GetType(EditODPFV)
            End If                                                                     'tDokladOV
            If TypeOf (lMostikParams.ParentObject) Is ObneDor.EcoSun.Data.tDokladOVPFD Then
                lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladOVPFD)
                ltypFormEdit = GetType(EditOVPFD)
            End If                                                                     'tDokladCP
            If TypeOf (lMostikParams.ParentObject) Is ObneDor.EcoSun.Data.tDokladCP Then
                lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladCP)
                ltypFormEdit = GetType(EditCP)
            End If
            'tDokladCD
            If TypeOf (lMostikParams.ParentObject) Is ObneDor.EcoSun.Data.tDokladCD Then
                lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladCD)
                ltypFormEdit = GetType(EditCD)
            End If
            ' A parent of none of the six listed types leaves the form type Nothing, and the
            ' handler returns without showing anything.
            If ltypFormEdit Is Nothing Then Exit Sub
            ' The form is created by reflection through a constructor that takes the single
            ' EditDetailParametre argument; the chosen type must have one.
            lFormEdit = CType(Activator.CreateInstance(ltypFormEdit, New [Object]() {lEditDetailParametre}), Fw.Win._frmEditDetail)
            lFormEdit.ShowDialog()
            lFormEdit.Dispose()
        End Sub

        Private Sub ShowEditShopZmenaPlatidiel(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            Dim luow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
            ' The receipt is looked up by ParagonOid in a fresh unit of work; when it is not
            ' found, nothing is deleted or shown.
            Dim lParagon As ObneDor.EcoSun.Data.tParagon = luow.FindObjectByOid(Of ObneDor.EcoSun.Data.tParagon)(lMostikParams.ParagonOid, False)
            If lParagon Is Nothing Then Exit Sub
            ' The existing payments are deleted in the unit of work before the dialog opens. The
            ' deletion is saved only through CommitChanges, which runs only when the dialog
            ' returns OK; on cancel the unit of work is never committed.
            luow.Delete(lParagon.Platby)
            Dim ok As Boolean

            ' The five-cent rounding setting picks which of the two payment dialogs opens. Both
            ' open in LenZmenitData mode, and Using disposes each one when it closes.
            If ObneDor.EcoSun.Data.FiscalEcoSun.JeZaokruhlovanieNaPatCentov Then
                Using formShopPredajKVydaniu5c As New ObneDor.EcoSun.Win.Fenrevel.ShopPredajKVydaniu5c(lAplikaciaWin, lParagon, ShopPredajKVydaniu5c.eRezimOkna.LenZmenitData)
                    ok = (formShopPredajKVydaniu5c.ShowDialog() = DialogResult.OK)
                End Using
            Else
                Using formShopPredajKVydaniu As New ObneDor.EcoSun.Win.Fenrevel.ShopPredajKVydaniu(lAplikaciaWin, lParagon, ShopPredajKVydaniu.eRezimOkna.LenZmenitData)
                    ok = (formShopPredajKVydaniu.ShowDialog() = DialogResult.OK)
                End Using
            End If
            If ok = True Then
                luow.CommitChanges()
            End If
        End Sub

        Private Sub ImportZVfpOasis(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            Dim formImportWinExcel As ImportWinOASIS
            ' Modal import window, disposed on close, and its local reference cleared.
            formImportWinExcel = New ImportWinOASIS(lAplikaciaWin)
            formImportWinExcel.ShowDialog()
            formImportWinExcel.Dispose()
            formImportWinExcel = Nothing
        End Sub

        Private Sub ImportZExceluOasis(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            Dim lImporttExcel As ObneDor.EcoSun.Win.Fenrevel.ImportExcelFenrevel
            If lMostikParams IsNot Nothing AndAlso lMostikParams.VolaciObjekt IsNot Nothing Then
                ' VolaciObjekt picks the import: 10 opens the grid XLS import with an OASIS import
                ' object, 1 imports invoice descriptions and 2 imports ZAKAZKA. Any other value,
                ' or a Nothing parameter object, does nothing.
                Select Case lMostikParams.VolaciObjekt
                    Case 10
                        Dim formGridImportXLS As New GridImportXLSNovy(lAplikaciaWin, CType(New ImportXLSObjectOASIS(lAplikaciaWin), ObneDor.EcoSun.Win.ImportXLSObject))
                        formGridImportXLS.ShowDialog()
                        formGridImportXLS.Dispose()
                    Case 1
                        ' import fa/dl z excelu
                        lImporttExcel = New ObneDor.EcoSun.Win.Fenrevel.ImportExcelFenrevel(lAplikaciaWin.AplikaciaData)
                        lImporttExcel.ImportXLS(ObneDor.EcoSun.Data.TypExcelImportu.POPIS_FAKTUR_SHOP)
                    Case 2
                        ' ZAKAZKA
                        lImporttExcel = New ObneDor.EcoSun.Win.Fenrevel.ImportExcelFenrevel(lAplikaciaWin.AplikaciaData)
                        lImporttExcel.ImportXLS(ObneDor.EcoSun.Data.TypExcelImportu.ZAKAZKA)
                End Select
            End If
        End Sub

        Private Sub ImportZVfpSHOP(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            Dim formImportWinDBF As ImportWinSHOP
            ' Same modal pattern as the OASIS import: show, dispose, clear the reference.
            formImportWinDBF = New ImportWinSHOP(lAplikaciaWin)
            formImportWinDBF.ShowDialog()
            formImportWinDBF.Dispose()
            formImportWinDBF = Nothing
        End Sub

        Private Sub ShowGridKartaSkupina(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            ' Read-only browsing is switched on exactly when the caller's edit mode is Zobraz. The
            ' same mode is then passed to NastavReadOnlyPrvky before the dialog opens, so both
            ' agree.
            Dim fgpokl As New ObneDor.Fw.Win.GridFormParametre With
                {
                    .ParentObject = lMostikParams.ParentObject,
                    .DajLenPrezeranie = (lMostikParams.editmode = Fw.Win.EditMod.Zobraz)
                }
            Dim sgpp As ObneDor.EcoSun.Win.Fenrevel.GridZlavaTovarovoOdberatel = New ObneDor.EcoSun.Win.Fenrevel.GridZlavaTovarovoOdberatel(lAplikaciaWin, fgpokl)
            sgpp.NastavReadOnlyPrvky(lMostikParams.editmode)
            sgpp.ShowDialog()
            sgpp.Dispose()
        End Sub

        Private Sub showGridVE(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            ' A fresh unit of work is created every time, but it is used only when there is no
            ' parent object; otherwise the parent's Session becomes the Uow.
            Dim luow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
            Dim lParmDHS As New Fw.Win.EditDetailParametre
            lParmDHS.Commit = True
            lParmDHS.AplikaciaWin = lAplikaciaWin
            If lMostikParams.ParentObject IsNot Nothing Then
                lParmDHS.Uow = lMostikParams.ParentObject.Session()
            Else
                lParmDHS.Uow = luow
            End If
            lParmDHS.UseMyUow = True
            lParmDHS.EditMod = Fw.Win.EditMod.Normal
            lParmDHS.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladVE)
            lParmDHS.PanelGrid = Nothing
            Dim lgridDHS As New GridVEDL(lAplikaciaWin)
            ' The grid is shown modeless and not disposed here. The filter is applied after Show,
            ' so the grid's panel exists when ActiveFilterCriteria is set.
            lgridDHS.Show()
            If lMostikParams.ParentObject IsNot Nothing Then
                ' The parent is treated as a tOrganizacia and matched by name: a parent with Nazov
                ' "ABC" produces the criteria Organizacia.Nazov = 'ABC', so only documents of
                ' organizations with that exact name show.
                Dim lfilter As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia.Nazov=?", CType(lMostikParams.ParentObject, ObneDor.EcoSun.Data.tOrganizacia).Nazov)
                lgridDHS.UPanelGridVe.GridView.ActiveFilterCriteria = lfilter
            End If
        End Sub

        Private Sub showEditVE(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            Dim luow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
            Dim lParmDHS As New Fw.Win.EditDetailParametre
            lParmDHS.Commit = True
            lParmDHS.AplikaciaWin = lAplikaciaWin
            If lMostikParams.ParentObject IsNot Nothing Then
                lParmDHS.Uow = lMostikParams.ParentObject.Session()
            Else
                lParmDHS.Uow = luow
            End If
            lParmDHS.UseMyUow = True
            lParmDHS.EditMod = Fw.Win.EditMod.Normal
            lParmDHS.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladVE)
            lParmDHS.PanelGrid = Nothing
            ' EditVE is created by reflection with the parameter object, and its EditObject is
            ' read back as the new VE document to prefill before showing.
            Dim lEditVE As EditVE = CType(Activator.CreateInstance(GetType(EditVE), New Object() {lParmDHS}), EditVE)
            Dim lVE As ObneDor.EcoSun.Data.tDokladVE = lEditVE.EditObject
            ' The parent is read as the organization, and its billing and postal addresses fill
            ' the invoice and delivery addresses. DL is set True and FA False before the modeless
            ' form appears.
            lVE.Organizacia = lMostikParams.ParentObject
            lVE.FakturacnaAdresa = CType(lMostikParams.ParentObject, ObneDor.EcoSun.Data.tOrganizaciaBase).FakturacnaAdresa
            lVE.AdresaDorucenia = CType(lMostikParams.ParentObject, ObneDor.EcoSun.Data.tOrganizaciaBase).PostovaAdresa
            lVE.DL = True
            lVE.FA = False
            lEditVE.Show()
        End Sub

        Private Sub ShowDoklad(lAplikaciaWin As Fw.Win.AplikaciaWin, lMostikParams As Fw.Win.MostikParams)
            ' With no parent object the handler does nothing, not even a warning.
            If lMostikParams.ParentObject IsNot Nothing Then
                Dim lEditDetailParametre As New Fw.Win.EditDetailParametre
                Dim typFormEdit As System.Type = Nothing
                lEditDetailParametre.EditMod = Fw.Win.EditMod.Klon
                lEditDetailParametre.Commit = True
                lEditDetailParametre.AplikaciaWin = lAplikaciaWin
                Dim agenda As ObneDor.EcoSun.Data.eSaldoAgenda
                Dim oidDoklad As Guid = Guid.Empty
                Dim luow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
                ' Two sources are handled: a saldo entry, which is resolved by agenda and source
                ' Oid, and a VAT record, which points directly at a linked document.
                If TypeOf lMostikParams.ParentObject Is ObneDor.EcoSun.Data.tSaldo Then
                    Dim saldo As ObneDor.EcoSun.Data.tSaldo = lMostikParams.ParentObject
                    agenda = saldo.Agenda
                    oidDoklad = saldo.OidZdroj
                    'vytvorenie uow, pricom vytvorime uow daneho roku
                    If saldo.RokZdroja = lAplikaciaWin.AplikaciaData.ROT.AppRok.Rok Then
                        luow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
                    Else
                        Dim appRok As ObneDor.Fw.Base.AppRok = Nothing
                        ' When the year exists in HlavneRoky and is not a calendar year, RokZdroja
                        ' is passed as it stands; otherwise it is passed through CInt.
                        If lAplikaciaWin.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(saldo.RokZdroja, appRok) = True AndAlso appRok.JeKalendarny = False Then
                            luow = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(lAplikaciaWin.AplikaciaData, saldo.RokZdroja, Fw.Base.eAplikaciaTyp.ObneDor, "1")
                        Else
                            luow = ObneDor.EcoSun.Data.DatoveFunkcieEcosun.VytvorUOWPodlaRoka(lAplikaciaWin.AplikaciaData, CInt(saldo.RokZdroja), Fw.Base.eAplikaciaTyp.ObneDor, "1")
                        End If
                    End If
                    ' The edit form is given the window object owned by the year's application
                    ' data, not the caller's, so it opens in that year's context.
                    lEditDetailParametre.AplikaciaWin = luow.AplikaciaData.odkazAplikaciaWin
                    ' Each listed agenda pair maps to a document type and its form. FAVY,
                    ' VRATKAVY, PUBA and IMPORT_FAKTURY choose neither.
                    Select Case agenda
                        Case ObneDor.EcoSun.Data.eSaldoAgenda.ODPFV, ObneDor.EcoSun.Data.eSaldoAgenda.ODPFV_nevyr
                            lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladPE)
                            typFormEdit = GetType(EditPE)
                        Case ObneDor.EcoSun.Data.eSaldoAgenda.PUFV, ObneDor.EcoSun.Data.eSaldoAgenda.PUFV_nevyr
                            lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladVE)
                            typFormEdit = GetType(EditVE)
                        Case ObneDor.EcoSun.Data.eSaldoAgenda.PredfaktúryPrijaté
                            lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladOVPFD)
                            typFormEdit = GetType(EditOVPFD)
                        Case ObneDor.EcoSun.Data.eSaldoAgenda.UHRP
                            lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladODPFV)
                            typFormEdit = GetType(EditODPFV)
                        Case ObneDor.EcoSun.Data.eSaldoAgenda.FAVY
                        Case ObneDor.EcoSun.Data.eSaldoAgenda.VRATKAVY
                        Case ObneDor.EcoSun.Data.eSaldoAgenda.PUBA
                        Case ObneDor.EcoSun.Data.eSaldoAgenda.IMPORT_FAKTURY
                    End Select
                    ' The document is looked up by its Oid, passed as a string, in the year's unit
                    ' of work.
                    lEditDetailParametre.EditObject = luow.FindObject(lEditDetailParametre.EditObjectType, DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ? ", oidDoklad.ToString))
                    If lEditDetailParametre.EditObject Is Nothing Then
                        ' A normal lookup skips deleted records, so a second query with
                        ' SelectDeleted True checks for a deleted copy. If one is found, the user
                        ' is warned and the record opens in Zobraz mode for viewing only.
                        Dim vytvorencollection As New Fw.Data.XPCollectionSun(luow, lEditDetailParametre.EditObjectType, DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ? ", oidDoklad.ToString), {})
                        vytvorencollection.SelectDeleted = True
                        If vytvorencollection.Count > 0 Then
                            Fw.Win.Info.Vystraha("Zdrojový doklad je vymazaný!", "Zobrazí sa vymazaný záznam...")
                            lEditDetailParametre.EditObject = vytvorencollection(0)
                            lEditDetailParametre.EditMod = Fw.Win.EditMod.Zobraz
                        End If
                    End If
                ElseIf TypeOf lMostikParams.ParentObject Is ObneDor.EcoSun.Data.tDph Then
                    ' A VAT record uses a fresh current-year unit of work. The first linked
                    ' document that is not Nothing, checked in the order VE, PE, VI, PI, PDFD,
                    ' PDFV, decides the form.
                    Dim dph As ObneDor.EcoSun.Data.tDph = lMostikParams.ParentObject
                    luow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
                    lEditDetailParametre.Uow = luow
                    lEditDetailParametre.UseMyUow = True
                    If dph.DokladVE IsNot Nothing Then
                        lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladVE)
                        typFormEdit = GetType(EditVE)
                        lEditDetailParametre.EditObject = dph.DokladVE
                    ElseIf dph.DokladPE IsNot Nothing Then
                        lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladPE)
                        typFormEdit = GetType(EditPE)
                        lEditDetailParametre.EditObject = dph.DokladPE
                    ElseIf dph.DokladVI IsNot Nothing Then
                        lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladVI)
                        typFormEdit = GetType(EditVI)
                        lEditDetailParametre.EditObject = dph.DokladVI
                    ElseIf dph.DokladPI IsNot Nothing Then
                        lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladVI)
                        typFormEdit = GetType(EditVI)
                        lEditDetailParametre.EditObject = dph.DokladVI
                    ElseIf dph.DokladPDFD IsNot Nothing Then
                        lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladPDFD)
                        typFormEdit = GetType(EditPDFD)
                        lEditDetailParametre.EditObject = dph.DokladPDFD
                    ElseIf dph.DokladPDFV IsNot Nothing Then
                        lEditDetailParametre.EditObjectType = GetType(ObneDor.EcoSun.Data.tDokladPDFV)
                        typFormEdit = GetType(EditPDFV)
                        lEditDetailParametre.EditObject = dph.DokladPDFV
                    End If
                End If
                ' The form opens only when a document was resolved; otherwise the user gets a
                ' not-found warning, both for the saldo and the VAT path.
                If lEditDetailParametre.EditObject IsNot Nothing Then
                    Dim args_lEditDetailParametre() As [Object] = Nothing
                    args_lEditDetailParametre = New [Object]() {lEditDetailParametre}
                    Dim lformEdit As Fw.Win._frmEditDetail = CType(Activator.CreateInstance(typFormEdit, args_lEditDetailParametre), Fw.Win._frmEditDetail)
                    lformEdit.ShowDialog()
                    lformEdit.Dispose()
                Else
                    Fw.Win.Info.Vystraha("Doklad nebol nájdený!")
                End If
            End If
        End Sub

    End Class
End Namespace
