' Reacts to a change of the personnel statistics type by showing that type's group of parameters,
' setting oTlacakTree.Index and filling in default inputs. The handler first resets the index to
' 8002 and hides LayoutStredisko, so every selection starts from the same base before its case
' overrides them. The application year and period come from the UnitOfWorkSun behind Uow, while
' lRok and lMesiac supply the PrvaPomoc defaults, including the end date built by
' DatumUdrzaniaMiestaDo.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Namespace EcoSun.Win.Pam

    Partial Public Class TlacakStatistiky
        Inherits TlacakEcoSun

        Private Sub BEnumGridLookUpEditTypStatistiky_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditTypStatistiky.EditValueChanged

            ' Baseline index that Stavebna_491 and PracaA_2_04 keep and the other cases overwrite,
            ' so an index from an earlier selection never carries over.
            oTlacakTree.Index = 8002

            LayoutStredisko.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' Each case sets all five parameter groups, leaving exactly one visible; a value
            ' matching no case leaves the groups as they were, with only LayoutStredisko hidden.
            Select Case CType(BEnumGridLookUpEditTypStatistiky.EditValue, enumTypPersonalnejStatistiky)

                Case enumTypPersonalnejStatistiky.Stavebna_491

                    LCGroupPrvaPomoc01.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupPraca2_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupUNP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    BLayoutControlGroupPracaB02_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupModul491.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Case enumTypPersonalnejStatistiky.PracaA_2_04

                    ' Only this type shows LayoutStredisko, undoing the hide done at the top of
                    ' the handler.
                    LayoutStredisko.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    Dim hsq = New XPQuery(Of tHS)(Uow)
                    Dim qHSo = New XPQuery(Of tPamMzdyVypocet)(Uow)

                    ' Yields each tHS name at most once, limited to tHS rows reached through
                    ' PracPomer.Parametre.HS of tPamMzdyVypocet rows whose Rok equals the
                    ' application year.
                    Dim Stredisko = From a In hsq
                              Join c In qHSo On a Equals c.PracPomer.Parametre.HS
                              Where c.Rok = CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger
                              Select a.Nazov Distinct

                    Dim StrediskoText As List(Of String) = Stredisko.ToList
                    ' Names are added in alphabetical order, appended to whatever the combo
                    ' already holds.
                    For Each hS In StrediskoText.OrderBy(Function(b As String) b).Select(Function(b As String) b)

                        CheckedComboBoxEditStredisko.Properties.Items.Add(hS)
                    Next

                    ' When the year has no matching rows, a single empty-string entry is added so
                    ' the combo is not left without items.
                    If CheckedComboBoxEditStredisko.Properties.Items.Count = 0 Then

                        CheckedComboBoxEditStredisko.Properties.Items.Add(String.Empty)
                    End If


                    LCGroupPrvaPomoc01.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupModul491.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupUNP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    BLayoutControlGroupPracaB02_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupPraca2_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                    ' Maps the period to a quarter; the first matching branch wins, so overlapping
                    ' bounds are decided by order. Periods 1–7 give 1 Jan–31 Mar, 8–10 give 1
                    ' Apr–30 Jun, 11 gives 1 Jul–30 Sep, and 12 or higher gives 1 Oct–31 Dec. For
                    ' example, period 7 enters the second branch, and period 10 enters the third.
                    If CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie < 4 Then

                        BDateEditZistovanieOD.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 1, 1)
                        BDateEditZistovanieDO.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 3, 31)

                    ElseIf CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie > 3 AndAlso
                            CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie <= 7 Then

                        BDateEditZistovanieOD.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 1, 1)
                        BDateEditZistovanieDO.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 3, 31)

                    ElseIf CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie > 6 AndAlso
                                                           CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie <= 10 Then

                        BDateEditZistovanieOD.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 4, 1)
                        BDateEditZistovanieDO.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 6, 30)

                    ElseIf CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie > 9 AndAlso
                                                  CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie < 12 Then

                        BDateEditZistovanieOD.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 7, 1)
                        BDateEditZistovanieDO.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 9, 30)

                    Else

                        BDateEditZistovanieOD.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 10, 1)
                        BDateEditZistovanieDO.EditValue = New Date(CType(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok, String).ToInteger, 12, 31)

                    End If

                Case enumTypPersonalnejStatistiky.UNP_1_01

                    ' UNP_1_01, PrvaPomoc and PracaB_2_04 each replace the 8002 baseline with
                    ' their own index.
                    oTlacakTree.Index = 80002

                    LCGroupPrvaPomoc01.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupModul491.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupPraca2_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    BLayoutControlGroupPracaB02_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupUNP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


                Case enumTypPersonalnejStatistiky.PrvaPomoc

                    oTlacakTree.Index = 80005

                    LCGroupModul491.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupPraca2_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupUNP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupPrvaPomoc01.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    BLayoutControlGroupPracaB02_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                    ' Both range lookups are filled from the same obdobiaTable, so their lists
                    ' match before the defaults below are chosen.
                    NastavObdobia(obdobiaTable, BLookUpEditOD, lMesiac, False)
                    NastavObdobia(obdobiaTable, BLookUpEditDO, lMesiac, False)

                    ' Default range is period 3 to period 6; these values must exist among the
                    ' items NastavObdobia loaded.
                    BLookUpEditOD.EditValue = 3

                    BLookUpEditDO.EditValue = 6

                    BTextEditRok.Text = lRok.ToString
                    ' Uses lMesiac rather than the OD/DO defaults; with lMesiac 3 the text is the
                    ' last day of the month six months after March, i.e. 30.09 of lRok.
                    BTextEditUdrzaneMiestaDo.Text = DatumUdrzaniaMiestaDo(lMesiac, 6)

                Case enumTypPersonalnejStatistiky.PracaB_2_04

                    oTlacakTree.Index = 80006

                    LCGroupModul491.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupPraca2_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupUNP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    LCGroupPrvaPomoc01.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    BLayoutControlGroupPracaB02_04.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End Select

        End Sub

        ''' <summary>
        ''' Returns the last day of the month lying in_Mesiacov months after in_MesiacDO in year
        ''' lRok. It moves to the first of the following month and steps back one day, which handles
        ''' month lengths and leap years. Example: in_MesiacDO 9, in_Mesiacov 6 gives 1 Sep +7
        ''' months = 1 Apr of the next year, minus a day = 31 Mar, so the year can roll over.
        ''' </summary>
        Private Function DatumUdrzaniaMiestaDo(in_MesiacDO As Integer, in_Mesiacov As Integer) As String

            ' in_MesiacDO must be 1–12, or the Date constructor throws
            ' ArgumentOutOfRangeException.
            Dim odDatum As Date = New Date(lRok, in_MesiacDO, 1)
            odDatum = odDatum.AddMonths(in_Mesiacov + 1)
            odDatum = odDatum.AddDays(-1)

            ' The dots in the format are literal, so the separator does not change with the
            ' current culture.
            Return odDatum.ToString("dd.MM.yyyy")

        End Function


    End Class

End Namespace
