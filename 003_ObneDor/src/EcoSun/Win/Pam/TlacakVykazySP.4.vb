' Prepares and exports the social insurance statements of a print dialog. On first display it
' resolves the home state and its insurers, binds the lookups and shows the layout groups that fit
' the selected report node. It then fills the premium editors from the stored statement of the
' current month. PoShowGroup runs the one-time setup guarded by UzInitializoval, then calls
' NacitajHodnotyPoistne with whatever insurer BGridLookUpEditXnoSocPoistovna holds, so that lookup
' must be bound first. GenerovatXML builds a file name suffix from year, zero-padded month and the
' first letter of the chosen benefit character, and picks one of three XML export routines by
' period.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Funkcie
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Declarations
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data.Reporty.Strucne
Imports ObneDor.Fw.Win.ExtensionsBgo
Imports ObneDor.Fw.Data.ExtensionsOled

Namespace EcoSun.Win.Pam
    Partial Public Class TlacakVykazySP
        Inherits EcoSun.Win.TlacakEcoSun

        ''' <summary>
        ''' Setup is skipped when UzInitializoval is already true, but the premium values are
        ''' reloaded on every call that reaches the end of the method.
        ''' </summary>
        Public Overrides Sub PoShowGroup()

            If Not UzInitializoval Then

                MyBase.PoShowGroup()

                ' A new unit of work is created here, and every lookup collection and query below
                ' uses it, so the objects bound to the editors belong to this session.
                Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

                ' The null-conditional ?. sends a missing billing address down the same path as a
                ' missing state, and both fall back to a lookup by the state code "703".
                If (Uow.VlastnaOrganizacia.FakturacnaAdresa?.Stat Is Nothing) Then
                    lStatSK = Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tStat.StatKod)), "703"))
                Else
                    lStatSK = Uow.VlastnaOrganizacia.FakturacnaAdresa.Stat
                    ' A state from the address with any other code is replaced by the record with
                    ' code "703", so the statement is tied to that state whatever the
                    ' organization's address holds, provided such a record exists.
                    If lStatSK.StatKod <> "703" Then ' Slovenská republika
                        lStatSK = Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tStat.StatKod)), "703"))
                    End If
                End If
                ' A resolved state with a different code stops the setup with a warning before any
                ' editor is bound.
                If lStatSK IsNot Nothing Then
                    If lStatSK.StatKod <> "703" Then
                        ObneDor.Fw.Win.Info.Vystraha("Chyba výberu štátu pre výkaz do SP!")
                        Exit Sub
                    End If
                End If

                ' Binds the benefit character combo to the CharakterDavky property of the edited
                ' object, using enumCharakterDavky for its items.
                SetParams(Me.ComboBoxCharakterDavky, (EditObject), NameOf(tVykazSocialnaPoistovna.CharakterDavky), GetType(ObneDor.EcoSun.Data.enumCharakterDavky))
                ' GenerovatXML later puts the first letter of this value's enum name into the file
                ' suffix, and on its oldest export path it tests whether the value equals 1.
                Me.ComboBoxCharakterDavky.EditValue = CType(1, enumCharakterDavky)

                ' Server-mode source over all insurers, displayed and searched by name, so the
                ' user can pick any insurer, not only those of the resolved state.
                Dim BindingCollectionSocPoistovna As New ObneDor.Fw.Data.XPServerCollectionSourceSun(Uow, GetType(ObneDor.EcoSun.Data.tSocPoistovna))
                SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXnoSocPoistovna, NameOf(tSocPoistovna.Nazov),
                          BindingCollectionSocPoistovna,
                          NameOf(tSocPoistovna.Nazov), {NameOf(tSocPoistovna.Nazov)}, Nothing, 0, "")
                ' Preselects the first insurer whose StatPoistovne is the resolved state; when
                ' none matches the value stays Nothing, and NacitajHodnotyPoistne then falls back
                ' to a lookup by name.
                Me.BGridLookUpEditXnoSocPoistovna.EditValue = Uow.FindObject(Of ObneDor.EcoSun.Data.tSocPoistovna)(CriteriaOperator.Parse(
                                                                 String.Format("{0}.{1}=?", NameOf(tSocPoistovna.StatPoistovne), NameOf(tSocPoistovna.Oid)), lStatSK.Oid))

                ' This second list holds only the insurers of the resolved state, and its first
                ' entry becomes the default of BGridLookUpEditXnoSPSK.
                Dim colSPSK As XPCollectionSun = New ObneDor.Fw.Data.XPCollectionSun(Uow, GetType(ObneDor.EcoSun.Data.tSocPoistovna), CriteriaOperator.Parse(
                                                                 String.Format("{0}.{1}=?", NameOf(tSocPoistovna.StatPoistovne), NameOf(tSocPoistovna.Oid)), lStatSK.Oid))
                If colSPSK.Count = 0 Then
                    ObneDor.Fw.Win.Info.Vystraha("Skontrolujte nastavenie SP!")
                    ' Exit Sub leaves the whole method, so the layout switch below and the premium
                    ' load at the end are skipped as well.
                    Exit Sub
                End If
                SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXnoSPSK, NameOf(tSocPoistovna.Nazov),
                          colSPSK,
                          NameOf(tSocPoistovna.Nazov), {NameOf(tSocPoistovna.Nazov)}, Nothing, 0, "")
                Me.BGridLookUpEditXnoSPSK.EditValue = CType(colSPSK(0), ObneDor.EcoSun.Data.tSocPoistovna)

                ' The layout depends on the ParentIndex of the report node: 2110 and 2120 show the
                ' benefit character and premium groups, 2130 shows the list items instead, and
                ' 2140 hides all of them plus the sorting item and binds an employment lookup;
                ' other values keep the designed layout.
                Select Case oTlacakTree.ParentIndex
                    Case 2110, 2120
                        Me.LCGroupCharakter.Visibility = Utils.LayoutVisibility.Always
                        Me.LClGroupPoistne.Visibility = Utils.LayoutVisibility.Always
                        Me.LCItemZoznamPoistne.Visibility = Utils.LayoutVisibility.Never
                        Me.lciZoznam.Visibility = Utils.LayoutVisibility.Never

                    Case 2130
                        Me.LCGroupCharakter.Visibility = Utils.LayoutVisibility.Never
                        Me.LClGroupPoistne.Visibility = Utils.LayoutVisibility.Never
                        Me.LCItemZoznamPoistne.Visibility = Utils.LayoutVisibility.Always
                        Me.lciZoznam.Visibility = Utils.LayoutVisibility.Always

                    Case 2140
                        Me.LCItemZoznamPoistne.Visibility = Utils.LayoutVisibility.Never
                        Me.LCGroupCharakter.Visibility = Utils.LayoutVisibility.Never
                        Me.LClGroupPoistne.Visibility = Utils.LayoutVisibility.Never
                        Me.lciZoznam.Visibility = Utils.LayoutVisibility.Never
                        Me.LayoutControlItemTriedenie.Visibility = Utils.LayoutVisibility.Never
                        ' Offers employment relations that end on or after January 1 of the
                        ' application year or have no end, listed by employee name with the
                        ' relation number; for application year Y, a relation ending in March of Y
                        ' appears, while one ending in December of Y-1 does not.
                        SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoPracPomer,
                                 String.Format("{0}.{1}", NameOf(tPamPracovnyPomer.Zamestnanec), NameOf(tZamestnanec.PriezviskoMenoTitul)),
                                 New XPCollectionSun(Of tPamPracovnyPomer)(Uow, CriteriaOperator.Parse(String.Format("{0}>=? Or IsNull({1})", NameOf(tPamPracovnyPomer.Koniec), NameOf(tPamPracovnyPomer.Koniec)),
                                                                                                        New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 1, 1))), "",
                                 {String.Format("{0}.{1}", NameOf(tPamPracovnyPomer.Zamestnanec), NameOf(tZamestnanec.PriezviskoMenoTitul)), NameOf(tPamPracovnyPomer.Cislo)}, Nothing, 0, "")

                        Me.lcgZiadostVratitBPD.Visibility = Utils.LayoutVisibility.Always
                End Select

                Me.BRadioGroupZamnecZamtel.EditValue = 0

            End If

            ' Runs whenever setup completed or was skipped, passing whatever insurer the lookup
            ' currently holds.
            NacitajHodnotyPoistne(CType(Me.BGridLookUpEditXnoSocPoistovna.EditValue, ObneDor.EcoSun.Data.tSocPoistovna))

        End Sub

        ''' <summary>
        ''' Loads the stored statement of the current month and year for the given insurer into the
        ''' premium editors, and hides the lciPotr items when the insurer lacks the
        ''' PotravinovaSpolocnost flag; in_Poistovna is only read, never assigned.
        ''' </summary>
        Private Sub NacitajHodnotyPoistne(Optional ByRef in_Poistovna As ObneDor.EcoSun.Data.tSocPoistovna = Nothing)

            Dim lPoistovna As ObneDor.EcoSun.Data.tSocPoistovna = Nothing
            ' Without an insurer, the record named "Sociálna poisťovňa" is looked up; if that also
            ' fails, nothing is hidden, loaded or refreshed.
            If in_Poistovna Is Nothing Then
                lPoistovna = Uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSocPoistovna.Nazov)), "Sociálna poisťovňa"))
            Else
                lPoistovna = in_Poistovna
            End If

            If lPoistovna IsNot Nothing Then
                ' The lciPotr items are only ever hidden here and never shown again, so once
                ' hidden they stay hidden for later calls on this form, even for an insurer with
                ' the flag set.
                If lPoistovna.PotravinovaSpolocnost = False Then
                    Me.lciPotrGP.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrIP.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrLabel.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrNP.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrOsp.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrPFP.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrPvN.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrRFS.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrSP.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrSpolu.Visibility = Utils.LayoutVisibility.Never
                    Me.lciPotrUP.Visibility = Utils.LayoutVisibility.Never
                End If

                ' Only 2110 and 2120 load values; other nodes leave the editors untouched, and a
                ' missing statement record also leaves the previous values in place.
                Select Case oTlacakTree.ParentIndex
                    Case 2110
                        ' The statement is matched by month from ROT.Obdobie, the application year
                        ' and the insurer Oid; FindObject yields a single record, so only one of
                        ' several records with the same key would be shown.
                        Dim CurrObjektP As tVykazSocialnaPoistovna = Uow.FindObject(GetType(tVykazSocialnaPoistovna), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=?", NameOf(tVykazSocialnaPoistovna.Mesiac), NameOf(tVykazSocialnaPoistovna.Rok), NameOf(tVykazSocialnaPoistovna.SocPoistovna), NameOf(tSocPoistovna.Oid)), AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok.ToInteger, lPoistovna.Oid))
                        If CurrObjektP IsNot Nothing Then
                            With CurrObjektP
                                Me.BCalcEditNPZamestnanec.EditValue = .NPZamestnanec
                                Me.BCalcEditNPZamestnavatel.EditValue = .NPZamestnavatel
                                Me.BCalcEditSPZamestnanec.EditValue = .SPZamestnanec
                                Me.BCalcEditSPZamestnavatel.EditValue = .SPZamestnavatel
                                Me.BCalcEditIPZamestnanec.EditValue = .IPZamestnanec
                                Me.BCalcEditIPZamestnavatel.EditValue = .IPZamestnavatel
                                Me.BCalcEditPvNZamestnanec.EditValue = .PvNZamestnanec
                                Me.BCalcEditPvNZamestnavatel.EditValue = .PvNZamestnavatel
                                Me.BCalcEditPFPZamestnavatel.EditValue = .PfpZamestnavatel
                                Me.BCalcEditUPZamestnavatel.EditValue = .UPZamestnavatel
                                Me.BCalcEditGPZamestnavatel.EditValue = .GPZamestnavatel
                                Me.BCalcEditRFSZamestnavatel.EditValue = .RFSZamestnavatel
                                Me.BCalcEditOSPZamestnanec.EditValue = .OSPZamestnanec

                                ' The grand total adds all thirteen employee and employer parts;
                                ' for example NP 10 + 20, SP 5 + 15 and zero elsewhere give 50.
                                Me.BCalcEditPoistneSpolu.EditValue = .NPZamestnanec + .NPZamestnavatel + .SPZamestnanec + .SPZamestnavatel + .IPZamestnanec + .IPZamestnavatel + .PvNZamestnanec + .PvNZamestnavatel + .UPZamestnavatel + .GPZamestnavatel + .RFSZamestnavatel + .OSPZamestnanec + .PfpZamestnavatel

                                Me.BCalcEditNPZamestnavatelPot.EditValue = .NPZamestnavatelPot
                                Me.BCalcEditSPZamestnavatelPot.EditValue = .SPZamestnavatelPot
                                Me.BCalcEditIPZamestnavatelPot.EditValue = .IPZamestnavatelPot
                                Me.BCalcEditPvNZamestnavatelPot.EditValue = .PvNZamestnavatelPot
                                Me.BCalcEditPFPZamestnavatelPot.EditValue = .PfpZamestnavatelPot
                                Me.BCalcEditUPZamestnavatelPot.EditValue = .UPZamestnavatel
                                Me.BCalcEditGPZamestnavatelPot.EditValue = .GPZamestnavatel
                                Me.BCalcEditRFSZamestnavatelPot.EditValue = .RFSZamestnavatelPot

                                ' The employee total sums five parts and the employer total sums
                                ' eight, so together they equal the grand total; with the numbers
                                ' above, 10 + 5 = 15 and 20 + 15 = 35 make the 50.
                                Me.BCalcEditSpoluZamestnanec.EditValue = .NPZamestnanec + .SPZamestnanec + .IPZamestnanec + .PvNZamestnanec + .OSPZamestnanec
                                Me.BCalcEditSpoluZamtel.EditValue = .NPZamestnavatel + .SPZamestnavatel + .IPZamestnavatel + .PvNZamestnavatel + .PfpZamestnavatel + .UPZamestnavatel + .GPZamestnavatel + .RFSZamestnavatel
                                ' This total adds the Pot fields but takes UP and GP from the
                                ' plain properties, which matches what the UP and GP Pot editors
                                ' above display.
                                Me.BCalcEditSpoluZamtelPot.EditValue = .NPZamestnavatelPot + .SPZamestnavatelPot + .IPZamestnavatelPot + .PvNZamestnavatelPot + .PfpZamestnavatelPot + .RFSZamestnavatelPot + .UPZamestnavatel + .GPZamestnavatel

                            End With
                        End If

                    Case 2120
                        ' The irregular statement uses the same key and the same editor mapping as
                        ' the 2110 branch, apart from the employer Pot total.
                        Dim CurrObjekt As tVykazSocialnaPoistovnaNepravidelny = Uow.FindObject(GetType(tVykazSocialnaPoistovnaNepravidelny), CriteriaOperator.Parse(String.Format("{0}=? And {1}=?  And {2}.{3}=?", NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac), NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok), NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna), NameOf(tSocPoistovna.Oid)), AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok.ToInteger, lPoistovna.Oid))
                        If CurrObjekt IsNot Nothing Then
                            With CurrObjekt
                                Me.BCalcEditNPZamestnanec.EditValue = .NPZamestnanec
                                Me.BCalcEditNPZamestnavatel.EditValue = .NPZamestnavatel
                                Me.BCalcEditSPZamestnanec.EditValue = .SPZamestnanec
                                Me.BCalcEditSPZamestnavatel.EditValue = .SPZamestnavatel
                                Me.BCalcEditIPZamestnanec.EditValue = .IPZamestnanec
                                Me.BCalcEditIPZamestnavatel.EditValue = .IPZamestnavatel
                                Me.BCalcEditPvNZamestnanec.EditValue = .PvNZamestnanec
                                Me.BCalcEditPvNZamestnavatel.EditValue = .PvNZamestnavatel
                                Me.BCalcEditPFPZamestnavatel.EditValue = .PfpZamestnavatel
                                Me.BCalcEditUPZamestnavatel.EditValue = .UPZamestnavatel
                                Me.BCalcEditGPZamestnavatel.EditValue = .GPZamestnavatel
                                Me.BCalcEditRFSZamestnavatel.EditValue = .RFSZamestnavatel
                                Me.BCalcEditOSPZamestnanec.EditValue = .OSPZamestnanec

                                Me.BCalcEditPoistneSpolu.EditValue = .NPZamestnanec + .NPZamestnavatel + .SPZamestnanec + .SPZamestnavatel + .IPZamestnanec + .IPZamestnavatel + .PvNZamestnanec + .PvNZamestnavatel + .UPZamestnavatel + .GPZamestnavatel + .RFSZamestnavatel + .OSPZamestnanec + .PfpZamestnavatel

                                Me.BCalcEditNPZamestnavatelPot.EditValue = .NPZamestnavatelPot
                                Me.BCalcEditSPZamestnavatelPot.EditValue = .SPZamestnavatelPot
                                Me.BCalcEditIPZamestnavatelPot.EditValue = .IPZamestnavatelPot
                                Me.BCalcEditPvNZamestnavatelPot.EditValue = .PvNZamestnavatelPot
                                Me.BCalcEditPFPZamestnavatelPot.EditValue = .PfpZamestnavatelPot
                                Me.BCalcEditUPZamestnavatelPot.EditValue = .UPZamestnavatel
                                Me.BCalcEditGPZamestnavatelPot.EditValue = .GPZamestnavatel
                                Me.BCalcEditRFSZamestnavatelPot.EditValue = .RFSZamestnavatelPot

                                Me.BCalcEditSpoluZamestnanec.EditValue = .NPZamestnanec + .SPZamestnanec + .IPZamestnanec + .PvNZamestnanec + .OSPZamestnanec
                                Me.BCalcEditSpoluZamtel.EditValue = .NPZamestnavatel + .SPZamestnavatel + .IPZamestnavatel + .PvNZamestnavatel + .PfpZamestnavatel + .UPZamestnavatel + .GPZamestnavatel + .RFSZamestnavatel
                                ' Instead of summing fields, the employer Pot total is computed by
                                ' DatoveFunkciePAM.VratCiastkuSocialne for the record's insurer,
                                ' month and year.
                                Me.BCalcEditSpoluZamtelPot.EditValue = DatoveFunkciePAM.VratCiastkuSocialne(
                                    Uow, CurrObjekt.SocPoistovna.Oid, CurrObjekt.Mesiac, CurrObjekt.Rok, Nothing, True, True)

                            End With
                        End If

                End Select

                ' Repaints the form so the changed visibility and values appear at once.
                Me.Refresh()
            End If

        End Sub

        ''' <summary>
        ''' Exports the statement XML only for nodes 2110 and 2120; any other node produces no file.
        ''' </summary>
        Private Sub GenerovatXML()
            Dim suffix As String
            Select Case oTlacakTree.ParentIndex
                Case 2110
                    ' The suffix joins MV, the year, the month padded to two digits and the first
                    ' letter of the benefit character's enum name; for example month 3 becomes
                    ' "03", giving MV_<year>_03_<letter>.
                    suffix = "MV" + "_" + Uow.AplikaciaData.ROT.AppRok.Rok + "_" + Uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"c) + "_" + CType(Me.ComboBoxCharakterDavky.EditValue, enumCharakterDavky).ToString.Substring(0, 1)

                    ' The class-based writer is chosen from a processed period onward, judged by
                    ' ObdobieRokMesiac. Before that, the text writer is used once today's date
                    ' passes a fixed day. Otherwise the template writer builds file names from
                    ' suffixRok.
                    If Uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202601 Then
                        TlacPolozkuXMLTrieda("MVPP_SP_XML", suffix + ".xml", False, oTlacakTree.Index, 1)
                    ElseIf Today.Date >= #07/01/2018# Then
                        TlacPolozkuXMLText("MVPP_SP_XML", suffix + ".xml", False, oTlacakTree.Index, 1)
                    Else
                        ' The last argument tells the template writer whether the benefit
                        ' character equals 1, and 2110 is passed as a fixed index in place of
                        ' oTlacakTree.Index.
                        TlacPolozkuXML("MVPP_SP_XML", "MVPP" + suffixRok + ".xml", "MVPP" + suffixRok + ".xsd", suffix + ".xml", suffix + ".xsd", False, 2110, CInt(Me.ComboBoxCharakterDavky.EditValue) = 1)
                    End If

                Case 2120
                    ' Same suffix scheme as 2110 with the VP prefix, so only the prefix tells the
                    ' two exports apart.
                    suffix = "VP" + "_" + Uow.AplikaciaData.ROT.AppRok.Rok + "_" + Uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"c) + "_" + CType(Me.ComboBoxCharakterDavky.EditValue, enumCharakterDavky).ToString.Substring(0, 1)

                    ' Here the class-based writer is chosen when either today's date or the
                    ' application year reaches its threshold, unlike the single period test used
                    ' for 2110.
                    If Today.Date >= #12/31/2025# OrElse Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger >= 2026 Then
                        TlacPolozkuXMLTrieda("VPP_SP_XML", suffix + ".xml", False, oTlacakTree.Index, 1)
                    ElseIf Today.Date > #05/31/2018# Then
                        TlacPolozkuXMLText("VPP_SP_XML", suffix + ".xml", False, oTlacakTree.Index, 1)
                    Else
                        ' The template path passes 2120 as the fixed index, along with the same
                        ' benefit character test as the 2110 branch.
                        TlacPolozkuXML("VPP_SP_XML", "VPP" + suffixRok + ".xml", "VPP" + suffixRok + ".xsd", suffix + ".xml", suffix + ".xsd", False, 2120, CInt(Me.ComboBoxCharakterDavky.EditValue) = 1)
                    End If
            End Select
        End Sub

    End Class

End Namespace
