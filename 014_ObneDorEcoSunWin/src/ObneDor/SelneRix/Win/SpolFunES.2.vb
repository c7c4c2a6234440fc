' Generates follow-up documents from a tDokladCP or tDokladCD and prints the results, and prints
' tDokladPE documents from configured print parameters. Option Compare Text makes the `=` string
' comparisons in this file culture-aware and case-insensitive. Both generators share one flow:
' warn about documents already generated from the source, call the source object's own Vytvor…
' method, then print through a temporary uPanelGrid. That grid borrows the caller's oAplikaciaWin
' and Uow. The outcome is reported through DajOznam. VytlacDokladPE picks its print action from
' the key mode, the configured parameters and an optional PDF path, then hands off to VolajTlacak.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data.Esw


Namespace Global.ObneDor.EcoSun.Win

Partial Public Module SpolFunES

    ''' <summary>
    ''' Returns Nothing if the user declines the repeat warning or VlastnyBU is missing. Otherwise
    ''' it returns whatever the chosen generator produced, which is Nothing when generation failed
    ''' or the type matches no case. Even in those two cases the Pelmevex status step at the end
    ''' still runs.
    ''' </summary>
    Public Function VytvorDokladzCP(ByVal editdoklad As tDokladCP, lUpanelGrid As uPanelGrid,
                                    ByVal VybranyTypDokladu As eVytvoritTypDokladu,
                                    ByVal VybranySklad As Data.tSklad) As tDoklad

        '-- kontroly, co už bolo vygenerované
        '-------------------------------------
        Dim Doklad As tDoklad = Nothing
        Dim Cpcd As tDokladCP = editdoklad
        ' Both checks set this one flag so that a single Yn dialog covers PF/OBJD and FA/DL
        ' together. When both already exist, the two messages are joined by a newline.
        Dim uzBolaVygenerovanaPFAlebo_OBJD As Boolean = False
        Dim Sprava As String = ""
        If Cpcd.SuvisiacaODPF IsNot Nothing Then
            ' The PF flag on the related tDokladOPF decides whether CisloPF or CisloOBJ is quoted.
            If CType(Cpcd.SuvisiacaODPF, tDokladOPF).PF Then
                Sprava = "Z cenovej ponuky už bola vygenerovaná PFA " & CType(Cpcd.SuvisiacaODPF, tDokladOPF).CisloPF.ToString
            Else
                Sprava = "Z cenovej ponuky už bola vygenerovaná OBJD " & CType(Cpcd.SuvisiacaODPF, tDokladOPF).CisloOBJ.ToString
            End If
            uzBolaVygenerovanaPFAlebo_OBJD = True
        End If

        If Cpcd.SuvisiacaFA IsNot Nothing Then
            If uzBolaVygenerovanaPFAlebo_OBJD Then
                Sprava = Sprava + vbNewLine
            End If
            ' The label and number come from the type selected now, not from the stored document.
            ' Selecting Dodak quotes Cislo, and any other type quotes CisloFa.
            If VybranyTypDokladu = eVytvoritTypDokladu.Dodak Then
                Sprava = Sprava + "Z cenovej ponuky už bol vygenerovaný DL " & Cpcd.SuvisiacaFA.Cislo.ToString
            Else
                Sprava = Sprava + "Z cenovej ponuky už bola vygenerovaná FA " & Cpcd.SuvisiacaFA.CisloFa.ToString
            End If
            uzBolaVygenerovanaPFAlebo_OBJD = True
        End If
        If uzBolaVygenerovanaPFAlebo_OBJD Then
            ' Answering no stops before anything is generated or checked further.
            If Info.Yn(Sprava, "Pokračovať?") = False Then
                Return Nothing
            End If
        End If

        '-- DODAVATELSKÁ FA
        '---------------------
        If editdoklad.VlastnyBU Is Nothing Then
            ' This check runs after the repeat confirmation, so the user can confirm and still be
            ' stopped here.
            Info.Vystraha("Aby bolo možné vygenerovať doklad, musí mať cenová ponuka zadaný vlastný bankový účet")
            Return Nothing
        End If

        ' These start as the failure state. Each branch overwrites them only when its generator
        ' returns an object, so DajOznam shows lOznam as a warning otherwise.
        Dim jeOK As Boolean = False
        Dim lOznam As String = "Nastala chyba pri generovaní"

        Select Case VybranyTypDokladu
            Case Is = eVytvoritTypDokladu.Objednavka_PF
                ' True requests the PF variant from VytvorOBJD; the Objednavku branch passes
                ' False.
                Dim OpfS As tDokladOPF = Cpcd.VytvorOBJD(True, VybranySklad)
                Doklad = OpfS
                If OpfS IsNot Nothing Then
                    jeOK = True
                    lOznam = "Vygenerovaná PF " + OpfS.CisloPF.ToString + " " + OpfS.Organizacia.Nazov
                    Dim UpgODPFV As uPanelGrid = Nothing
                    ' The temporary grid exists only to carry print context: the caller's
                    ' application object and unit of work, plus the substitute type name, default
                    ' option and object type that the print routine reads.
                    UpgODPFV = New uPanelGrid
                    UpgODPFV.oAplikaciaWin = lUpanelGrid.oAplikaciaWin
                    UpgODPFV.Uow = lUpanelGrid.Uow
                    UpgODPFV.NahradnyTypPreTlacak = "uPanelGridODPFV"
                    UpgODPFV.defVolbaTlacak = 161
                    UpgODPFV.PomObjectType = GetType(tDokladODPFV)
                    ' The PF branch prints with coTlac 2 and then 1; the Objednavku branch below
                    ' makes only the coTlac 2 call.
                    VytlacDokladODPFV(2, eTlacCezKlaves.Ziadny, UpgODPFV, OpfS)
                    VytlacDokladODPFV(1, eTlacCezKlaves.Ziadny, UpgODPFV, OpfS)
                    DajOznam(jeOK, lOznam)
                Else
                    DajOznam(jeOK, lOznam)
                End If

            Case Is = eVytvoritTypDokladu.Objednavku
                Dim OpfS As tDokladOPF = Cpcd.VytvorOBJD(False, VybranySklad)
                Doklad = OpfS
                If OpfS IsNot Nothing Then
                    jeOK = True
                    lOznam = "Vygenerovaná OBJ " + OpfS.CisloOBJ.ToString + " " + OpfS.Organizacia.Nazov
                    Dim UpgODPFV As uPanelGrid = Nothing
                    UpgODPFV = New uPanelGrid
                    UpgODPFV.oAplikaciaWin = lUpanelGrid.oAplikaciaWin
                    UpgODPFV.Uow = lUpanelGrid.Uow
                    UpgODPFV.NahradnyTypPreTlacak = "uPanelGridODPFV"
                    UpgODPFV.defVolbaTlacak = 161
                    UpgODPFV.PomObjectType = GetType(tDokladODPFV)
                    VytlacDokladODPFV(2, eTlacCezKlaves.Ziadny, UpgODPFV, OpfS)

                    DajOznam(jeOK, lOznam)
                Else
                    DajOznam(jeOK, lOznam)
                End If

            Case Is = eVytvoritTypDokladu.Fakturu, eVytvoritTypDokladu.Dodak, eVytvoritTypDokladu.Dodak_FA
                ' Integer Nothing is 0, so Typ starts at 0. The three Ifs map Dodak to 0, Dodak_FA
                ' to 1 and Fakturu to 2. For example, Fakturu passes Typ 2 to VytvorVE.
                Dim Typ As Integer = Nothing
                If VybranyTypDokladu = eVytvoritTypDokladu.Dodak Then Typ = 0
                If VybranyTypDokladu = eVytvoritTypDokladu.Dodak_FA Then Typ = 1
                If VybranyTypDokladu = eVytvoritTypDokladu.Fakturu Then Typ = 2

                Dim Vefak As tDokladVE = Cpcd.VytvorVE(VybranySklad, Typ)
                Doklad = Vefak
                If Vefak IsNot Nothing Then
                    jeOK = True
                    ' The message quotes only Cislo for Dodak, both CisloFa and Cislo for
                    ' Dodak_FA, and only CisloFa for Fakturu.
                    If VybranyTypDokladu = eVytvoritTypDokladu.Dodak Then
                        lOznam = "Vygenerovaný DL " + Vefak.Cislo.ToString + " na " + Vefak.Organizacia.Nazov
                    ElseIf VybranyTypDokladu = eVytvoritTypDokladu.Dodak_FA Then
                        lOznam = "Vygenerovaná FA " + Vefak.CisloFa.ToString + ", DL " + Vefak.Cislo.ToString + " na " + Vefak.Organizacia.Nazov
                    ElseIf VybranyTypDokladu = eVytvoritTypDokladu.Fakturu Then
                        lOznam = "Vygenerovaná FA " + Vefak.CisloFa.ToString + " na " + Vefak.Organizacia.Nazov

                    End If
                    Dim Upg As uPanelGrid = Nothing
                    Upg = New uPanelGrid
                    Upg.oAplikaciaWin = lUpanelGrid.oAplikaciaWin
                    Upg.Uow = lUpanelGrid.Uow
                    Upg.NahradnyTypPreTlacak = "uPanelGridVe"
                    Upg.defVolbaTlacak = 132
                    Upg.PomObjectType = GetType(tDokladVE)
                    ' Three print passes run in the order coTlac 1, 3, 2, all without a PDF path.
                    ' A fourth pass with coTlac 1 follows only when a PDF path is configured.
                    VytlacDokladVE(1, eTlacCezKlaves.Ziadny, Upg, Vefak, Nothing, False, False, 132)
                    VytlacDokladVE(3, eTlacCezKlaves.Ziadny, Upg, Vefak, Nothing, False, False, 132)
                    VytlacDokladVE(2, eTlacCezKlaves.Ziadny, Upg, Vefak, Nothing, False, False, 132)

                    ' The path is read from the GlobalOasis settings reached through the caller's
                    ' Uow. A non-empty value adds one extra VytlacDokladVE call that receives it.
                    Dim CestaPreGenerovaniePDF As String = lUpanelGrid.Uow.AplikaciaData.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF
                    If CestaPreGenerovaniePDF.IsNotEmpty Then
                        VytlacDokladVE(1, eTlacCezKlaves.Ziadny, Upg, Vefak, CestaPreGenerovaniePDF, False, False, 132)
                    End If

                    DajOznam(jeOK, lOznam)
                Else
                    DajOznam(jeOK, lOznam)
                End If
        End Select

        ' Only with the Pelmevex flag: Cpcd.Stav is set to the first tStavCPCD whose Popis is
        ' "Schvalená", and editdoklad.Uow is committed. If no such state exists, FirstOrDefault
        ' yields Nothing and Stav is set to Nothing. The commit also saves any other pending
        ' changes in that unit of work.
        If editdoklad.oAplikaciaData.SpolocneAppData.Pelmevex Then
            Dim q = New XPQuery(Of tStavCPCD)(editdoklad.Uow)
            Dim StavOK = (From s In q
                         Where s.Popis = "Schvalená").FirstOrDefault
            Cpcd.Stav = StavOK
            editdoklad.Uow.CommitChanges
        End If

        Return Doklad
    End Function


    ''' <summary>
    ''' Follows the same flow as VytvorDokladzCP but for tDokladCD. Only SuvisiacaOVPF is checked
    ''' for earlier output, there is no VlastnyBU check and no status update, and nothing is
    ''' returned to the caller.
    ''' </summary>
    Public Sub VytvorDokladzCD(ByVal editdoklad As tDokladCD, lUpanelGrid As uPanelGrid, ByVal VybranyTypDokladu As eVytvoritTypDokladu,
                               ByVal VybranySklad As Data.tSklad)
        '-- DODAVATELSKÝ DOKLAD
        '---------------------
        Dim tCD As tDokladCD = editdoklad
        ' Reload runs before the checks so they read the reloaded state of the object; `?.` skips
        ' the call when editdoklad is Nothing.
        editdoklad?.Reload
        '-- kontroly, co už bolo vygenerované
        '-------------------------------------
        Dim uzBolaVygenerovanaPFAlebo_OBJV As Boolean = False
        Dim Sprava As String = ""
        If tCD.SuvisiacaOVPF IsNot Nothing Then
            If CType(tCD.SuvisiacaOVPF, tDokladOPF).PF Then
                Sprava = "Z cenového dopytu už bola vygenerovaná PFA " & CType(tCD.SuvisiacaOVPF, tDokladOPF).CisloPF.ToString
            Else
                Sprava = "Z cenového dopytu už bola vygenerovaná OBJV " & CType(tCD.SuvisiacaOVPF, tDokladOPF).CisloOBJ.ToString
            End If
            uzBolaVygenerovanaPFAlebo_OBJV = True
        End If
        If uzBolaVygenerovanaPFAlebo_OBJV Then
            ' Declining leaves without generating anything.
            If Info.Yn(Sprava, "Pokračovať?") = False Then
                Return
            End If
        End If

        Dim jeOK As Boolean = False
        Dim lOznam As String = "Nastala chyba pri generovaní"

        Select Case VybranyTypDokladu
            Case Is = eVytvoritTypDokladu.Objednavka_PF
                ' In both order branches, a single VytlacDokladOVPFD call prints the result.
                Dim OpfS As tDokladOPF = tCD.VytvorOBJV(True, VybranySklad)
                If OpfS IsNot Nothing Then
                    jeOK = True
                    lOznam = "Vygenerovaná PF " + OpfS.CisloPF.ToString + " " + OpfS.Organizacia.Nazov
                    Dim UpgODPFV As uPanelGrid = Nothing
                    UpgODPFV = New uPanelGrid
                    UpgODPFV.oAplikaciaWin = lUpanelGrid.oAplikaciaWin
                    UpgODPFV.Uow = lUpanelGrid.Uow
                    UpgODPFV.NahradnyTypPreTlacak = "uPanelGridODPFV"
                    UpgODPFV.defVolbaTlacak = 161
                    UpgODPFV.PomObjectType = GetType(tDokladODPFV)
                    VytlacDokladOVPFD(eTlacCezKlaves.Ziadny, UpgODPFV, OpfS)
                    DajOznam(jeOK, lOznam)

                Else
                    DajOznam(jeOK, lOznam)
                End If
            Case Is = eVytvoritTypDokladu.Objednavku
                Dim OpfS As tDokladOPF = tCD.VytvorOBJV(False, VybranySklad)
                If OpfS IsNot Nothing Then
                    jeOK = True
                    lOznam = "Vygenerovaná OBJ " + OpfS.CisloOBJ.ToString + " " + OpfS.Organizacia.Nazov
                    Dim UpgODPFV As uPanelGrid = Nothing
                    UpgODPFV = New uPanelGrid
                    UpgODPFV.oAplikaciaWin = lUpanelGrid.oAplikaciaWin
                    UpgODPFV.Uow = lUpanelGrid.Uow
                    ' Unlike the PF branch above, which keeps the ODPFV print settings, the plain
                    ' order branch points the grid at OVPFD.
                    UpgODPFV.NahradnyTypPreTlacak = "uPanelGridOVPFD"
                    UpgODPFV.defVolbaTlacak = 161
                    UpgODPFV.PomObjectType = GetType(tDokladOVPFD)
                    VytlacDokladOVPFD(eTlacCezKlaves.Ziadny, UpgODPFV, OpfS)
                    DajOznam(jeOK, lOznam)
                Else
                    DajOznam(jeOK, lOznam)
                End If

            Case Is = eVytvoritTypDokladu.Fakturu, eVytvoritTypDokladu.Dodak, eVytvoritTypDokladu.Dodak_FA
                Dim Typ As Integer = Nothing
                ' Same mapping as in VytvorDokladzCP: Dodak gives 0, Dodak_FA gives 1, Fakturu
                ' gives 2, and 0 is the default.
                If VybranyTypDokladu = eVytvoritTypDokladu.Dodak Then Typ = 0
                If VybranyTypDokladu = eVytvoritTypDokladu.Dodak_FA Then Typ = 1
                If VybranyTypDokladu = eVytvoritTypDokladu.Fakturu Then Typ = 2

                Dim Vefak As tDokladVE = tCD.VytvorVE(VybranySklad, Typ)
                If Vefak IsNot Nothing Then
                    jeOK = True
                    lOznam = "Vygenerovaná FA " + Vefak.CisloFa.ToString + " " + Vefak.Organizacia.Nazov
                    Dim Upg As uPanelGrid = Nothing
                    Upg = New uPanelGrid
                    Upg.oAplikaciaWin = lUpanelGrid.oAplikaciaWin
                    Upg.Uow = lUpanelGrid.Uow
                    Upg.NahradnyTypPreTlacak = "uPanelGridVe"
                    Upg.defVolbaTlacak = 132
                    Upg.PomObjectType = GetType(tDokladVE)
                    ' Same print sequence as for the price offer: coTlac 1, 3, 2, then coTlac 1
                    ' with the PDF path when one is configured.
                    VytlacDokladVE(1, eTlacCezKlaves.Ziadny, Upg, Vefak, Nothing, False, False, 132)
                    VytlacDokladVE(3, eTlacCezKlaves.Ziadny, Upg, Vefak, Nothing, False, False, 132)
                    VytlacDokladVE(2, eTlacCezKlaves.Ziadny, Upg, Vefak, Nothing, False, False, 132)

                    Dim CestaPreGenerovaniePDF As String = lUpanelGrid.Uow.AplikaciaData.Nastavenia.GlobalOasis.CestaPreGenerovaniePDF
                    If CestaPreGenerovaniePDF.IsNotEmpty Then
                        VytlacDokladVE(1, eTlacCezKlaves.Ziadny, Upg, Vefak, CestaPreGenerovaniePDF, False, False, 132)
                    End If
                    DajOznam(jeOK, lOznam)
                Else
                    DajOznam(jeOK, lOznam)
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Success messages go to Info.Oznam and failures to Info.Vystraha, so the same text field
    ''' serves both outcomes.
    ''' </summary>
    Private Sub DajOznam(ByVal JeOk As Boolean, ByVal lText As String)
        If JeOk Then
            Info.Oznam(lText)
        Else
            Info.Vystraha(lText)
        End If
    End Sub

    ''' <summary>
    ''' coTlacNastFrmObj2 prints the given document as a delivery note, and coTlacNastFrmObj20
    ''' prints the rows selected in the grid. Any other coTlac loads no parameters and so returns
    ''' early unless a PDF path is supplied.
    ''' </summary>
    Public Sub VytlacDokladPE(ByVal coTlac As Integer, ByVal zKlavesy As eTlacCezKlaves,
                                ByVal lupanelgrid As uPanelGrid,
                                ByVal EditDoklad As tDokladPE,
                                Optional ByVal CestaPreGenerovaniePDF As String = Nothing)

        Dim lParTlacak As New paramPreTlacak
        Dim TlacitPfkaDlKopie As Boolean = False
        Dim DajCisloReportuVstup As Boolean = False
        Dim TlacRpt As Integer = 0
        Dim CisloRpt As Integer = 341
        Dim ParamTlacDokladPE As tParTlacDokladPEDL = Nothing


        ' The null-conditional chain returns when the grid, its oAplikaciaWin or that object's
        ' AplikaciaData is missing. The next line then fills the grid's oAplikaciaData from the
        ' same source if it is empty.
        If lupanelgrid?.oAplikaciaWin?.AplikaciaData Is Nothing Then
            Return
        End If
        If lupanelgrid.oAplikaciaData Is Nothing Then lupanelgrid.oAplikaciaData = lupanelgrid.oAplikaciaWin.AplikaciaData

        lParTlacak.coRobit = 4

        '-- nevolat pre info list
        If (coTlac = coTlacNastFrmObj2) Or (coTlac = coTlacNastFrmObj20) Then
            ' Print parameters are loaded only for the two coTlac values handled at the end; other
            ' values leave ParamTlacDokladPE as Nothing.
            ParamTlacDokladPE = lupanelgrid.oAplikaciaWin.AplikaciaData.Nastavenia.NastFenrevelTlacParam.ParamTlacDokladPEDL
        End If

        If ParamTlacDokladPE Is Nothing AndAlso String.IsNullOrEmpty(CestaPreGenerovaniePDF) Then
            '-- ak nemam definovany svoj typ tlace a zaroven nemam definovane zatrhnutie systemovych dokladov => koniec
            Return
        End If

        If zKlavesy = eTlacCezKlaves.Klaves Then
            ' Key-triggered prints take their action from the key-specific setting and open the
            ' export result; the Alt variant below uses its own setting.
            lParTlacak.coRobit = ParamTlacDokladPE.CoTlacDokladPoKlavese
            lParTlacak.OtvaratExportTlace = True
        ElseIf zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
            lParTlacak.coRobit = ParamTlacDokladPE.CoTlacDokladPoAltKlavese
            lParTlacak.OtvaratExportTlace = True
        Else
            ' A PDF path overrides the configured action. Pririlio exports the PDF, and every
            ' other setup sends it by email.
            If CestaPreGenerovaniePDF.IsNotEmpty Then
                If lupanelgrid.oAplikaciaWin.AplikaciaData.SpolocneAppData.Pririlio Then
                    lParTlacak.coRobit = MenuRobitExportPDF '7
                Else
                    lParTlacak.coRobit = MenuRobOdoslatEmailComboPDF '6
                End If
            Else
                ' Without a PDF path, the action configured for printing after issue is used.
                lParTlacak.coRobit = ParamTlacDokladPE.CoTlacDokladPoVystaveni
            End If

            ' This test reads the configured value even when a PDF path has replaced coRobit
            ' above, but the path itself prevents the early exit.
            If ParamTlacDokladPE.CoTlacDokladPoVystaveni = 0 AndAlso String.IsNullOrEmpty(CestaPreGenerovaniePDF) Then
                '-- citaj definovany parameter je nulovy   a nie je naplnena cesta na generovanie PDF => skonci
                Return
            End If
            ' In the non-key path, a missing document ends the call, and under coTlacNastFrmObj2
            ' so does a document that is not DL. Both exits are silent, so the warning further
            ' down appears only for key-triggered prints.
            lParTlacak.ObjectKonkretnejTlace = EditDoklad
            If EditDoklad Is Nothing Then
                Return
            Else
                If coTlac = coTlacNastFrmObj2 Then
                    If Not EditDoklad.DL Then
                        Return
                    End If
                End If
            End If
        End If

        ' Copy count and copy merging always come from the loaded parameters.
        lParTlacak.PocetKopii = ParamTlacDokladPE.PocetKopiiTlacenychDokladov
        lParTlacak.ZjednotitKopie = ParamTlacDokladPE.ZjednotitKopie

        If TlacitPfkaDlKopie Then
            lParTlacak.RozhodovaciParameter = 1
            lParTlacak.PocetKopii = 1
        End If
        ' A delivery note prints only the chosen object. Its report number comes from
        ' DajCisloReportu, given the document type's Report with 341 as the second argument, and
        ' the call is made for the Wpf application type.
        If coTlac = coTlacNastFrmObj2 Then
            If (Not EditDoklad Is Nothing) AndAlso (EditDoklad.DL) Then
                lParTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.VybraneObjekty
                TlacRpt = DajCisloReportu(EditDoklad.Typ.Report, 341, lParTlacak)
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, TlacRpt, lParTlacak, eAplikaciaTyp.Wpf)
            Else
                If zKlavesy = eTlacCezKlaves.Klaves OrElse zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
                    Info.Vystraha("Nie je možná tlač, doklad nie je dodací list")
                End If
            End If
        ElseIf coTlac = coTlacNastFrmObj20 Then
            ' At least one selected grid row is required; those rows are printed with report 341
            ' directly, with no DajCisloReportu lookup.
            If lupanelgrid.GridView.SelectedRowsCount > 0 Then
                '-- treba zobrat  na obrazovke vybrane polozky
                lParTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.VybraneZaznamyGridu
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, 341, lParTlacak, eAplikaciaTyp.Wpf)
            Else
                Info.Vystraha("Žiadne vybrané záznamy dodacích listov!")
            End If
        End If

    End Sub

End Module

End Namespace
