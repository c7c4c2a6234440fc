' Fills named fields of FDF form templates from the selected employment record
' (tPamPracovnyPomer), its employee (tPamKmen) and, for one form, the own organization held in
' application settings. Each method reads sourceObject, writes values through lFdf.Nahrad or
' lFdf.NahradParameter, and returns early when a needed object is Nothing, which leaves the
' remaining fields unfilled. The two notice methods warn and stop when the selection is not an
' employment record. PripravELDP fills one 13-row sheet per call and passes the row counter, sheet
' number and continue flag back to its caller through ByRef arguments. It also re-sorts the
' record's PamELDP collection for the duration of the call and restores the original sorting
' afterwards.
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToFDFPam
        Inherits MainExportToFDFPam

        Private Sub PripravParamOznamenieDochodca()
            If Not IsNothing(sourceObject) Then
                ' The exact GetType comparison rejects subclasses as well, with the same warning.
                ' When nothing is selected, the method does nothing and shows no warning.
                If Not sourceObject.GetType() Is GetType(tPamPracovnyPomer) Then
                    ObneDor.Fw.Win.Info.Vystraha("Vyberte pracovný pomer pre ktorý sa bude generovať FDF súbor !")
                    Return
                End If
                Dim tPamPracovnyPomer As tPamPracovnyPomer = CType(sourceObject, tPamPracovnyPomer)
                If tPamPracovnyPomer Is Nothing Then Return
                Dim tPamKmen As tPamKmen = tPamPracovnyPomer.Zamestnanec
                If tPamKmen Is Nothing Then Return
                ' The employee address is written only when a postal address exists. Otherwise the
                ' field keeps its template value.
                If tPamKmen.PostovaAdresa IsNot Nothing Then lFdf.Nahrad("adresazamestnanec", tPamKmen.PostovaAdresa.CelaAdresa, True)
                lFdf.Nahrad("priezvisko", tPamKmen.Priezvisko, True)
                lFdf.Nahrad("meno", tPamKmen.Meno, True)
                lFdf.Nahrad("rodnecislo", tPamKmen.RodneCislo, False)
                If tPamKmen.Titul IsNot Nothing Then lFdf.Nahrad("titul", tPamKmen.Titul.Titul, False)
                lFdf.Nahrad("zaciatokpp", tPamPracovnyPomer.Zaciatok.ToString("dd.MM.yyyy"), False)
                ' A MinValue in OznUkoncUplatnenieOOP counts as unset and selects the Zaciatok
                ' branch. Only one of the two parameters and one of the two date fields gets
                ' filled, and both branches write Zaciatok as the date.
                If tPamPracovnyPomer.OznUkoncUplatnenieOOP = DateTime.MinValue Then
                    Me.lFdf.NahradParameter("Zaciatok", "1", False)
                    lFdf.Nahrad("OznamenieOOPzac", tPamPracovnyPomer.Zaciatok.ToString("dd.MM.yyyy"), False)
                Else
                    Me.lFdf.NahradParameter("Koniec", "1", False)
                    lFdf.Nahrad("OznamenieOOPkon", tPamPracovnyPomer.Zaciatok.ToString("dd.MM.yyyy"), False)
                End If
                ' The month name comes from the application's current period. The year keeps only
                ' its last two characters, so a Rok of "2024" becomes "24". Substring(2) needs at
                ' least two characters.
                lFdf.Nahrad("mesiac", PomocneFunkcie.NazovMesiacaSk(uow.AplikaciaData.ROT.Obdobie), False)
                lFdf.Nahrad("rok", uow.AplikaciaData.ROT.AppRok.Rok.Substring(2), False)
                lFdf.Nahrad("NastupMesiac", PomocneFunkcie.NazovMesiacaSk(tPamPracovnyPomer.Zaciatok.Month), False)
                ' The start year is cut the same way, so 2019 becomes "19".
                lFdf.Nahrad("NastupRok", tPamPracovnyPomer.Zaciatok.Year.ToString().Substring(2), False)
                ' The cast assumes AplikaciaData is an AplikaciaDataEcosun at runtime.
                Dim tOrganizacia As ObneDor.EcoSun.Data.tOrganizacia = CType(Me.uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                ' When no own organization is set, the method stops here, and firma, the
                ' organization address and dna stay unfilled.
                If tOrganizacia Is Nothing Then Return
                lFdf.Nahrad("firma", tOrganizacia.Nazov, True)
                If tOrganizacia.PostovaAdresa IsNot Nothing Then
                    ' A non-Nothing FyzickaOsoba routes the address into adresafo. Otherwise it
                    ' goes to adresapo, so only one of the two fields is ever filled.
                    If tOrganizacia.FyzickaOsoba IsNot Nothing Then
                        lFdf.Nahrad("adresafo", tOrganizacia.PostovaAdresa.CelaAdresa, True)
                    Else
                        lFdf.Nahrad("adresapo", tOrganizacia.PostovaAdresa.CelaAdresa, True)
                    End If
                End If
                lFdf.Nahrad("dna", Today.ToString("dd.MM.yyyy"), False)
            End If
        End Sub

        ''' <summary>
        ''' Fills a second notice form from the same employment record. Unlike the method above, it
        ''' splits the employee address into street, number, town, postal code and country fields.
        ''' </summary>
        Private Sub PripravParamOznamenieOP_ZP()
            If Not IsNothing(sourceObject) Then
                If Not sourceObject.GetType() Is GetType(tPamPracovnyPomer) Then
                    ObneDor.Fw.Win.Info.Vystraha("Vyberte pracovný pomer pre ktorý sa bude generovať FDF súbor !")
                    Return
                End If
                Dim tPamPracovnyPomer As tPamPracovnyPomer = CType(sourceObject, tPamPracovnyPomer)
                If tPamPracovnyPomer Is Nothing Then Return
                Dim tPamKmen As tPamKmen = tPamPracovnyPomer.Zamestnanec
                If tPamKmen Is Nothing Then Return
                lFdf.Nahrad( "Priezvisko", tPamKmen.Priezvisko, True )
                lFdf.Nahrad( "Meno", tPamKmen.Meno, True )
                lFdf.Nahrad( "RodneCislo", tPamKmen.RodneCislo, False )
                If tPamKmen.Titul IsNot Nothing Then lFdf.Nahrad( "TitulPred", tPamKmen.Titul.Titul, False )
                If tPamKmen.TitulZa IsNot Nothing Then lFdf.Nahrad( "TitulZa", tPamKmen.TitulZa.TitulZa, False )
                If tPamKmen.PostovaAdresa IsNot Nothing Then
                    lFdf.Nahrad( "Ulica", tPamKmen.PostovaAdresa.Ulica, True )
                    ' The number falls back from Orientacne to Supisne to an empty string. For
                    ' example, Orientacne "" with Supisne "123" gives "123". IIf evaluates both
                    ' branches and returns Object, which is why ToString is applied.
                    lFdf.Nahrad( "Cislo", IIf( String.IsNullOrEmpty( tPamKmen.PostovaAdresa.Orientacne ), IIf( String.IsNullOrEmpty( tPamKmen.PostovaAdresa.Supisne ), "", tPamKmen.PostovaAdresa.Supisne ), tPamKmen.PostovaAdresa.Orientacne ).ToString(), False )
                    lFdf.Nahrad( "Obec", tPamKmen.PostovaAdresa.Mesto, True )
                    ' Spaces are removed from the postal code, so "811 01" becomes "81101". An
                    ' empty code leaves the field untouched.
                    If Not String.IsNullOrEmpty( tPamKmen.PostovaAdresa.PSC ) Then lFdf.Nahrad( "PSC", tPamKmen.PostovaAdresa?.PSC.Replace( " ", String.Empty ), False )
                    ' The country is written as its Skratka2 code, not its name.
                    If tPamKmen.PostovaAdresa.Stat IsNot Nothing Then lFdf.Nahrad( "Stat", tPamKmen.PostovaAdresa.Stat.Skratka2, False )
                End If
                ' The date goes through the AddDateToDictionary helper rather than being formatted
                ' here like the other dates.
                AddDateToDictionary( "Dna", Today )
            End If
        End Sub

        ''' <summary>
        ''' Fills one sheet of at most 13 insurance rows per call. in_Riadok is the running row
        ''' number across all sheets, in_List is the 1-based sheet number, and in_Pokracovat tells
        ''' the caller whether another sheet is needed. All three are updated for the next call.
        ''' </summary>
        Public Sub PripravELDP(ByRef in_Riadok As Integer, ByRef in_List As Integer, ByRef in_Pokracovat As Boolean)
            If Not IsNothing(sourceObject) Then
                ' This method has no type check. sourceObject must be a tPamPracovnyPomer, because
                ' CType raises InvalidCastException for an unrelated type.
                Dim PPP As tPamPracovnyPomer = CType(sourceObject, tPamPracovnyPomer)
                If PPP Is Nothing Then Return

                Dim tPamKmen As tPamKmen = PPP.Zamestnanec
                If tPamKmen Is Nothing Then Return

                ' This is the number of rows on one sheet, and it drives both the field suffix and
                ' the paging test below.
                Dim pocetRiadkov As Integer = 13

                lFdf.Nahrad("b12c96nfemployee_surname", tPamKmen.Priezvisko, True)
                lFdf.Nahrad("b12c96nfemployee_name", tPamKmen.Meno, True)

                If Not IsNothing(tPamKmen.MiestoNarodenia) Then
                    lFdf.Nahrad("b12c96nfemployee_birthplace", tPamKmen.MiestoNarodenia.NazovObce, True)
                End If
                lFdf.Nahrad("b12c96nfemployee_birthnumber", tPamKmen.RodneCislo, False)
                lFdf.Nahrad("b12c96nfemployee_birthdate", tPamKmen.DatumNarodenia.ToString("dd.MM.yyyy"), False)

                lFdf.Nahrad("b12c96nfemployee_surname_2", tPamKmen.RodnePriezvisko, True)
                ' Koniec is nullable. The end date is written only when it has a value that is not
                ' MinValue.
                If PPP.Koniec.HasValue AndAlso PPP.Koniec <> DateTime.MinValue Then lFdf.Nahrad("b12c96nfjob_end_date", PPP.Koniec.Value.ToString("dd.MM.yyyy"), False)
                lFdf.Nahrad("b12c96nfjob_start_date", PPP.Zaciatok.ToString("dd.MM.yyyy"), False)

                ' The null-conditional chain yields Nothing when the employee has no postal
                ' address, and that Nothing is passed on to Nahrad.
                lFdf.Nahrad("b12c96nfemployee_city", tPamKmen?.PostovaAdresa?.Mesto, True)
                lFdf.Nahrad("b12c96nfemployee_street", tPamKmen?.PostovaAdresa?.Ulica, True)
                lFdf.Nahrad("b12c96nfemployee_street_number", tPamKmen?.PostovaAdresa?.Orientacne, False)
                If tPamKmen.PostovaAdresa IsNot Nothing AndAlso Not String.IsNullOrEmpty( tPamKmen.PostovaAdresa.PSC ) Then lFdf.Nahrad( "b12c96nfemployee_zip", tPamKmen?.PostovaAdresa?.PSC.Replace( " ", String.Empty ), False )

                If tPamKmen.Titul IsNot Nothing Then
                    lFdf.Nahrad("b12c96nfemplyoee_title", tPamKmen.Titul.Titul, True)
                End If

                lFdf.Nahrad("b12c96nfemployer_city", PPP.Zamestnavatel?.FakturacnaAdresa.Mesto, True)
                lFdf.Nahrad("b12c96nfemployer_street", PPP.Zamestnavatel?.FakturacnaAdresa.Ulica, True)
                If Not String.IsNullOrEmpty(PPP.Zamestnavatel?.FakturacnaAdresa?.PSC) Then lFdf.Nahrad("b12c96nfemplyer_zip", PPP.Zamestnavatel?.FakturacnaAdresa?.PSC.Replace(" ", String.Empty), False)
                lFdf.Nahrad("b12c96nfeployer_street_number", PPP.Zamestnavatel?.FakturacnaAdresa?.Orientacne, False)

                lFdf.Nahrad("b12c96nfemployer_name", PPP.Zamestnavatel.Nazov, True)
                lFdf.Nahrad("b12c96nfemployer_number", PPP.Zamestnavatel.ICO, False)

                lFdf.Nahrad("b12c96nfdate_send", Now.Date.ToString("dd.MM.yyyy"), False)

                Dim spravajeZaznamu As DevExpress.Xpo.SortingCollection = New DevExpress.Xpo.SortingCollection()
                spravajeZaznamu.Add(New DevExpress.Xpo.SortProperty("PoistOd", DevExpress.Xpo.DB.SortingDirection.Ascending))
                ' The collection's current sorting is kept so it can be restored after the loop.
                ' Other code that enumerates PamELDP then sees its usual order.
                Dim spravanieOrg As DevExpress.Xpo.SortingCollection = PPP.PamELDP.Sorting
                PPP.PamELDP.Sorting = spravajeZaznamu
                Dim l_Riadok As Integer = in_Riadok

                Dim Oprava As tPamELDP = Nothing

                Dim spravajeZaznamu1 As DevExpress.Xpo.SortingCollection = New DevExpress.Xpo.SortingCollection()
                spravajeZaznamu1.Add(New DevExpress.Xpo.SortProperty("Rok", DevExpress.Xpo.DB.SortingDirection.Ascending))
                spravajeZaznamu1.Add(New DevExpress.Xpo.SortProperty("PoistOd", DevExpress.Xpo.DB.SortingDirection.Ascending))

                ' The rows are listed by Rok and then by PoistOd. This assignment replaces the
                ' PoistOd-only sorting set just above.
                PPP.PamELDP.Sorting = spravajeZaznamu1

                For Each PamELDP As tPamELDP In PPP.PamELDP
                    ' l_Riadok skips records already printed on earlier sheets. For example, with
                    ' in_Riadok = 14 on the second call, the first 13 records are skipped as
                    ' l_Riadok counts down to 1, and the 14th is printed. The skip counts
                    ' collection records, while in_Riadok only grows for printed rows.
                    If l_Riadok > 1 Then
                        l_Riadok -= 1
                    Else
                        ' This looks up a correction record (Opravny = True) for the same
                        ' employment record and the same PoistOd. A non-correction record that has
                        ' such a counterpart is not printed, and the counterpart is printed in its
                        ' place when the loop reaches it.
                        Oprava = CType(uow.FindObject(GetType(tPamELDP), DevExpress.Data.Filtering.CriteriaOperator.Parse("PamPracovnyPomer.Oid=? And PoistOd=? And Opravny = ?", PPP.Oid, PamELDP.PoistOd, True)), tPamELDP)
                        If PamELDP.Opravny = False AndAlso Oprava IsNot Nothing Then Continue For

                        ' The field suffix is the row's position on the current sheet, in_Riadok -
                        ' 13 * (in_List - 1). Row 1 uses the bare name, and later rows get "_n".
                        ' For example, in_List = 2 with in_Riadok = 15 gives position 2 and the
                        ' name "b12c96nfkal_rok_2", while in_Riadok = 14 gives the bare
                        ' "b12c96nfkal_rok".
                        lFdf.Nahrad($"b12c96nfkal_rok{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.Rok.ToString, False)
                        ' A "Nezadaný" insurance sign is blanked out, so the field stays empty.
                        lFdf.Nahrad($"b12c96nfznak_poist{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.ZnakPoistenia.ToString.Replace("Nezadaný", String.Empty), False)

                        ' A MinValue date counts as unset, and its day and month fields are left
                        ' as they are in the template.
                        If PamELDP.PoistOd <> DateTime.MinValue Then
                            lFdf.Nahrad($"b12c96nfod_poist_den{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.PoistOd.ToString("dd"), False)
                            lFdf.Nahrad($"b12c96nfod_poist_mes{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.PoistOd.ToString("MM"), False)
                        End If

                        If PamELDP.PoistDo <> DateTime.MinValue Then
                            lFdf.Nahrad($"b12c96nfdo_poist_den{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.PoistDo.ToString("dd"), False)
                            lFdf.Nahrad($"b12c96nfdo_poist_mes{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.PoistDo.ToString("MM"), False)
                        End If

                        lFdf.Nahrad($"b12c96nfvz_poist{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.VZ.ToString, False)
                        lFdf.Nahrad($"b12c96nfvz_vd_poist{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.VZvylucDoba.ToString, False)
                        lFdf.Nahrad($"b12c96nfkal_dni_vd{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.DniVylucDoba.ToString, False)

                        ' The sign and dates are written a second time to fields carrying the "@@"
                        ' prefix, using the same row suffix.
                        lFdf.Nahrad($"@@b12c96nfznak_poist{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.ZnakPoistenia.ToString.Replace("Nezadaný", String.Empty), False)

                        If PamELDP.PoistOd <> DateTime.MinValue Then
                            lFdf.Nahrad($"@@b12c96nfod_poist_den{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.PoistOd.ToString("dd"), False)
                            lFdf.Nahrad($"@@b12c96nfod_poist_mes{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.PoistOd.ToString("MM"), False)
                        End If

                        If PamELDP.PoistDo <> DateTime.MinValue Then
                            lFdf.Nahrad($"@@b12c96nfdo_poist_den{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.PoistDo.ToString("dd"), False)
                            lFdf.Nahrad($"@@b12c96nfdo_poist_mes{ IIf(in_Riadok - pocetRiadkov * (in_List - 1) > 1, "_" & (in_Riadok - pocetRiadkov * (in_List - 1)).ToString, String.Empty) }", PamELDP.PoistDo.ToString("MM"), False)
                        End If

                        in_Riadok += 1

                        ' The sheet is full once the row counter passes 13 * in_List. For example,
                        ' after the 13th row on sheet 1, in_Riadok is 14 and 13 < 14, so in_List
                        ' becomes 2. With 20 records, 20 >= 14 sets in_Pokracovat to True, and the
                        ' loop exits. When no row is printed at all, in_Pokracovat keeps the
                        ' caller's value.
                        If pocetRiadkov * in_List < in_Riadok Then
                            in_List += 1
                            If PPP.PamELDP.Count >= in_Riadok Then
                                in_Pokracovat = True
                            Else
                                in_Pokracovat = False
                            End If
                            Exit For
                        Else
                            in_Pokracovat = False
                        End If
                    End If
                Next

                ' This restores the sorting saved before the loop. It also runs after an early
                ' Exit For.
                PPP.PamELDP.Sorting = spravanieOrg
            End If
        End Sub

    End Class
End Namespace
