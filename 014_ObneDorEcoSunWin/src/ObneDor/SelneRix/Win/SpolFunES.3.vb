' Chooses print settings and a report number for several document kinds, fills a paramPreTlacak
' with them and passes it to VolajTlacak on the panel's application window. Each routine follows
' the same steps: start with a Dialog action, then pick the action from the settings set for the
' trigger (a key, Alt plus a key, or none, meaning after issue). It then copies the copy count and
' ZjednotitKopie, checks that the document fits, and prints either the current record or all
' selected grid rows. DajCisloReportu lets a document type's report string override the report
' number. VytlacDokladVE also honours a PDF output path and then calls
' PridajVygenerovanySuborDoPrilohDokladu with the path that ended up on the parameters.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Partial Public Module SpolFunES


#Region "FENREVEL"

    ''' <summary>
    ''' Modes 1 and 10 use the FA settings (single record or bulk), 2 and 20 use the DL settings, 3
    ''' and 33 are issue-time variants of 1, and 333 only opens a settings dialog. A non-empty
    ''' CestaPreGenerovaniePDF keeps the routine going even when no settings set was selected, and
    ''' turns the action into an export. pDefaultCisloReportu is the report used when no language
    ''' set changes it.
    ''' </summary>
    Public Sub VytlacDokladVE(ByVal coTlac As Int32,
                              ByVal zKlavesy As eTlacCezKlaves,
                              ByVal lupanelgrid As uPanelGrid,
                              ByVal EditDoklad As tDokladVE,
                              Optional CestaPreGenerovaniePDF As String = Nothing,
                              Optional nanutitEditDokladAjAkZKlavesy As Boolean = False,
                              Optional vynutitDefVolbaTlacakZPanelu As Boolean = False,
                              Optional pDefaultCisloReportu As Integer = 132)
        Dim paramtlaceveporta As New paramPreTlacak
        ' Set only by modes 3 and 33. Later it forces RozhodovaciParameter to 1 and the copy count
        ' to 1.
        Dim ideNieOstanneVytvarajemFakturu As Boolean = False
        Dim likvidacnyVytvaranyTypZformulara As Boolean = False
        Dim cisloReportu As Integer
        ' Overwritten by whichever language set is selected below, so the default survives only
        ' when none is selected or in modes 2 and 20.
        Dim cisloReportuVstupny As Integer = pDefaultCisloReportu
        Dim lParamTlacDokladFA As tParTlacDokladFADL = Nothing
        Dim mParamTlacDokladFA As tParTlacDokladFADL = Nothing

        ' Without the window's data every later cast would fail, so the routine quietly does
        ' nothing.
        If lupanelgrid?.oAplikaciaWin?.AplikaciaData Is Nothing Then Exit Sub
        ' The casts to AplikaciaDataSelnerix below read oAplikaciaData, so it is filled from the
        ' window first.
        If lupanelgrid.oAplikaciaData Is Nothing Then lupanelgrid.oAplikaciaData = lupanelgrid.oAplikaciaWin.AplikaciaData

        ' Both codes are folded into mode 1 so they share its path. Only 3 also makes printing
        ' depend on TlacitPoVystaveniLikvidacny further down.
        If coTlac = 3 Or coTlac = 33 Then 'vystavenie likvidment je už automatické po vystavení dokladu 
            If coTlac = 3 Then likvidacnyVytvaranyTypZformulara = True
            ideNieOstanneVytvarajemFakturu = True
            coTlac = 1
        End If

        ' Returns before any settings are read, so nothing else in this routine applies to 333.
        If coTlac = 333 Then 'prednastavenie
            paramtlaceveporta.coRobit = eTypCoTlacak.Dialog
            lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, 142, paramtlaceveporta, eAplikaciaTyp.Win)
            Exit Sub
        End If

        paramtlaceveporta.coRobit = eTypCoTlacak.Dialog
        If coTlac = 1 Or coTlac = 10 Then
            ' Seven settings sets are read: the base set and six per-language variants. The checks
            ' below pick one of them together with its report number.
            mParamTlacDokladFA = CType(lupanelgrid.oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA
            Dim mParamTlacDokladFA_ZM = CType(lupanelgrid.oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_ZM
            Dim mParamTlacDokladFA_EN = CType(lupanelgrid.oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_EN
            Dim mParamTlacDokladFA_CZ = CType(lupanelgrid.oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_CZ
            Dim mParamTlacDokladFA_DE = CType(lupanelgrid.oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_DE
            Dim mParamTlacDokladFA_HU = CType(lupanelgrid.oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_HU
            Dim mParamTlacDokladFA_RO = CType(lupanelgrid.oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladFA_RO

            ' The checks run in a fixed order and each enabled one overwrites the previous choice,
            ' so the last enabled set wins. Example: if both EN and DE are enabled for a key
            ' press, DE is checked later, so report 137 is used. CZ is checked last and so beats
            ' all the others.
            If zKlavesy = eTlacCezKlaves.Klaves Then
                If mParamTlacDokladFA.CoTlacDokladPoKlavese Then lParamTlacDokladFA = mParamTlacDokladFA : cisloReportuVstupny = 132
                If mParamTlacDokladFA_ZM.CoTlacDokladPoKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_ZM : cisloReportuVstupny = 135
                If mParamTlacDokladFA_EN.CoTlacDokladPoKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_EN : cisloReportuVstupny = 136
                If mParamTlacDokladFA_DE.CoTlacDokladPoKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_DE : cisloReportuVstupny = 137
                If mParamTlacDokladFA_HU.CoTlacDokladPoKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_HU : cisloReportuVstupny = 138
                If mParamTlacDokladFA_RO.CoTlacDokladPoKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_RO : cisloReportuVstupny = 145
                If mParamTlacDokladFA_CZ.CoTlacDokladPoKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_CZ : cisloReportuVstupny = 146
            End If

            ' Same last-wins rule as for a plain key, but driven by the Alt-key flags.
            If zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
                If mParamTlacDokladFA.CoTlacDokladPoAltKlavese Then lParamTlacDokladFA = mParamTlacDokladFA : cisloReportuVstupny = 132
                If mParamTlacDokladFA_ZM.CoTlacDokladPoAltKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_ZM : cisloReportuVstupny = 135
                If mParamTlacDokladFA_EN.CoTlacDokladPoAltKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_EN : cisloReportuVstupny = 136
                If mParamTlacDokladFA_DE.CoTlacDokladPoAltKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_DE : cisloReportuVstupny = 137
                If mParamTlacDokladFA_HU.CoTlacDokladPoAltKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_HU : cisloReportuVstupny = 138
                If mParamTlacDokladFA_RO.CoTlacDokladPoAltKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_RO : cisloReportuVstupny = 145
                If mParamTlacDokladFA_CZ.CoTlacDokladPoAltKlavese Then lParamTlacDokladFA = mParamTlacDokladFA_CZ : cisloReportuVstupny = 146
            End If

            If zKlavesy = eTlacCezKlaves.Ziadny Then
                ' AndAlso binds tighter than OrElse, so a set is taken when its after-issue action
                ' is not Nikam, or when forcing is on and the panel's defVolbaTlacak equals that
                ' set's report number. The same last-wins order applies here.
                If mParamTlacDokladFA.CoTlacDokladPoVystaveni <> eTypCoTlacak.Nikam OrElse vynutitDefVolbaTlacakZPanelu AndAlso lupanelgrid.defVolbaTlacak = 132 Then
                    lParamTlacDokladFA = mParamTlacDokladFA
                    cisloReportuVstupny = 132
                    ' With Pelvino on and a virtual document type, report 8014601 replaces 132.
                    ' The same override is repeated for the CZ set and for the PDF fallback.
                    If lupanelgrid.oAplikaciaWin.AplikaciaData.SpolocneAppData.Pelvino = True AndAlso EditDoklad?.Typ?.VirtualnyDoklad Then
                        cisloReportuVstupny = 8014601
                    End If
                End If
                If mParamTlacDokladFA_ZM.CoTlacDokladPoVystaveni <> eTypCoTlacak.Nikam OrElse vynutitDefVolbaTlacakZPanelu AndAlso lupanelgrid.defVolbaTlacak = 135 Then
                    lParamTlacDokladFA = mParamTlacDokladFA_ZM
                    cisloReportuVstupny = 135
                End If
                If mParamTlacDokladFA_EN.CoTlacDokladPoVystaveni <> eTypCoTlacak.Nikam OrElse vynutitDefVolbaTlacakZPanelu AndAlso lupanelgrid.defVolbaTlacak = 136 Then
                    lParamTlacDokladFA = mParamTlacDokladFA_EN
                    cisloReportuVstupny = 136
                End If
                If mParamTlacDokladFA_DE.CoTlacDokladPoVystaveni <> eTypCoTlacak.Nikam OrElse vynutitDefVolbaTlacakZPanelu AndAlso lupanelgrid.defVolbaTlacak = 137 Then
                    lParamTlacDokladFA = mParamTlacDokladFA_DE
                    cisloReportuVstupny = 137
                End If
                If mParamTlacDokladFA_HU.CoTlacDokladPoVystaveni <> eTypCoTlacak.Nikam OrElse vynutitDefVolbaTlacakZPanelu AndAlso lupanelgrid.defVolbaTlacak = 138 Then
                    lParamTlacDokladFA = mParamTlacDokladFA_HU
                    cisloReportuVstupny = 138
                End If
                If mParamTlacDokladFA_RO.CoTlacDokladPoVystaveni <> eTypCoTlacak.Nikam OrElse vynutitDefVolbaTlacakZPanelu AndAlso lupanelgrid.defVolbaTlacak = 145 Then
                    lParamTlacDokladFA = mParamTlacDokladFA_RO
                    cisloReportuVstupny = 145
                End If
                ' The CZ check comes last, so when several sets qualify after issue, CZ decides
                ' the report number.
                If mParamTlacDokladFA_CZ.CoTlacDokladPoVystaveni <> eTypCoTlacak.Nikam OrElse vynutitDefVolbaTlacakZPanelu AndAlso lupanelgrid.defVolbaTlacak = 146 Then
                    lParamTlacDokladFA = mParamTlacDokladFA_CZ
                    cisloReportuVstupny = 146
                    If lupanelgrid.oAplikaciaWin.AplikaciaData.SpolocneAppData.Pelvino = True AndAlso EditDoklad?.Typ?.VirtualnyDoklad Then
                        cisloReportuVstupny = 8014601
                    End If

                End If
            End If
        ElseIf coTlac = 2 Or coTlac = 20 Then
            ' This reads AplikaciaData from the window rather than from the panel.
            ' cisloReportuVstupny keeps pDefaultCisloReportu here.
            lParamTlacDokladFA = CType(lupanelgrid.oAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladDL
        End If

        ' When no set was selected, nothing is printed unless a PDF path was given. In that case
        ' the base FA set and the default report number (or 8014601 under the Pelvino rule) are
        ' used.
        If lParamTlacDokladFA Is Nothing Then
            If String.IsNullOrEmpty(CestaPreGenerovaniePDF) Then
                Return
            End If
            lParamTlacDokladFA = mParamTlacDokladFA
            cisloReportuVstupny = pDefaultCisloReportu

            If lupanelgrid.oAplikaciaWin.AplikaciaData.SpolocneAppData.Pelvino = True AndAlso EditDoklad?.Typ?.VirtualnyDoklad Then
                cisloReportuVstupny = 8014601
            End If
        End If

        ' In mode 3 the issue-time print is cancelled when the selected set does not allow
        ' printing after issue.
        If ideNieOstanneVytvarajemFakturu Then
            If likvidacnyVytvaranyTypZformulara Then
                If lParamTlacDokladFA.TlacitPoVystaveniLikvidacny = False Then
                    Return
                End If
            End If
        End If

        ' For key triggers the document is attached only on request; otherwise the print works
        ' from the grid. OtvaratExportTlace is set only for key triggers.
        If zKlavesy = eTlacCezKlaves.Klaves Then
            paramtlaceveporta.coRobit = lParamTlacDokladFA.CoTlacDokladPoKlavese
            If nanutitEditDokladAjAkZKlavesy Then paramtlaceveporta.ObjectKonkretnejTlace = EditDoklad
            paramtlaceveporta.OtvaratExportTlace = True
        ElseIf zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
            paramtlaceveporta.coRobit = lParamTlacDokladFA.CoTlacDokladPoAltKlavese
            If nanutitEditDokladAjAkZKlavesy Then paramtlaceveporta.ObjectKonkretnejTlace = EditDoklad
            paramtlaceveporta.OtvaratExportTlace = True
        Else
            ' A PDF path always forces an export, whatever the saved after-issue action is. The
            ' Pririlio option switches it to the general invoice data export.
            If CestaPreGenerovaniePDF.IsNotEmpty Then
                If lupanelgrid.oAplikaciaWin.AplikaciaData.SpolocneAppData.Pririlio Then
                    paramtlaceveporta.coRobit = eTypCoTlacak.ExportToGeneralInvoiceData
                Else
                    paramtlaceveporta.coRobit = eTypCoTlacak.ExportToPDF
                End If
            Else
                paramtlaceveporta.coRobit = lParamTlacDokladFA.CoTlacDokladPoVystaveni
            End If

            ' With no PDF path and an after-issue action of Nikam there is nothing to do. A PDF
            ' path overrides Nikam.
            If lParamTlacDokladFA.CoTlacDokladPoVystaveni = eTypCoTlacak.Nikam AndAlso String.IsNullOrEmpty(CestaPreGenerovaniePDF) Then Exit Sub

            ' The document is assigned before the null check, so a missing document ends the
            ' after-issue path without printing or attaching anything.
            paramtlaceveporta.ObjectKonkretnejTlace = EditDoklad
            If EditDoklad Is Nothing Then Exit Sub

            ' Mode 1 needs the FA flag and mode 2 needs the DL flag; any other mode passes
            ' through.
            If coTlac = 1 Then 'faktura
                If CType(EditDoklad, tDokladFS).FA = False Then Exit Sub
            ElseIf coTlac = 2 Then 'Dodaici list
                If CType(EditDoklad, tDokladFS).DL = False Then Exit Sub
            End If
        End If

        ' The path is copied only when non-empty, so the attachment call at the end receives
        ' whatever paramPreTlacak holds by default otherwise.
        If CestaPreGenerovaniePDF.IsNotEmpty Then
            paramtlaceveporta.CestaPreGenerovaniePDF = CestaPreGenerovaniePDF
        End If    ' Uloženie do konečnej cesty

        paramtlaceveporta.PocetKopii = lParamTlacDokladFA.PocetKopiiTlacenychDokladov
        paramtlaceveporta.ZjednotitKopie = lParamTlacDokladFA.ZjednotitKopie

        ' Issue-time printing always produces one copy, whatever PocetKopiiTlacenychDokladov is
        ' set to.
        If ideNieOstanneVytvarajemFakturu Then
            paramtlaceveporta.RozhodovaciParameter = 1
            paramtlaceveporta.PocetKopii = 1
        End If


        If coTlac = 1 Then 'tlač faktúry
            If EditDoklad IsNot Nothing AndAlso CType(EditDoklad, tDokladFS).FA Then
                ' Documents with JeDesiatka or JeUzavierka are not printed. The warning appears
                ' only for key triggers, so an after-issue run skips them silently.
                If CType(EditDoklad, tDokladFS).JeDesiatka Or CType(EditDoklad, tDokladFS).JeUzavierka Then
                    If zKlavesy <> eTlacCezKlaves.Ziadny Then
                        Info.Vystraha("Faktúru nie je možné vytlačiť, doklad nie je faktúra!")
                    End If

                Else
                    paramtlaceveporta.CoeAkeZaznamyGridu = eAkeZaznamyGridu.ZTohoZaznamu
                    ' The type's Report2 string can replace the chosen report number and set a
                    ' custom layout. Otherwise cisloReportuVstupny is used, for example 136 when
                    ' the EN set was chosen.
                    cisloReportu = DajCisloReportu(EditDoklad.Typ.Report2, cisloReportuVstupny, paramtlaceveporta)
                    lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, cisloReportu, paramtlaceveporta)
                End If

            Else
                If zKlavesy = eTlacCezKlaves.Klaves OrElse zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
                    Info.Vystraha("Faktúru nie je možné vytlačiť, doklad nie je faktúra!")
                End If
            End If
        ElseIf coTlac = 10 Then 'tlač hromadná faktúry
            ' Bulk mode prints all selected rows and needs at least one selected row, otherwise it
            ' only warns.
            If lupanelgrid.GridView.SelectedRowsCount > 0 Then
                paramtlaceveporta.CoeAkeZaznamyGridu = eAkeZaznamyGridu.Vsetky
                ' The report number is fixed at 132 here, so language sets and Report2 do not
                ' affect bulk printing.
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, 132, paramtlaceveporta) 'tlač hromadná faktúry
            Else
                Info.Vystraha("Žiadne vybrané záznamy faktúr!")
            End If

        ElseIf coTlac = 2 Then 'tlač dodacieho listu
            ' Same single-record flow as mode 1, but it uses the type's Report string with a
            ' fallback of 131.
            If EditDoklad IsNot Nothing AndAlso CType(EditDoklad, tDokladFS).DL Then
                paramtlaceveporta.CoeAkeZaznamyGridu = eAkeZaznamyGridu.ZTohoZaznamu
                cisloReportu = DajCisloReportu(EditDoklad.Typ.Report, 131, paramtlaceveporta)
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, cisloReportu, paramtlaceveporta)
            Else
                If zKlavesy = eTlacCezKlaves.Klaves OrElse zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
                    Info.Vystraha("Nie je možná tlač, doklad nie je dodací list")
                End If
            End If
        ElseIf coTlac = 20 Then 'tlač hromadná dodacích listov
            If lupanelgrid.GridView.SelectedRowsCount > 0 Then
                paramtlaceveporta.CoeAkeZaznamyGridu = eAkeZaznamyGridu.Vsetky
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, 131, paramtlaceveporta) 'tlač hromdna dodacíeho listu
            Else
                Info.Vystraha("Žiadne vybrané záznamy dodacích listov!")
            End If
        End If

        ' Reached by every mode that did not exit early, including the bulk modes and the cases
        ' that only warned.
        PridajVygenerovanySuborDoPrilohDokladu(coTlac, EditDoklad, lupanelgrid, paramtlaceveporta.CestaPreGenerovaniePDF)


    End Sub


    ''' <summary>
    ''' Only modes 4 and 40 load the ParamTlacDokladVEVY settings. Both modes print all selected
    ''' grid rows, with reports 143 and 144.
    ''' </summary>
    Public Sub VytlacDokladVEVY(ByVal coTlac As Int32,
                                ByVal zKlavesy As eTlacCezKlaves,
                                ByVal lupanelgrid As uPanelGrid,
                                ByVal EditDoklad As tDokladVE)
        Dim paramtlaceveporta As New paramPreTlacak
        Dim lParamTlacDokladVEVY As tParTlacDokladVEVY = Nothing

        paramtlaceveporta.coRobit = eTypCoTlacak.Dialog
        If coTlac = 4 Or coTlac = 40 Then
            lParamTlacDokladVEVY = CType(lupanelgrid.oAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladVEVY
        End If

        If zKlavesy = eTlacCezKlaves.Klaves Then
            paramtlaceveporta.coRobit = lParamTlacDokladVEVY.CoTlacDokladPoKlavese
            paramtlaceveporta.OtvaratExportTlace = True
        ElseIf zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
            paramtlaceveporta.coRobit = lParamTlacDokladVEVY.CoTlacDokladPoAltKlavese
            paramtlaceveporta.OtvaratExportTlace = True
        Else
            paramtlaceveporta.coRobit = lParamTlacDokladVEVY.CoTlacDokladPoVystaveni
            ' An after-issue action of Nikam ends the routine before copies are set or anything is
            ' printed.
            If lParamTlacDokladVEVY.CoTlacDokladPoVystaveni = eTypCoTlacak.Nikam Then Exit Sub

            paramtlaceveporta.ObjectKonkretnejTlace = EditDoklad
            If EditDoklad Is Nothing Then Exit Sub

            ' These FA and DL checks run only on the after-issue path and only for modes 1 and 2.
            If coTlac = 1 Then 'faktura
                If CType(EditDoklad, tDokladFS).FA = False Then Exit Sub
            ElseIf coTlac = 2 Then 'Dodaici list
                If CType(EditDoklad, tDokladFS).DL = False Then Exit Sub
            End If
        End If

        paramtlaceveporta.PocetKopii = lParamTlacDokladVEVY.PocetKopiiTlacenychDokladov
        paramtlaceveporta.ZjednotitKopie = lParamTlacDokladVEVY.ZjednotitKopie

        ' Neither bulk mode uses EditDoklad for the print itself. Without a selected row they only
        ' warn.
        If coTlac = 4 Then 'tlač hromadná výund.zákazky
            If lupanelgrid.GridView.SelectedRowsCount > 0 Then
                paramtlaceveporta.CoeAkeZaznamyGridu = eAkeZaznamyGridu.Vsetky
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, 143, paramtlaceveporta)
            Else
                Info.Vystraha("Žiadne vybrané záznamy faktúr!")
            End If
        ElseIf coTlac = 40 Then 'tlač hromadná fakturacia bez hlavičiek
            If lupanelgrid.GridView.SelectedRowsCount > 0 Then
                paramtlaceveporta.CoeAkeZaznamyGridu = eAkeZaznamyGridu.Vsetky
                lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, 144, paramtlaceveporta)
            Else
                Info.Vystraha("Žiadne vybrané záznamy faktúr!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints one internal document. The settings come from ParamTlacDokladPI, which is loaded only
    ''' for mode 241, and coTlac itself is passed as the report number.
    ''' </summary>
    Public Sub VytlacDokladPI(ByVal coTlac As Int32,
                              ByVal zKlavesy As eTlacCezKlaves,
                              ByVal lupanelgrid As uPanelGrid,
                              ByVal lDoklad As tDokladPI)
        Dim AppData As AplikaciaDataSelnerix = CType(lupanelgrid.oAplikaciaData, AplikaciaDataSelnerix)
        Dim AppWin As AplikaciaWinSelneRix = CType(lupanelgrid.oAplikaciaWin, AplikaciaWinSelneRix)

        Dim lParamTlacDokladInterny As tParTlacDokladInterny = Nothing
        Dim paramtlaceveporta As New ObneDor.Fw.Win.paramPreTlacak
        paramtlaceveporta.coRobit = eTypCoTlacak.Dialog

        If coTlac = 241 Then 'interny doklad
            lParamTlacDokladInterny = AppData.Nastavenia.NastFenrevelTlacParam.ParamTlacDokladPI
        End If

        ' Key triggers take their action from the key flags and open the export. The after-issue
        ' path also requires a document.
        If zKlavesy = eTlacCezKlaves.Klaves Then
            paramtlaceveporta.coRobit = lParamTlacDokladInterny.CoTlacDokladPoKlavese
            paramtlaceveporta.OtvaratExportTlace = True
        ElseIf zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
            paramtlaceveporta.coRobit = lParamTlacDokladInterny.CoTlacDokladPoAltKlavese
            paramtlaceveporta.OtvaratExportTlace = True
        Else
            paramtlaceveporta.coRobit = lParamTlacDokladInterny.CoTlacDokladPoVystaveni
            If lParamTlacDokladInterny.CoTlacDokladPoVystaveni = eTypCoTlacak.Nikam Then Exit Sub
            paramtlaceveporta.ObjectKonkretnejTlace = lDoklad
            If lDoklad Is Nothing Then Exit Sub
        End If

        paramtlaceveporta.PocetKopii = lParamTlacDokladInterny.PocetKopiiTlacenychDokladov
        paramtlaceveporta.ZjednotitKopie = lParamTlacDokladInterny.ZjednotitKopie

        ' With no document nothing is printed and no warning is shown, even for a key trigger.
        If lDoklad IsNot Nothing Then
            paramtlaceveporta.CoeAkeZaznamyGridu = eAkeZaznamyGridu.ZTohoZaznamu
            AppWin.VolajTlacak(lupanelgrid, coTlac, paramtlaceveporta)
        End If

    End Sub


    ''' <summary>
    ''' Reads an optional override from a semicolon-separated report string. At least three parts
    ''' are needed: the second is parsed as the report number and the third becomes
    ''' AkuVlastnuZostavu.
    ''' </summary>
    Public Function DajCisloReportu(report As String, DefaulcisloReportu As Integer, Optional lparamPreTlacak As ObneDor.Fw.Win.paramPreTlacak = Nothing) As Integer
        Dim cisloReportu As Integer = DefaulcisloReportu
        If Not report.IsEmpty() Then
            Dim retazce As String() = report.Split(";"c)
            ' Example: "a;150;X" with a parameter object gives 150 and AkuVlastnuZostavu "X".
            ' "a;150" has only two parts and gives the default. CInt throws when the second part
            ' is not numeric.
            If retazce.Length > 2 Then
                cisloReportu = CInt(retazce(1))
                If lparamPreTlacak IsNot Nothing Then
                    lparamPreTlacak.AkuVlastnuZostavu = retazce(2).ToString
                Else
                    ' Without a parameter object the custom layout cannot be passed on, so the
                    ' parsed number is dropped and the default is returned.
                    cisloReportu = DefaulcisloReportu
                End If
            End If
        End If
        Return cisloReportu
    End Function

    ''' <summary>
    ''' Prints one document with report 172, but only when its OBJ flag is set. The print settings
    ''' come from ParaTlaDokladOV.
    ''' </summary>
    Public Sub VytlacDokladOVPFD(ByVal zKlavesy As eTlacCezKlaves,
                             ByVal lupanelgrid As uPanelGrid,
                             ByVal EditDoklad As tDokladOVPFD)
        Dim paramtlaceveporta As New paramPreTlacak
        paramtlaceveporta.coRobit = eTypCoTlacak.Dialog

        Dim lParaTlaDokladOV As tParTlacDokladOVPFD = CType(lupanelgrid.oAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParaTlaDokladOV

        If zKlavesy = eTlacCezKlaves.Klaves Then
            paramtlaceveporta.coRobit = lParaTlaDokladOV.CoTlacDokladPoKlavese
            paramtlaceveporta.OtvaratExportTlace = True
        ElseIf zKlavesy = eTlacCezKlaves.AltPlusKlaves Then
            paramtlaceveporta.coRobit = lParaTlaDokladOV.CoTlacDokladPoAltKlavese
            paramtlaceveporta.OtvaratExportTlace = True
        Else
            paramtlaceveporta.coRobit = lParaTlaDokladOV.CoTlacDokladPoVystaveni
            ' After issue, the routine stops on Nikam, on a missing document or when OBJ is not
            ' set, so the warning further down only fires for key triggers.
            If lParaTlaDokladOV.CoTlacDokladPoVystaveni = eTypCoTlacak.Nikam Then Exit Sub
            paramtlaceveporta.ObjectKonkretnejTlace = EditDoklad
            If EditDoklad Is Nothing Then Exit Sub
            If Not EditDoklad.OBJ Then Exit Sub
        End If

        paramtlaceveporta.PocetKopii = lParaTlaDokladOV.PocetKopiiTlacenychDokladov
        paramtlaceveporta.ZjednotitKopie = lParaTlaDokladOV.ZjednotitKopie

        If EditDoklad IsNot Nothing AndAlso EditDoklad.OBJ Then
            paramtlaceveporta.CoeAkeZaznamyGridu = eAkeZaznamyGridu.ZTohoZaznamu
            lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, 172, paramtlaceveporta)
        Else
            ' The warning is limited to key triggers, matching the silent exits on the after-issue
            ' path.
            If zKlavesy <> eTlacCezKlaves.Ziadny Then
                Info.Vystraha("Doklad nie je objednávka")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any item has no SkladKarta or has a card without a Sklad. An empty item
    ''' list returns False.
    ''' </summary>
    Public Function ZistiPolozkyBezSkladu(lEditDoklad As Object) As Boolean
        Dim lPolozkyBezSkladu As Boolean = False
        Dim lpolozka As tPolCPCD

        ' The argument is typed Object, so Polozky is resolved by late binding at run time, and
        ' each element must convert to tPolCPCD.
        For Each lpolozka In lEditDoklad.Polozky
            If lpolozka.SkladKarta Is Nothing Then
                lPolozkyBezSkladu = True
                ' The loop must stop here because the next check would read Sklad from a missing
                ' card. A card without a Sklad only sets the result and the loop goes on, which
                ' leaves the answer unchanged.
                Exit For
            End If
            If lpolozka.SkladKarta.Sklad Is Nothing Then lPolozkyBezSkladu = True
        Next
        Return lPolozkyBezSkladu
    End Function

    ''' <summary>
    ''' Always exports one record to PDF at the given path with the report number supplied by the
    ''' caller. Nothing happens when EditDoklad is Nothing.
    ''' </summary>
    Public Sub VytlacDokladVI(lCisloReportu As Integer, lupanelgrid As uPanelGrid, EditDoklad As tDokladVI, CestaPreGenerovaniePDF As String)
        'vytlac dokladu vydajky interne
        Dim paramtlaceveporta As New paramPreTlacak With {
.coRobit = eTypCoTlacak.ExportToPDF,
.CestaPreGenerovaniePDF = CestaPreGenerovaniePDF,
.ObjectKonkretnejTlace = EditDoklad,
.CoeAkeZaznamyGridu = eAkeZaznamyGridu.ZTohoZaznamu
}

        Dim lParamtr As tParTlacDoklad = CType(lupanelgrid.oAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.NastFenrevelTlacParam.ParamTlacDokladVI

        If EditDoklad IsNot Nothing Then
            lupanelgrid.oAplikaciaWin.VolajTlacak(lupanelgrid, lCisloReportu, paramtlaceveporta)
        End If
    End Sub

#End Region

End Module
End Namespace
