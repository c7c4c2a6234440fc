' Shared WinForms helpers for the accounting and case-management screens. Most routines take a
' business object or the application context and either open a dialog or a grid, or they work out
' which form type or which column set to use from global settings. Routines that write data either
' use their own UnitOfWorkEcoSun and commit it, or commit the unit of work of the object they were
' given. GenerujOopp relies on DajRozdielneKartyOopp to drop cards the person already holds before
' it creates any records.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Partial Public Module SpolFunES

    ''' <summary>
    ''' Opens the service-correction dialog for the focused document in a separate unit of work. If
    ''' the user confirms and ticks the "all selected" box, the same booking flag is then applied to
    ''' every selected grid row that ImportovanyZVFP accepts.
    ''' </summary>
    Public Sub ServisnaOpravaDokladu(FocusedObject As XPObjectObneDor, oAplikaciaWin As AplikaciaWin, panel As uPanelGrid)
        If FocusedObject Is Nothing Then Return
        ' newuow is shared by the dialog, through ed.Uow, and by the bulk loop below, so rows
        ' loaded in the loop live in the same session the dialog committed.
        Dim newuow As New UnitOfWorkEcoSun(FocusedObject.oAplikaciaData)

        Dim ed As New EditDetailParametre With {.EditMod = EditMod.Edit, .EditObject = FocusedObject, .UseMyUow = True, .AplikaciaWin = oAplikaciaWin, .Uow = newuow, .Commit = True}
        Dim EditServisnaOpravaDokladForm As New EditServisnaOpravaDoklad(ed)
        If EditServisnaOpravaDokladForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The dialog committed in newuow, so the focused object in the caller's session is
            ' reloaded to show the new values.
            FocusedObject.DeepReloadBezKolekcii()
            
            If panel IsNot Nothing And EditServisnaOpravaDokladForm.BCheckEditZauctVsetkyOznacene.Checked Then
                ' GetSelectedRows yields row handles, and GetRow maps each handle to its bound
                ' object. That object is then fetched again by type and Oid in newuow, so it is
                ' edited and committed there and not in the grid's session.
                For Each i As Integer In panel.GridView.GetSelectedRows
                    Dim o As XPObjectObneDor = CType(panel.GridView.GetRow(i), XPObjectObneDor)
                    Dim fadoklad As XPObjectObneDor = CType(newuow.GetObjectByKey(o.GetType, o.Oid), XPObjectObneDor)
                    If EditServisnaOpravaDoklad.ImportovanyZVFP(fadoklad) Then
                        ' Application logic is switched off only around the flag change and the
                        ' commit of this one object, then switched back on.
                        fadoklad.AplikacnaLogikaVypnuta = True
                        ' Select Case True takes the first TypeOf match. For a cash-document item,
                        ' the flag is set on its parent PokladnaDoklad and not on the item. For a
                        ' type not listed, nothing changes, but the commit still runs.
                        Select Case True
                            Case TypeOf fadoklad Is tOdpisMesacnyMajetok
                                DirectCast(fadoklad, tOdpisMesacnyMajetok).Zauct = EditServisnaOpravaDokladForm.BCheckEditZauctFa.Checked
                            Case TypeOf fadoklad Is tPokladnicnyDoklad
                                DirectCast(fadoklad, tPokladnicnyDoklad).Zauct = EditServisnaOpravaDokladForm.BCheckEditZauctFa.Checked
                            Case TypeOf fadoklad Is tPokladnicnyDokladPol
                                DirectCast(fadoklad, tPokladnicnyDokladPol).PokladnaDoklad.Zauct = EditServisnaOpravaDokladForm.BCheckEditZauctFa.Checked
                            Case TypeOf fadoklad Is tBankovyDoklad
                                DirectCast(fadoklad, tBankovyDoklad).Zauct = EditServisnaOpravaDokladForm.BCheckEditZauctFa.Checked
                            Case TypeOf fadoklad Is tSaldoPol
                                DirectCast(fadoklad, tSaldoPol).ZauctUhr = EditServisnaOpravaDokladForm.BCheckEditZauctFa.Checked
                        End Select
                        newuow.CommitChanges()
                        fadoklad.AplikacnaLogikaVypnuta = False
                    End If
                Next
                panel.RefreshGrid()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates protective-equipment assignments for a person from a claim group, skipping cards the
    ''' person already holds. When ZobrazitOtazku is True, it asks for confirmation first. It
    ''' returns silently for a null group or a group with no claim cards.
    ''' </summary>
    Public Sub GenerujOopp(lForm As bXtraForm, EditObjectOsoba As tOsoba, Skupina As tOoppNarokSkupina, Optional ZobrazitOtazku As Boolean = True)

        If Skupina Is Nothing Then Return

        Dim narokoveoopp As List(Of tOoppNarokKarta)

        Dim nkarty As List(Of tOoppNarokKarta) = (From k As tOoppNarokKarta In Skupina.NarokoveKarty).ToList

        If nkarty.Count > 0 Then
            narokoveoopp = DajRozdielneKartyOopp(nkarty, EditObjectOsoba.PracovneProstriedky)
        Else
            Return
        End If
        If ZobrazitOtazku Then
            If Not Info.Yn($"Načítať nárokové OOPP zo skupiny {Skupina.Nazov}?") Then Return
        End If
        ' All new items share one assignment time. The next claim date is that time plus the
        ' card's Interval in months. For example, Interval 6 with an assignment on 15 March gives
        ' 15 September.
        Dim datumnaroku As DateTime = Now
        Dim iint As Integer = Skupina.Pocet


        For Each nkarta In narokoveoopp
            Dim KartaNaroku As tOoppKarta = nkarta.OoppKarta
            ' The item is created in the person's unit of work and is not committed here, so
            ' saving is left to the form that owns that session.
            Dim newoopp As New tOoppPracovnyProstriedok(EditObjectOsoba.Uow) With {.OoppKarta = KartaNaroku, .Osoba = EditObjectOsoba, .DatumPridelenia = datumnaroku, .DatumNaroku = datumnaroku.AddMonths(KartaNaroku.Interval), .PocetOopp = nkarta.PocetOopp}
            Dim kolSK As XPCollectionSun(Of tKarta) = KartaNaroku.DajZoznamSklKarietOopp()
            ' The stock-card picker is shown only when the claim card maps to more than one stock
            ' card. If the user cancels it, SkladovaKartaOid stays unset.
            If kolSK.Count > 1 Then
                Dim FormVyberKarta As New FormVyberKarta(lForm.AplikaciaWin, lForm, KartaNaroku)
                If FormVyberKarta.ShowDialogSun(lForm) = Windows.Forms.DialogResult.OK Then newoopp.SkladovaKartaOid = FormVyberKarta.Vyber
            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns the group's claim cards whose OoppKarta Oid does not appear on any of the person's
    ''' assigned items. Assigned items with no card are ignored. For example, if the group has cards
    ''' A and B and the person already holds A, the result is [B]. An empty person collection
    ''' returns every group card.
    ''' </summary>
    Private Function DajRozdielneKartyOopp(kartyNarokovejSkupiny As List(Of tOoppNarokKarta), kartyOsoby As XPCollectionSun) As List(Of tOoppNarokKarta)

        Dim RozKarty As New List(Of tOoppNarokKarta)
        Dim kartaOK As Boolean

        ' Each group card is checked against the whole person collection. Once a match clears
        ' kartaOK, later items cannot set it back.
        For Each k As tOoppNarokKarta In kartyNarokovejSkupiny
            kartaOK = True

            For Each oop As tOoppPracovnyProstriedok In kartyOsoby
                If oop.OoppKarta Is Nothing Then
                Else
                    If oop.OoppKarta.Oid = k.OoppKarta.Oid Then
                        kartaOK = False
                    Else

                    End If

                End If

            Next
            If kartaOK Then
                RozKarty.Add(k)
            End If

        Next
        Return RozKarty

    End Function

    ''' <summary>
    ''' Returns True at once if the organization already has an EswID, so repeated calls do not
    ''' write it again. Otherwise it writes the organization through sf and stores the returned ID.
    ''' An empty ID counts as failure: it shows sf.Chyby as a warning and returns False.
    ''' </summary>
    Public Function ZapisOrganizaciuDoSF(Organizacia As tOrganizacia, sf As ValretorSF) As Boolean
        If Not Organizacia.EswID.IsEmpty Then
            Return True
        End If
        Dim Eswid As String = sf.ZapisOrganizaciuDoSF(Organizacia)
        If Eswid.IsEmpty Then
            Info.Vystraha($"Zápis organizácie '{Organizacia.Nazov}' do SF sa nepodaril:", sf.Chyby
              )
            Return False
        Else
            Organizacia.EswID = Eswid
            ' The new EswID is committed through the organization's own unit of work, so any other
            ' pending changes in that session are committed with it.
            Organizacia.Uow.CommitChanges()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns the lookup columns for organizations. When NepouzivatIDOrganizacie is set, the
    ''' IdOrganizacie column is left out, which gives three columns instead of four.
    ''' </summary>
    Public Function GetStlpceOrganizacia(AplikaciaData As AplikaciaData) As String()
        Dim stlpcevaz() As String
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NepouzivatIDOrganizacie Then
            stlpcevaz = New String() {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}
        Else

            stlpcevaz = New String() {tOrganizacia.Fields.IdOrganizacie.PropertyName, tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName, tOrganizacia.Fields.PostovaAdresa.CelaAdresa.PropertyName}
        End If
        Return stlpcevaz
    End Function
    Public Function GetDisplayMemberPripad(AplikaciaData As AplikaciaData) As String
        Dim at As tNastaveniaEcoSunGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        ' The combined number-and-description member is used when number selection is on or any of
        ' the three customer flags is set. Otherwise only the description is used.
        If at.VyberPripadCislo Or AplikaciaData.SpolocneAppData.Basler Or AplikaciaData.SpolocneAppData.Zaldera Or AplikaciaData.SpolocneAppData.Welbenex Then
            Return NameOf(tPripad.CisloPopis)
        Else
            Return NameOf(tPripad.Popis)
        End If

    End Function
    ''' <summary>
    ''' Builds the column list for case lookups in layers, where each later rule replaces the
    ''' earlier one. With StromovyVyberPripad and VyberPripadCislo both on and no customer flag, the
    ''' result is CisloPopis, VetvaPripadu, Organizacia.Nazov, Zodpovedny.LoginMeno, Datum.
    ''' </summary>
    Public Function GetStlpcePripad(AplikaciaData As AplikaciaData) As String()

        Dim at As tNastaveniaEcoSunGlobal = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global
        Dim stlpcevaz() As String = {"Popis", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Datum"}

        If at.VyberPripadCislo Then stlpcevaz = {"Cislo", "Popis", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Datum"}
        If at.StromovyVyberPripad Then
            stlpcevaz = {"Popis", "VetvaPripadu", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Datum"}
            If at.VyberPripadCislo Then stlpcevaz = {"CisloPopis", "VetvaPripadu", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Datum"}
        End If

        ' A set customer flag replaces all of the settings-based columns above. Only the first
        ' flag found in this ElseIf order is applied.
        If AplikaciaData.SpolocneAppData.Basler Then
            stlpcevaz = {"CisloPopis", "VetvaPripadu", "Zodpovedny.LoginMeno", "Organizacia.Nazov"}
        ElseIf AplikaciaData.SpolocneAppData.Zaldera Then
            stlpcevaz = {"CisloPopis", "Organizacia.Nazov", "Prevadzka.Nazov", "Datum"}
        ElseIf AplikaciaData.SpolocneAppData.ElneNex Then
            stlpcevaz = {"Cislo", "Popis", "Organizacia.Nazov", "PodKategoria.Nazov", "Zodpovedny.LoginMeno", "Datum", "HS.Cislo", "Dokoncene"}
        ElseIf AplikaciaData.SpolocneAppData.Welnedor Then
            stlpcevaz = {"Popis", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Datum", "Dokoncene"}
        ElseIf AplikaciaData.SpolocneAppData.Welbenex Then
            stlpcevaz = {"Organizacia.Nazov", "Cislo", "Popis"}
        ElseIf AplikaciaData.SpolocneAppData.Qualatra Then
            stlpcevaz = {"Cislo", "Popis", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Termin"}
        ElseIf AplikaciaData.SpolocneAppData.ObneDorDat Then
            stlpcevaz = {"Popis", "Cislo", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Termin", "Typ"}
        End If

        Return stlpcevaz
    End Function

    ''' <summary>
    ''' Shows the activity type's stored picture on the lookup's button, or a placeholder when the
    ''' type has no picture. When pomas is Nothing, the current image is left as it is.
    ''' </summary>
    Public Sub ZmenObrazokNaLokupeNaozaj(lLookupEdit As bGridLookUpEditXno, pomas As tTypAktivity)
        Dim pic As Image

        If pomas IsNot Nothing Then
            If pomas.ObrazokAktivity IsNot Nothing Then


                'A Byte array representing image
                Dim b As Byte() = pomas.ObrazokAktivity

                'Byte array to stream
                Dim ms As New IO.MemoryStream()
                ms.Write(b, 0, b.Length)
                ' The stream is rewound after writing so Image.FromStream reads from the first
                ' byte. Image.FromStream needs the stream to stay open for as long as the image is
                ' used.
                ms.Position = 0
                pic = Image.FromStream(ms)
                If pic IsNot Nothing Then
                    lLookupEdit.PictureButtons.Image = pic
                Else
                    lLookupEdit.PictureButtons.Image = My.Resources.None_clip
                End If
            Else
                lLookupEdit.PictureButtons.Image = My.Resources.None_clip
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds an address from the organization's ICO and passes it to Process.Start, which opens it
    ''' with the system's default handler.
    ''' </summary>
    Public Sub UkazFinstat(Organizacia As tOrganizacia)

        If Organizacia Is Nothing Then Return
        Dim url As String
        url = $"www.finstat.sk/{Organizacia.ICO}"
        System.Diagnostics.Process.Start(url)
    End Sub

    Public Sub UzavriOdomkniMesiace(oAplikaciaWin As AplikaciaWin)
        ' For an application type other than FENREVEL, PU or JU, aih stays empty and the dialog
        ' receives an empty string.
        Dim aih As String = ""
        ' ROT.Aplikacia decides which month-lock string is read here and which one is written back
        ' after the dialog.
        Dim ROT As AppRokObdobieTyp = oAplikaciaWin.AplikaciaData.ROT
        If ROT.Aplikacia = eAplikaciaTyp.FENREVEL Then
            aih = ROT.AppRok.MesiaceFENREVEL
        ElseIf ROT.Aplikacia = eAplikaciaTyp.PU Then
            aih = ROT.AppRok.MesiacePU
        ElseIf ROT.Aplikacia = eAplikaciaTyp.JU Then
            aih = ROT.AppRok.MesiaceJU
        End If
        Using uow As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            ' The accounting year is matched by its Nazov against the application year Rok. If no
            ' year matches, no dialog is shown and nothing is saved.
            Dim oUctRok As tUctovnyRok = uow.FindObject(Of tUctovnyRok)(CriteriaOperator.Parse("Nazov = ?", ROT.AppRok.Rok))
            If oUctRok IsNot Nothing Then
                Dim ZamkyObdobi As New ZamkyObdobi(oAplikaciaWin, aih, oUctRok)
                If ZamkyObdobi.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    ' UrobitZmenu is set before the month strings are assigned on the persisted
                    ' year.
                    oUctRok.UrobitZmenu = True
                    aih = ZamkyObdobi.aih
                    ' The edited string goes both to the in-memory application year and to the
                    ' persisted year. The initialization value then flows the other way, from the
                    ' stored year into the application year.
                    If ROT.Aplikacia = eAplikaciaTyp.FENREVEL Then
                        ROT.AppRok.MesiaceFENREVEL = aih
                        oUctRok.MesiaceFENREVEL = ROT.AppRok.MesiaceFENREVEL
                        ROT.AppRok.InicializaciaFENREVEL = oUctRok.InicializaciaFENREVEL
                    ElseIf ROT.Aplikacia = eAplikaciaTyp.PU Then
                        ROT.AppRok.MesiacePU = aih
                        oUctRok.MesiacePU = ROT.AppRok.MesiacePU
                        ROT.AppRok.InicializaciaPU = oUctRok.InicializaciaPU
                    ElseIf ROT.Aplikacia = eAplikaciaTyp.JU Then
                        ROT.AppRok.MesiaceJU = aih
                        oUctRok.MesiaceJU = ROT.AppRok.MesiaceJU
                        ROT.AppRok.InicializaciaJU = oUctRok.InicializaciaJU
                    End If
                    uow.CommitChanges()
                End If

            End If
        End Using

    End Sub
    ''' <summary>
    ''' Opens the balance grid as a modal dialog limited to one organization's Oid. Layout name and
    ''' DC_Postfix are applied only when they are non-empty.
    ''' </summary>
    Public Sub SaldoOrganizacie(Organizacia As tOrganizacia, Rozlozenie As String, DC_Postfix As String)
        If Organizacia Is Nothing Then Return
        Dim elsaldo As New GridSaldo(Organizacia.Uow.AplikaciaData.odkazAplikaciaWin)
        If Not Rozlozenie.IsEmpty Then elsaldo.Name = Rozlozenie
        If Not DC_Postfix.IsEmpty Then elsaldo.UPanelGridSaldo.DC_Postfix = DC_Postfix
        elsaldo.Criteria = CriteriaOperator.Parse("Organizacia.Oid=?", Organizacia.Oid)
        ' Column filters are cleared so the organization criteria alone decides which rows are
        ' shown.
        elsaldo.UPanelGridSaldo.GridView.ClearColumnsFilter()
        elsaldo.ShowDialog()
        elsaldo.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the edit form linked from the grid for the organization, and refreshes the grid only
    ''' when the form closes with OK.
    ''' </summary>
    Public Sub ZobrazPartnera(lPanelGrid As uPanelGrid, Organizacia As tOrganizacia)
        If Organizacia Is Nothing Then Return
        Dim EditOrganizaciaForm As _frmEditDetail = lPanelGrid.OtvorEditFormZLinku(Organizacia)
        If EditOrganizaciaForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            lPanelGrid.RefreshGrid()
        End If
    End Sub

    ''' <summary>
    ''' The NovyVzhladUlohyFormular setting chooses between the newer and the older task edit form.
    ''' Both are returned as EditUlohaBase.
    ''' </summary>
    Public Function DajUlohaEditForm(EDP As EditDetailParametre) As EditUlohaBase
        If CType(EDP.AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladUlohyFormular Then
            Return New EditUlohaN(EDP)
        Else
            Return New EditUloha(EDP)
        End If
    End Function
    ''' <summary>
    ''' When the new-look setting is on, each of the six case types gets its own form. When the
    ''' setting is off, or the type matches none of the six, EditProjekt is returned.
    ''' </summary>
    Public Function DajPripadEditForm(typPripadu As eTypPripadu, EDP As EditDetailParametre) As bXtraForm
        If CType(EDP.AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
            Select Case typPripadu
                Case eTypPripadu.Obchod : Return New EditPripadObchod(EDP)
                Case eTypPripadu.Servis : Return New EditPripadServis(EDP)
                Case eTypPripadu.Projekt : Return New EditPripadProjekt(EDP)
                Case eTypPripadu.Schvaľovanie : Return New EditPripadSchvalovanie(EDP)
                Case eTypPripadu.Zákazka : Return New EditPripadZakazka(EDP)
                Case eTypPripadu.Reklamácia : Return New EditPripadReklamacia(EDP)
            End Select
        End If
        Return New EditProjekt(EDP)
    End Function
    ''' <summary>
    ''' Mirrors DajPripadEditForm, but returns the form type without creating the form.
    ''' </summary>
    Public Function DajPripadEditFormType(typPripadu As eTypPripadu, lAplikaciaData As AplikaciaData) As Type
        If CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
            Return DajPripadEditFormType(typPripadu)
        Else
            Return GetType(EditProjekt)
        End If
    End Function
    ''' <summary>
    ''' Maps a case type to its form type without checking the setting. It returns Nothing for a
    ''' type outside the six listed cases.
    ''' </summary>
    Public Function DajPripadEditFormType(typPripadu As eTypPripadu) As Type
        Dim lType As Type = Nothing
        Select Case typPripadu
            Case eTypPripadu.Obchod : lType = GetType(EditPripadObchod)
            Case eTypPripadu.Servis : lType = GetType(EditPripadServis)
            Case eTypPripadu.Projekt : lType = GetType(EditPripadProjekt)
            Case eTypPripadu.Schvaľovanie : lType = GetType(EditPripadSchvalovanie)
            Case eTypPripadu.Zákazka : lType = GetType(EditPripadZakazka)
            Case eTypPripadu.Reklamácia : lType = GetType(EditPripadReklamacia)
        End Select
        Return lType
    End Function

    ''' <summary>
    ''' Asks whether to continue when the price quote already has a linked pro-forma, order,
    ''' delivery note or invoice. The wording depends on the PF and JeFA flags. With no linked
    ''' document, it returns True without asking.
    ''' </summary>
    Public Function GenerovaneDokladyzCP(leditdoklad As tDokladCP) As Boolean

        Dim VerzJeOK As Boolean = True
        If leditdoklad.SuvisiacaODPF IsNot Nothing Then
            If leditdoklad.SuvisiacaODPF.PF Then
                VerzJeOK = Info.Yn($"Z cenovej ponuky {leditdoklad.Cislo} už bola vygenerovaná PFA {leditdoklad.SuvisiacaODPF.CisloPF}", "Pokračovať?")
            Else
                VerzJeOK = Info.Yn($"Z cenovej ponuky {leditdoklad.Cislo} už bola vygenerovaná OBJD {leditdoklad.SuvisiacaODPF.CisloOBJ}", "Pokračovať?")
            End If
        End If

        If leditdoklad.SuvisiacaFA IsNot Nothing Then
            If Not leditdoklad.JeFA Then
                VerzJeOK = Info.Yn($"Z cenovej ponuky {leditdoklad.Cislo} už bol vygenerovaný DL {leditdoklad.SuvisiacaFA.CisloFa}", "Pokračovať?")
            Else
                VerzJeOK = Info.Yn($"Z cenovej ponuky {leditdoklad.Cislo} už bola vygenerovaná FA {leditdoklad.SuvisiacaFA.CisloFa}", "Pokračovať?")
            End If
        End If
        Return VerzJeOK
    End Function
End Module
