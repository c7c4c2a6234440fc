' Routes an import request to the matching window. ImportIne reads a caller key from
' MostikParams.VolaciObjekt, tests it against a fixed chain of text keys and calls one small
' handler, which builds that key's import form, shows it modally and then disposes it. Because of
' Option Compare Text on this line, every key comparison in the file ignores case. Other handlers
' open the loan calculation window, the loan status window and the ZALDENIA and GodMode windows.
' DajTlacaObjek hands back a print object cached in the _TlacakObjektFenrevel field, through the
' same MostikParams object instead of a return value.
Option Compare Text

Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel.Sklad
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class MostikWinFenrevelDll
        Inherits MostikWinFenrevel
        Implements IDisposable


        ''' <summary>
        ''' Dispatches on the string form of VolaciObjekt. The key comes from ToString, so
        ''' VolaciObjekt must not be Nothing; otherwise the call throws NullReferenceException
        ''' before any branch is tested. Because of Option Compare Text, a key such as "jjgb" still
        ''' reaches ImportIneJJGB. The branches are tested top to bottom and the first match wins. A
        ''' key that matches no branch falls past End If, so no window opens and no error is raised.
        ''' Each test compares the whole string, so "JJ" does not catch "JJprevodky" and "MelneRio"
        ''' does not catch "MelneRioCSV".
        ''' </summary>
        Private Sub ImportIne(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lMostikParams As ObneDor.Fw.Win.MostikParams)
            Dim Volaci As String = lMostikParams.VolaciObjekt.ToString()
            If Volaci = "JJ" Then
                ImportIneJJ(lAplikaciaWin)
            ElseIf Volaci = "JJprevodky" Then
                ImportIneJJprevodky(lAplikaciaWin)
            ElseIf Volaci = "JJGB" Then
                ' The JJGB key is routed to its own handler, which builds ImportIneJJ_GB, a form
                ' type distinct from the one the plain JJ key opens.
                ImportIneJJGB(lAplikaciaWin)
            ElseIf Volaci = "Fenvaria" Then
                ImportIneFenvaria(lAplikaciaWin)
            ElseIf Volaci = "Tallatra" Then
                ImportIneTallatra(lAplikaciaWin)
            ElseIf Volaci = "Obsalia" Then
                ImportIneObsalia(lAplikaciaWin)
            ElseIf Volaci = "EdiObjednavkyDosle" Then
                ImportIneEdiObjednavkyDosle(lAplikaciaWin)
            ElseIf Volaci = "EdiFakturyDosle" Then
                ImportIneEdiFakturyDosle(lAplikaciaWin)
            ElseIf Volaci = "EdiFakturyVystavene" Then
                ImportIneEdiFakturyVystavene(lAplikaciaWin)
            ElseIf Volaci = "PohodaFV" Then
                ' PohodaFV here and PohodaFD further down both end in the ImportInePohoda form.
                ' The two handlers differ only in the code string they pass to it.
                ImportInePohodaFV(lAplikaciaWin)
            ElseIf Volaci = "Money" Then
                ImportIneMoney(lAplikaciaWin)
            ElseIf Volaci = "WelvaTor" Then
                ' WelvaTor and Xstation below are separate keys. WelvaTor opens the TXT form,
                ' while Xstation opens ImportIneXstationWelvaTor.
                ImportIneTxtWelvaTor(lAplikaciaWin)
            ElseIf Volaci = "MelneRio" Then
                ImportIneXmlMelneRio(lAplikaciaWin)
            ElseIf Volaci = "MelneRioCSV" Then
                ImportIneXmlMelneRioCSV(lAplikaciaWin)
            ElseIf Volaci = "ISPadmin" Then
                ImportIneXml_ISPadmin(lAplikaciaWin)
            ElseIf Volaci = "Torravio" Then
                ImportIneTorravio(lAplikaciaWin)
            ElseIf Volaci = "LorvezoFa" Then
                ImportIneXml_LorvezoFa(lAplikaciaWin)
            ElseIf Volaci = "HeliosFD" Then
                ImportIneXml_HeliosFD(lAplikaciaWin)
            ElseIf Volaci = "PohodaFD" Then
                ' Despite the Xml_ prefix in the handler name, this key opens ImportInePohoda with
                ' "PE", not an Xml-named form type.
                ImportIneXml_PohodaFD(lAplikaciaWin)
            ElseIf Volaci = "IsdocFD" Then
                ' This is the only key whose handler chooses between two forms at run time, based
                ' on the shared SOLLEREN setting.
                ImportIneXml_IsdocFD(lAplikaciaWin)
            ElseIf Volaci = "Zatazenka" Then
                ImportIneZatazenka(lAplikaciaWin)
            ElseIf Volaci = "ZatazenkaAlnovel" Then
                ImportIneZatazenkaAlnovel(lAplikaciaWin)
            ElseIf Volaci = "Pelvino" Then
                ImportInePelvino(lAplikaciaWin)
            ElseIf Volaci = "Flox" Then
                ImportIneFlox(lAplikaciaWin)
            ElseIf Volaci = "Cora" Then
                ImportIneCora(lAplikaciaWin)
            ElseIf Volaci = "Superfaktura" Then
                ImportIneSuperfaktura(lAplikaciaWin)
            ElseIf Volaci = "EKS" Then
                ImportIneEKS(lAplikaciaWin)
            ElseIf Volaci = "Pelmevex" Then
                ImportInePelmevex(lAplikaciaWin)
            ElseIf Volaci = "KrosOmega" Then
                ImportIneTxtKrosOmega(lAplikaciaWin)
            ElseIf Volaci = "Oberon" Then
                ImportIneOberon(lAplikaciaWin)
            ElseIf Volaci = "Seldaria" Then
                ImportIneSeldaria(lAplikaciaWin)
            ElseIf Volaci = "Xstation" Then
                ImportIneXstationWelvaTor(lAplikaciaWin)
            ElseIf Volaci = "MRPobjednavka" Then
                ImportIneMrpObjednavka(lAplikaciaWin)
            ElseIf Volaci = "MRPfakturaVystavena" Then
                ImportIneMrpfakturaVystavena(lAplikaciaWin)
            ElseIf Volaci = "ABRAObjednavkyDosle" Then
                ImportIneABRAObjednavky(lAplikaciaWin)
            ElseIf Volaci = "TELRITIAObjednavkyDosle" Then
                ImportIneTELRITIAObjednavky(lAplikaciaWin)
            ElseIf Volaci = "QUALENIAObjednavkyDosle" Then
                ImportIneQUALENIAOjednavky(lAplikaciaWin)
            ElseIf Volaci = "EdifactObjednavkyDosle" Then
                ' The EDIFACT orders key goes to ImportIneEdifactOjednavky. ImportIneEDIFACT,
                ' further down, builds the same form type with identical arguments but is not
                ' reached from this chain.
                ImportIneEdifactOjednavky(lAplikaciaWin)
            ElseIf Volaci = "CYDATOObjednavkyDosle" Then
                ImportIneCYDATOOjednavky(lAplikaciaWin)
            ElseIf Volaci = "Shoptet" Then
                ImportIneShoptet(lAplikaciaWin)
            ElseIf Volaci = "LIRA" Then
                ImportIneLIRA(lAplikaciaWin)
            ElseIf Volaci = "EcosunXmlImportExport" Then
                ' This key calls EcosunXmlImportExport, which opens a combined export and import
                ' form and is not one of the ImportIne handlers.
                EcosunXmlImportExport(lAplikaciaWin)
            ElseIf Volaci = "OBRARELObjednavkyDosle" Then
                ' The OBRAREL key is the last test in the chain. Any key added after it is tested
                ' only when every earlier comparison has failed.
                ImportIneCsvOBRAREL(lAplikaciaWin)
            End If
        End Sub
        ''' <summary>
        ''' Every handler below follows the same pattern. The form is shown modally, and Dispose is
        ''' then called explicitly because a form shown with ShowDialog is only hidden when it
        ''' closes, not disposed. Most forms get "fenrevel" as their second argument; the exceptions are
        ''' marked where they occur.
        ''' </summary>
        Private Sub ImportIneJJ(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneJJ(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneJJprevodky(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneJJprevodky(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneJJGB(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The form type has a _GB suffix, which the handler and key names lack. Keep the two
            ' in step if either is renamed.
            Dim okno As New ImportIneJJ_GB(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneFenvaria(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneFenvaria(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneTallatra(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneTallatra(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneObsalia(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneObsalia(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneTxtWelvaTor(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneTxtWelvaTor(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneXmlMelneRio(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneXmlMelneRio(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        ''' <summary>
        ''' ImportIneCsv_MelneRio is reached only through the exact (case-insensitive) key
        ''' "MelneRioCSV". The plain "MelneRio" key opens the XML form in the handler above.
        ''' </summary>
        Private Sub ImportIneXmlMelneRioCSV(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The "MelneRioCSV" key opens the CSV form, although the method name contains Xml.
            Dim okno As New ImportIneCsv_MelneRio(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneXml_ISPadmin(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneXml_ISPadmin(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneTorravio(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneTorravio(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneLIRA(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The LIRA key opens the TXT variant ImportIneTXT_LIRA. The handler name does not
            ' carry the TXT part.
            Dim okno As New ImportIneTXT_LIRA(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub EcosunXmlImportExport(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The constructor of this form takes only the application object, so it gets neither
            ' the mode string nor the third argument the import forms receive.
            Dim okno As New EcosunXmlExportImportForm(lAplikaciaWin)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneXml_LorvezoFa(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneXml_LorvezoFa(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneXml_HeliosFD(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneXml_HeliosFD(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneXml_PohodaFD(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' This call does not use the usual "fenrevel" argument: the Pohoda form gets "PE" here
            ' and "VE" in ImportInePohodaFV. The code string is the only difference between the
            ' two calls.
            Dim okno As New ImportInePohoda(lAplikaciaWin, "PE", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        ''' <summary>
        ''' The shared application setting SOLLEREN picks which ISDOC form opens. Both forms receive the
        ''' same arguments.
        ''' </summary>
        Private Sub ImportIneXml_IsdocFD(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' Only an exact True opens the Solleren variant; any other value falls through to the
            ' standard ISDOC form.
            If lAplikaciaWin.AplikaciaData.SpolocneAppData.SOLLEREN = True Then
                ' Solleren branch. It uses the same "fenrevel" and Nothing arguments as the
                ' standard branch, so only the form type differs.
                Dim okno As New ImportIneXml_IsdocFdSolleren(lAplikaciaWin, "fenrevel", Nothing)
                okno.ShowDialog()
                okno.Dispose()
            Else
                Dim okno As New ImportIneXml_IsdocFD(lAplikaciaWin, "fenrevel", Nothing)
                okno.ShowDialog()
                okno.Dispose()
            End If
        End Sub
        Private Sub ImportIneZatazenka(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneZatazenka(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneZatazenkaAlnovel(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneZatazenkaAlnovel(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneEdiObjednavkyDosle(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneEdiObjednavkyDosle(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneEDIFACT(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' This handler builds ImportIneEDIFACTobjednavky, the same form type and arguments
            ' that ImportIneEdifactOjednavky uses for the EdifactObjednavkyDosle key.
            Dim okno As New ImportIneEDIFACTobjednavky(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneEdiFakturyDosle(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneEdiFakturyDosle(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneEdiFakturyVystavene(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneEdiFakturyVystavene(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportInePohodaFV(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' Counterpart of ImportIneXml_PohodaFD: the same ImportInePohoda form type, but with
            ' "VE" instead of "PE" as the second argument.
            Dim okno As New ImportInePohoda(lAplikaciaWin, "VE", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneMoney(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneMoney(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportInePelvino(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportInePelvino(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneEKS(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneEKS(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportInePelmevex(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The Pelmevex key opens the CSV form type ImportIneCsv_Pelmevex. The Csv part appears
            ' only in the form's name.
            Dim okno As New ImportIneCsv_Pelmevex(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneSeldaria(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneSeldaria(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneXstationWelvaTor(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' Reached by the "Xstation" key, not by "WelvaTor". The two keys open different form
            ' types.
            Dim okno As New ImportIneXstationWelvaTor(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneMrpObjednavka(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneMrpObjednavka(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneMrpfakturaVystavena(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The handler name is spelled with a lowercase "f" and the form type with an uppercase
            ' "F". Under Option Compare Text only string comparisons ignore case, while
            ' identifiers are matched by the language rules.
            Dim okno As New ImportIneMrpFakturaVystavena(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneShoptet(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneShoptet(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneTxtKrosOmega(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneTxtKrosOmega(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneCsvOBRAREL(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneCsvOBRAREL(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneOberon(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The Oberon key opens ImportIneXMLOberon, whose name carries an XML part that the key
            ' and handler do not.
            Dim okno As New ImportIneXMLOberon(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneFlox(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneFlox(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneCora(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneCora(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneSuperfaktura(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            Dim okno As New ImportIneSuperfaktura(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneABRAObjednavky(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The ABRA orders key opens the XML form ImportIneXml_ABRA with the standard
            ' "fenrevel" argument.
            Dim okno As New ImportIneXml_ABRA(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneTELRITIAObjednavky(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The TELRITIA orders key opens ImportIneXML_TELRITIA. Its name uses uppercase XML,
            ' unlike the Xml_ prefix of the neighbouring forms.
            Dim okno As New ImportIneXML_TELRITIA(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneQUALENIAOjednavky(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' The QUALENIA orders key opens the XML form ImportIneXml_QUALENIA with the standard
            ' arguments.
            Dim okno As New ImportIneXml_QUALENIA(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub

        Private Sub ImportIneEdifactOjednavky(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' This handler serves the EdifactObjednavkyDosle key and follows the modal show and
            ' Dispose pattern.
            Dim okno As New ImportIneEDIFACTobjednavky(lAplikaciaWin, "fenrevel", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub
        Private Sub ImportIneCYDATOOjednavky(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' Unlike most import forms, this one receives "OD" rather than "fenrevel" as its second
            ' argument.
            Dim okno As New ImportIneXml_CYDATO(lAplikaciaWin, "OD", Nothing)
            okno.ShowDialog()
            okno.Dispose()
        End Sub


        Private Sub ShowGodMode(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lMostikParams As ObneDor.Fw.Win.MostikParams)
            ' The GodMode form is built from the application object alone. It runs modally and is
            ' disposed once its modal session ends.
            Dim fe As New GodMode(lAplikaciaWin)
            fe.ShowDialog()
            fe.Dispose()
        End Sub

        ''' <summary>
        ''' Opens the ZALDENIA document import window modally.
        ''' </summary>
        Private Sub ImportDokladovZALDENIA(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            ' Unlike the ImportIne handlers, this window is constructed from the application
            ' object alone, without a mode string or third argument.
            Dim okno As New OknoImportZALDENIA(lAplikaciaWin)
            okno.ShowDialog()


            Dim param As New Fw.Win.MostikParams()

        End Sub

        ''' <summary>
        ''' Only param.VolaciObjekt reaches the calculation form; no other MostikParams member is
        ''' forwarded. Because that member is read before the form exists, param must not be
        ''' Nothing.
        ''' </summary>
        Private Sub GenerujZapozicky(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal param As Fw.Win.MostikParams)
            Dim frm As New ObneDor.EcoSun.Win.Fenrevel.FormVypocetZapozicek(lAplikaciaWin, param.VolaciObjekt)
            frm.ShowDialog()
            frm.Dispose()
            Dim noveParams As New Fw.Win.MostikParams()
        End Sub

        Private Sub StavZapozicky(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal param As Fw.Win.MostikParams)
            ' Unlike GenerujZapozicky, this handler passes the whole MostikParams object to
            ' FormZapozicky, together with a fixed True as the third argument.
            Dim frm As New ObneDor.EcoSun.Win.Fenrevel.FormZapozicky(lAplikaciaWin, param, True)
            frm.ShowDialog()
            frm.Dispose()
            Dim noveParams As New Fw.Win.MostikParams()
        End Sub
        ''' <summary>
        ''' Vrati instanciu tlacioveho objektu
        ''' </summary>
        ''' <param name="lAplikaciaWin">Instancia aplikacie</param>
        ''' <param name="lMostikParams">parametre volania mostika</param>
        Private Sub DajTlacaObjek(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lMostikParams As ObneDor.Fw.Win.MostikParams)
            ' Lazy creation: one print object per MostikWinFenrevelDll instance. Only the first call's
            ' lAplikaciaWin is bound into it; later calls ignore their application argument and
            ' return the cached object.
            If _TlacakObjektFenrevel Is Nothing Then
                _TlacakObjektFenrevel = New TlacakObjektFenrevel(Nothing, 0, "", lAplikaciaWin)
            End If
            ' The result goes back through lMostikParams.VolaciObjekt and overwrites whatever the
            ' caller put there. A second call on the same instance returns the very same print
            ' object, so callers share one instance and any state it holds.
            lMostikParams.VolaciObjekt = _TlacakObjektFenrevel
        End Sub


    End Class

End Namespace
