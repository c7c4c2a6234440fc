' Moves data between the edited cash-register record EditRP and the register device through the rp
' object. Export turns stock cards into PLU records and logs the rows the device rejects. Import
' brings back sold PLU items or sales documents into XPO collections. The user can also generate a
' document from the imported items, clear sales, or delete PLUs on the device. Each operation
' resets the status label first with SetLabelInfo(), reports its communication state there, and
' restores the cursor in a Finally block.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Enums

Imports ObneDor.EcoSun.Data.Fenrevel

Imports ObneDor.EcoSun.Data.FiskalProPortalAPI
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel

    Partial Public Class EditRegPokladnica
        Inherits ObneDor.Fw.Win._frmEditDetail

        ''' <summary>
        ''' Reads the device's unit list and tax-level list first, because every card's PLU needs
        ''' IDs from both. Then it builds one PLU per card that has a matching tax level and sends
        ''' them all in a single SetRP_PLUs call.
        ''' </summary>
        Private Sub ExportToRpElcom(lZoznamKariet As List(Of tKarta))
            Try

                Cursor = Cursors.WaitCursor
                SetLabelInfo()
                BMemoEditLog.Text = "Log:" & vbCrLf

                Dim lZoznamPLU As New List(Of PLU)
                Dim lZoznamTypuObalov As New List(Of ItemInfo)
                Dim lResult = rp.GetRPMerneJednotky(EditRP, lZoznamTypuObalov)
                Dim lZoznamDanovychHladin As New List(Of ItemInfo)
                Dim lResult2 = rp.GetRPDanoveHladiny(EditRP, lZoznamDanovychHladin)
                ' The gate checks the unit-read state and the tax-list count, not lResult2 itself.
                ' The Else branch reports the unit-read state first and the tax-read state only
                ' when units succeeded.
                If lZoznamDanovychHladin.Count > 0 AndAlso lResult = eCommunicationState.AllRight Then
                    For Each lKarta In lZoznamKariet
                        Dim lCenaDph As Decimal
                        Dim lCenaDphFieldName As String
                        If EditRP.Sklad.Neviazany Then
                            ' The price field name is built from the integer value of
                            ' PredajnaCena. For example, a value of 2 reads "CenaDph2Neviazana"
                            ' from the card when the warehouse is unbound, and "CenaDph2" from the
                            ' catalog otherwise.
                            lCenaDphFieldName = String.Format("CenaDph{0}Neviazana", CInt(EditRP.PredajnaCena))
                            lCenaDph = CType(lKarta.GetMemberValue(lCenaDphFieldName), Decimal)
                        Else
                            lCenaDphFieldName = String.Format("CenaDph{0}", CInt(EditRP.PredajnaCena))
                            lCenaDph = CType(lKarta.Katalog.GetMemberValue(lCenaDphFieldName), Decimal)
                        End If

                        Dim lNazov = If(String.IsNullOrEmpty(lKarta.NazovPLU), lKarta.Katalog.Nazov, lKarta.NazovPLU)
                        Dim lEan As String = String.Empty
                        Dim lPLUNumber As Integer
                        If String.IsNullOrEmpty(lKarta.Katalog.EAN) Then
                            ' With no catalog EAN, the PLU number is left-padded to 13 digits. PLU
                            ' 42 becomes eleven zeros followed by 42.
                            lEan = lKarta.CisloPLU.ToString.PadLeft(13, "0"c)
                        Else
                            lEan = lKarta.Katalog.EAN
                        End If

                        ' The tax level is matched by name against DphSadzba.LogString, and its
                        ' device ID is taken. When nothing matches, FirstOrDefault gives 0 and the
                        ' card is skipped at the check below.
                        lPLUNumber = (From d In lZoznamDanovychHladin Where d.Name = lKarta.Katalog.DphSadzba.LogString Select d.ID).FirstOrDefault

                        Dim lMJ As New ItemInfo
                        lMJ.Name = String.Empty
                        If lKarta.Katalog.MJ Is Nothing Then
                            ' A catalog item without a unit is sent under the unit name "ks".
                            lMJ.Name = "ks"
                        Else
                            lMJ.Name = lKarta.Katalog.MJ.Kod
                        End If


                        Dim lTypObalu = (From d In lZoznamTypuObalov Where d.Name = lMJ.Name Select d).FirstOrDefault
                        ' A unit name the device does not list falls back to unit ID 1.
                        Dim lMJId As Integer = If(lTypObalu IsNot Nothing, lTypObalu.ID, 1)

                        Dim lDepartmentId = GetDepartmentId(lKarta)

                        Dim lAllowFreeSale As Boolean
                        ' Free-price sale is allowed when the register permits price changes, or
                        ' when the card's price is exactly zero.
                        lAllowFreeSale = EditRP.ZmenaCenyNaRP Or lCenaDph = CType(0, Decimal)

                        ' 0 means no related packaging PLU.
                        Dim lPLURelated As Integer = DajNeoddelitelnyObal(lKarta)

                        If lPLUNumber > 0 Then
                            lZoznamPLU.Add(New PLU(lKarta.CisloPLU, lNazov, lCenaDph, lEan, lPLUNumber, lDepartmentId, lMJId, lAllowFreeSale, lPLURelated))
                        End If
                    Next

                    If lZoznamPLU.Count > 0 Then
                        Dim lZoznamCoSaNezapisalo As New List(Of PLU_RecordState)
                        ' SetRP_PLUs fills lZoznamCoSaNezapisalo with the records the device did
                        ' not store. Each of them is appended to the log.
                        Dim lResult3 = rp.SetRP_PLUs(EditRP, lZoznamPLU, lZoznamCoSaNezapisalo)
                        SetLabelInfo(lResult3)
                        For Each pluErr In lZoznamCoSaNezapisalo
                            BMemoEditLog.Text &= pluErr.ToString & vbCrLf
                        Next
                    Else
                        BMemoEditLog.Text &= "Neboli zapísané žiadne karty do RP"
                    End If
                Else
                    If lResult <> eCommunicationState.AllRight Then
                        SetLabelInfo(lResult)
                    Else
                        SetLabelInfo(lResult2)
                    End If
                End If
            Catch ex As Exception
                ' Any exception ends the export with a warning. Log lines already written stay
                ' visible.
                Vystraha("Zlyhal zápis PLU do RP: " & vbCrLf & ex.Message)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' Finds the stock card, in the register's warehouse, for the catalog item's inseparable
        ''' packaging (Obal) and returns its PLU number. It returns 0 when there is no packaging, no
        ''' such card, or the card's PLU is not positive.
        ''' </summary>
        Private Function DajNeoddelitelnyObal(ByRef in_Karta As tKarta) As Integer
            DajNeoddelitelnyObal = 0
            If in_Karta.Katalog.NeoddelitelnyObal IsNot Nothing Then
                Dim lMjPV = in_Karta.Katalog.NeoddelitelnyObal
                Dim lKatalogID As Guid = lMjPV.Obal.Oid
                ' The criteria compare Sklad and Katalog to the two Oids passed as positional
                ' parameters, and FindObject searches within EditUnitOfWork.
                Dim lKartaObal = EditUnitOfWork.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Sklad", "Katalog"), EditRP.Sklad.Oid, lKatalogID))
                If lKartaObal IsNot Nothing AndAlso lKartaObal.CisloPLU > 0 Then
                    DajNeoddelitelnyObal = lKartaObal.CisloPLU
                End If
            End If
        End Function

        ''' <summary>
        ''' Returns the ID of the first department in EditRP.Departmenty that has a group linked to
        ''' the card's goods group. When none matches, it returns 1.
        ''' </summary>
        Private Function GetDepartmentId(lKarta As tKarta) As Integer
            Dim lResult As Integer = -1
            For Each lDepartment As tDepartment In EditRP.Departmenty
                For Each nDepSkupina As tDepartmentSkupina In lDepartment.DepartmentySkupiny
                    ' When KartaSkupina is Nothing, the null-conditional comparison yields
                    ' Nothing, which If treats as False, so the card falls through to the default
                    ' department.
                    If nDepSkupina.TovarovaSkupina.Oid = lKarta.Katalog.KartaSkupina?.Oid Then
                        lResult = lDepartment.ID
                        Exit For
                    End If
                Next
                ' The inner Exit For leaves only the group loop, so this check stops the
                ' department loop once a match is found.
                If lResult > -1 Then
                    Exit For
                End If
            Next

            Return If(lResult = -1, 1, lResult)

        End Function

        ''' <summary>
        ''' Resets the log. When no stock cards are assigned to the register, it adds a warning
        ''' telling the user where to pick them.
        ''' </summary>
        Private Sub NastavLog(lRowsCount As Integer)
            BMemoEditLog.Text = "Log:" & vbCrLf
            If lRowsCount = 0 Then
                BMemoEditLog.Text &= "POZOR, NEMÁTE VYBRANÉ ŽIADNE SKLADOVÉ KARTY PRE REGISTRAČNÚ POKLADŇU!" & vbCrLf
                BMemoEditLog.Text &= "(V hlavnom menu si vyberte Evidencia -> Skladové karty a tam zvoľte Správa PLU)"
            End If
        End Sub

#Region "ImportFromRp"

        Private Sub ImportFromRP() Handles UPanelGridRpPolozky1.OnImportFromRP
            ImportFromRpElcom()
        End Sub

        Private Sub ImportFromRpFP() Handles UPanelGridParagon.OnImportFromRP
            ImportFromRpFiskalPro()
        End Sub

        ''' <summary>
        ''' Asks for a start date, and Item1 False means the user cancelled. It then fetches
        ''' documents and shops from the device and turns each sale document into a receipt in
        ''' xPCollectionSunDoklady. rp must be an RpFiskalPro, otherwise CType throws.
        ''' </summary>
        Private Sub ImportFromRpFiskalPro()
            Dim lDatumOd = ZadajDatum("Zadajte dátum od ktorého sa načítajú tržby", "", Today)
            If lDatumOd.Item1 = False Then Exit Sub

            Me.Cursor = Cursors.WaitCursor
            UPanelGridParagon.Enabled = False

            Dim lDatum = lDatumOd.Item2

            SetLabelInfo()
            Dim lFP As RpFiskalPro = CType(rp, RpFiskalPro)
            Dim lDocs As New DocumentListItemModel()
            Dim lResult = lFP.GetRpDokumenty(EditRP, lDatum, lDocs)

            Dim lShops As New ShopListModel()
            Dim lResultShops = lFP.GetRpShops(EditRP, lShops)

            ' A reply without a document list imports nothing and ends with the "no sale" notice.
            If lDocs.documents IsNot Nothing Then
                For Each itm In lDocs.documents

                    ' Only documents of type Predaj and PredajNávratStorno are converted. All
                    ' other document types are skipped.
                    If Not (itm.documentType = eDocumentType.Predaj Or itm.documentType = eDocumentType.PredajNávratStorno) Then
                        Continue For
                    End If
                    lFP.VytvorParagon(itm, EditRP, xPCollectionSunDoklady, lShops)

                Next
            End If


            UPanelGridParagon.Enabled = True
            Me.Cursor = Cursors.Default
            If xPCollectionSunDoklady.Count = 0 Then
                Info.Oznam("V RP nie je zaregistrovaný predaj!")
            End If
        End Sub

        ''' <summary>
        ''' Reads all PLUs with their sales and the tax levels from the device. It then rebuilds
        ''' xPCollectionSun1 from them and commits EditUnitOfWork.
        ''' </summary>
        Private Sub ImportFromRpElcom()
            Me.Cursor = Cursors.WaitCursor
            UPanelGridRpPolozky1.Enabled = False
            Try
                SetLabelInfo()

                Dim lZoznamPLU As New List(Of PLU)
                Dim lResult = rp.GetRP_PLUs(EditRP, lZoznamPLU)

                Dim lZoznamDanovychHladin As New List(Of ItemInfo)
                Dim lResultDanHladiny = rp.GetRPDanoveHladiny(EditRP, lZoznamDanovychHladin)

                If lResult = eCommunicationState.AllRight AndAlso lZoznamDanovychHladin.Count > 0 Then
                    ' Earlier items are deleted only after confirmation. If the user declines, the
                    ' count stays above zero and the next check skips the import, so the old items
                    ' remain.
                    If xPCollectionSun1.Count > 0 AndAlso Info.Yn("Načítaním PLU z pokladne sa vymažu skôr stiahnuté položky. Napriek tomu pokračovať?") Then
                        EditUnitOfWork.Delete(xPCollectionSun1)
                    End If
                    If xPCollectionSun1.Count = 0 Then
                        ' Each device PLU becomes a new tRpPolozka in EditRP.Uow, carrying its
                        ' name, number, EAN, sold quantity and takings.
                        Dim lZoznam = (From p In lZoznamPLU Select New tRpPolozka(EditRP.Uow) With {.RP = EditRP, .Nazov = p.NAME, .PLU = p.NUMBER, .EAN = p.BARCODE, .PredaneMnozstvo = p.QUANTITY, .Trzba = p.AMOUNT}).ToList
                        For Each vRpPolozka In lZoznam
                            ' Lookup by PLU number. With duplicate numbers, every item gets the
                            ' first PLU's tax rate.
                            Dim lPLU = lZoznamPLU.FirstOrDefault(Function(p) p.NUMBER = vRpPolozka.PLU)
                            Dim lDanovaHladina = lZoznamDanovychHladin.FirstOrDefault(Function(p) p.ID = lPLU.TAXRATE)
                            Dim lDanovaSadzba As Decimal
                            If lDanovaHladina Is Nothing Then
                                lDanovaSadzba = CType(0, Decimal)
                            Else
                                ' The first value of the tax level is read as the percentage. An
                                ' unmatched level gives 0, and the item then takes the first
                                ' tDphSadzba with Percento 0, or Nothing if there is none.
                                lDanovaSadzba = lDanovaHladina.Values(0).ToDecimal
                            End If
                            vRpPolozka.DphHladina = (From d In New XPQuery(Of tDphSadzba)(EditUnitOfWork) Where d.Percento = lDanovaSadzba Select d).FirstOrDefault
                            xPCollectionSun1.Add(vRpPolozka)
                        Next
                        EditUnitOfWork.CommitChanges()
                    End If

                Else
                    If lResult <> eCommunicationState.AllRight Then
                        SetLabelInfo(lResult)
                    Else
                        SetLabelInfo(lResultDanHladiny)
                    End If
                End If

            Catch ex As Exception
                Vystraha("Zlyhalo čítanie PLU z RP: " & vbCrLf & ex.Message)
            Finally
                UPanelGridRpPolozky1.Enabled = True
                Me.Cursor = Cursors.Default
                ' This runs even after a failure, so an empty collection always ends with the "no
                ' sale registered" notice.
                If xPCollectionSun1.Count = 0 Then
                    Info.Oznam("V RP nie je zaregistrovaný predaj!")
                End If
            End Try
        End Sub

#End Region

#Region "GenerujDoklad"
        ''' <summary>
        ''' Requires a document type and a warehouse on the register, and asks again if these items
        ''' were already turned into a document. Exit Sub inside Try still runs Finally, so the
        ''' cursor is restored.
        ''' </summary>
        Private Sub GenerujDoklad() Handles UPanelGridRpPolozky1.OnDocGenerate
            Me.Cursor = Cursors.WaitCursor
            Try
                SetLabelInfo()
                If MaHodnotu(EditRP.TypDokladu) = False Then
                    Vystraha("Pozor, nevybrali ste v nastaveniach RP žiadny typ dokladu")
                    Exit Sub
                End If

                If MaHodnotu(EditRP.Sklad) = False Then
                    Vystraha("Pozor, nevybrali ste v nastaveniach RP žiadny sklad")
                    Exit Sub
                End If

                If DokladGenerovany() AndAlso Info.Yn("Doklad z týchto položiek už bol generovaný. Generovať znova?") = False Then
                    Exit Sub
                End If

                ' The document is saved before its Cislo is stamped on the items. One
                ' CommitChanges then persists the item changes.
                Dim lDoklad = VytvorDoklad()
                lDoklad.Save()
                SetDokladPrePolozky(lDoklad.Cislo)

                EditUnitOfWork.CommitChanges()

                If Info.Yn($"Doklad '{lDoklad.Cislo}' bol vygenerovaný, vymazať tržby v podkladni?") = False Then Exit Sub
                Me.Cursor = Cursors.WaitCursor
                Dim lInfoMessage As String = String.Empty
                Dim lResult As eCommunicationState = eCommunicationState.ConnectionFailed
                Dim lAttempts As Integer = 0
                ' lResult starts as ConnectionFailed, so ClearPLUSales runs at least once. It
                ' repeats until it returns AllRight or five calls have been made, and lInfoMessage
                ' keeps the last call's text.
                While lResult <> eCommunicationState.AllRight AndAlso lAttempts < 5
                    lResult = rp.ClearPLUSales(EditRP, lInfoMessage)
                    lAttempts += 1
                End While

                ' Success needs both an empty message and AllRight. Otherwise the device message
                ' is appended to the status label.
                If String.IsNullOrEmpty(lInfoMessage) And lResult = eCommunicationState.AllRight Then
                    Info.Oznam("Tržby v pokladni boli vymazané")
                    Exit Sub
                End If
                BLabelInfo.Text &= " - " & lInfoMessage
            Catch ex As Exception
                Vystraha("Zlyhalo generovanie dokladu: " & vbCrLf & ex.Message)
            Finally
                Me.Cursor = Cursors.Default
            End Try

        End Sub
#End Region

#Region "Vynuluj, Vymaz PLU"

        ''' <summary>
        ''' Clears sales on the device once, with no retry, after a single confirmation.
        ''' </summary>
        Private Sub VynulujPredajPLU() Handles UPanelGridRpPolozky1.OnRemovePLU
            Me.Cursor = Cursors.WaitCursor
            Try
                SetLabelInfo()
                If Info.Yn("Vynulovať tržby v pokladni?") = False Then
                    Exit Sub
                End If
                Dim lErrorMessage As String = String.Empty
                Dim lResult = rp.ClearPLUSales(EditRP, lErrorMessage)
                Dim lResultClearPLUs As eCommunicationState = eCommunicationState.AllRight
                SetLabelInfo(lResult)
                ' Success needs an empty error message and AllRight. Otherwise the device message
                ' is appended after the state text set above.
                If String.IsNullOrEmpty(lErrorMessage) And lResult = eCommunicationState.AllRight Then
                    If lResultClearPLUs = eCommunicationState.AllRight Then
                        Info.Oznam("Tržby v pokladni boli vymazané")
                    Else
                        SetLabelInfo(lResultClearPLUs)
                    End If
                Else
                    BLabelInfo.Text &= " - " & lErrorMessage
                End If

            Catch ex As Exception
                Vystraha("Zlyhalo mazanie tržby na PLU v RP: " & vbCrLf & ex.Message)
            Finally
                Me.Cursor = Cursors.Default
            End Try
        End Sub

        ''' <summary>
        ''' Needs two confirmations, the first one before the wait cursor and Try. It then clears
        ''' sales and deletes PLUs on the device.
        ''' </summary>
        Private Sub ZmazPLUvRP() Handles UPanelGridRpKarta1.ZmazaniePLUvRP
            If Info.Yn("Potvrdením tejto voľby sa fyzicky zmažú tovarové položky (PLU) v RP!", "Pokračovať v mazaní tovarových položiek (PLU) v RP?") = False Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Try
                SetLabelInfo()
                If Info.Yn("Vymazať PLU v pokladni?") = False Then
                    Exit Sub
                End If
                Dim lErrorMessage As String = String.Empty
                Dim lResult = rp.ClearPLUSales(EditRP, lErrorMessage)
                ' ClearPLU runs whatever ClearPLUSales returned. Its own state is shown only when
                ' clearing sales succeeded.
                Dim lResultClearPLUs As eCommunicationState = rp.ClearPLU(EditRP)
                SetLabelInfo(lResult)

                If String.IsNullOrEmpty(lErrorMessage) And lResult = eCommunicationState.AllRight Then
                    If lResultClearPLUs = eCommunicationState.AllRight Then
                        Info.Oznam("PLU v pokladni boli vymazané")
                    Else
                        SetLabelInfo(lResultClearPLUs)
                    End If
                Else
                    BLabelInfo.Text &= " - " & lErrorMessage
                End If
            Catch ex As Exception
                Vystraha("Zlyhalo mazanie PLU v RP: " & vbCrLf & ex.Message)

            Finally
                Me.Cursor = Cursors.Default
            End Try

        End Sub
#End Region

#Region "Properties"

        ''' <summary>
        ''' Filters the items grid to EditRP's rows. With the flag set, it shows only rows with
        ''' PredaneMnozstvo above zero, because the interpolation produces "RP.Oid = ? And
        ''' PredaneMnozstvo &gt; 0".
        ''' </summary>
        Private Sub DataSourceCriteriaChanged(lenNenulove As Boolean) Handles UPanelGridRpPolozky1.OnLenNenuloveCheckedChanged
            If lenNenulove = True Then
                xPCollectionSun1.Criteria = CriteriaOperator.Parse($"{"RP"}.{"Oid"} = ? And {"PredaneMnozstvo"} > 0", EditRP.Oid)
            Else
                xPCollectionSun1.Criteria = CriteriaOperator.Parse($"{"RP"}.{"Oid"} = ?", EditRP.Oid)
            End If
        End Sub

#End Region

    End Class

End Namespace
