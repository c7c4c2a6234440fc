' Builds the monthly health-insurance advance reports and their dividend variant as PDF reports,
' and exports the same data as CSV files. Each print routine first loads MainCollection for the
' report type, then fills report parameters from the batch-type combo, the payday setting and the
' period. It then picks a report layout by insurer ID and calls OsetriPrilohu. OsetriPrilohu
' replaces any attachment of the same file name on the insurer record with the newly written file.
' The CSV path also works out an output folder and chooses between overwriting and a numbered file
' name, and these routines share state through tempUserDirectory, lNazovSuboru and lTlacoveSubory.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakVykazyZP
    Inherits TlacakSelneRix



    Private Sub VytlacVykazPreZP(ByVal in_ID As String, ByVal in_Odkial As eGroupNastavenieTlace, ByVal in_TlacakIndex As Integer, Optional ByVal in_Criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing, Optional ByVal in_Poistovna As Data.tZdravPoistovna = Nothing)
        Dim lDen As Integer
        Dim retypeclass As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Dim lDateTime As Date
        Dim lZdravPoistovna As tOrganizacia

        ' The whole report is produced only for periods up to 202212 (year times 100 plus month);
        ' for later periods the routine does nothing.
        If Uow.AplikaciaData.ROT.ObdobieRokMesiac <= 202212 Then

            TypCollection = GetType(Data.tVykazZdravotnaPoistovna)

            MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, in_Criteria)

            ' Parameter1 is first set to the numeric enum value; when the collection has rows it
            ' is overwritten below with the first letter of the enum name.
            If ComboBoxCharakterDavky.Text <> "-" Then parentTlacakParam.objtParametreReport.Parameter1 = CInt(ComboBoxCharakterDavky.EditValue).ToString

            If (Not IsNothing(MainCollection)) AndAlso (MainCollection.Count > 0) Then

                If ComboBoxCharakterDavky.Text <> "-" Then

                    parentTlacakParam.objtParametreReport.Parameter1 = CType(ComboBoxCharakterDavky.EditValue, Data.enumCharakterDavky).ToString.Substring(0, 1)

                    retypeclass = Uow.AplikaciaData
                    With retypeclass.Nastavenia.GlobalPam
                        ' A payday outside 1..31 falls back to 31, which the check below clamps to
                        ' the month's last day.
                        If (.VyplatnyDen > 0) AndAlso (.VyplatnyDen <= 31) Then
                            lDen = .VyplatnyDen
                        Else
                            lDen = 31
                        End If

                        ' First day of the period month plus two months minus one day gives the
                        ' last day of the following month. For example, period 2022/01 gives
                        ' 2022-03-01 and then 2022-02-28, so a payday of 31 becomes "28".
                        lDateTime = New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
                        lDateTime = lDateTime.AddMonths(2)
                        lDateTime = lDateTime.AddDays(-1)
                        If lDen > lDateTime.Day Then
                            parentTlacakParam.objtParametreReport.Parameter2 = lDateTime.Day.ToString
                        Else
                            parentTlacakParam.objtParametreReport.Parameter2 = lDen.ToString
                        End If

                        lZdravPoistovna = retypeclass.Nastavenia.Global.VlastnaOrganizacia
                        ' With no own organisation set, Parameter3 keeps whatever value it already
                        ' had.
                        If Not IsNothing(lZdravPoistovna) Then
                            If lZdravPoistovna.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                                parentTlacakParam.objtParametreReport.Parameter3 = "FO"
                            Else
                                parentTlacakParam.objtParametreReport.Parameter3 = "PO"
                            End If
                        End If
                    End With
                End If

                ' A missing directory becomes an empty string, so Path.Combine yields the bare
                ' file name. OsetriPrilohu then looks for the file relative to the current
                ' directory, not in the temp folder.
                If String.IsNullOrEmpty(tempUserDirectory) Then
                    tempUserDirectory = String.Empty
                End If

                ' Produces names such as MesacnyVykazPreddavkov_25_2022_03.pdf. The same name is
                ' used to find and replace the attachment below.
                lNazovSuboru = "MesacnyVykazPreddavkov" + "_" + in_ID +
                                "_" + Uow.AplikaciaData.ROT.AppRok.Rok +
                                "_" + Uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0") +
                                ".pdf"

                ' Only IDs 25, 24 and 27 have a layout. For any other ID no report is prepared,
                ' but OsetriPrilohu still runs and acts only if a file of that name already
                ' exists.
                Select Case in_ID
                    Case "25"
                        ' After 31 May 2018, judged by the current clock and not by the period,
                        ' the _2018 layout is used.
                        If Now() > New Date(2018, 5, 31) Then
                            PripravReport("RPT_MesacnyVykazPreddavkovZP_VSZP_2018", oTlacakTree.NodeNazov, IO.Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
                        Else
                            PripravReport("RPT_MesacnyVykazPreddavkovZP_VSZP", oTlacakTree.NodeNazov, IO.Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
                        End If
                    Case "24"
                        If Now() > New Date(2018, 5, 31) Then
                            PripravReport("RPT_MesacnyVykazPreddavkovZP_DOVERA_2018", oTlacakTree.NodeNazov, IO.Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
                        Else
                            PripravReport("RPT_MesacnyVykazPreddavkovZP_DOVERA", oTlacakTree.NodeNazov, IO.Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
                        End If
                    Case "27"
                        If Now() > New Date(2018, 5, 31) Then
                            PripravReport("RPT_MesacnyVykazPreddavkovZP_UNION_2018", oTlacakTree.NodeNazov, IO.Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
                        Else
                            PripravReport("RPT_MesacnyVykazPreddavkovZP_UNION", oTlacakTree.NodeNazov, IO.Path.Combine(tempUserDirectory, lNazovSuboru), Nothing, Nothing, Nothing, False)
                        End If
                End Select
                ' The true flag makes the file written above an attachment of the insurer,
                ' replacing earlier ones with the same name.
                OsetriPrilohu(lNazovSuboru, in_Poistovna, tempUserDirectory, True)
            End If
        End If
    End Sub

    Private Sub TlacPolozkuCSV(ByVal lDirectoryName As String, ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, Optional lPoistovna As tZdravPoistovna = Nothing, Optional ByVal lNeprepisuj As Boolean = True)
        Dim lExportToCSV As New ExportToCSVPam
        Dim lNazov As String
        Dim lOtvSubor As OpenFileDialog
        Dim lcharakterDavky As enumCharakterDavky

        ' The grid panel is used as the export source only when its runtime type is exactly the
        ' allowed grid panel type; otherwise the unit of work is used.
        If (Not IsNothing(oTlacakParametreSelneRix)) AndAlso (Not IsNothing(oTlacakParametreSelneRix.Panel)) AndAlso
           (Not IsNothing(oTlacakTree.PovolenyGridPanel)) AndAlso (Not IsNothing(oTlacakParametreSelneRix.Panel)) AndAlso
           (oTlacakParametreSelneRix.Panel.GetType Is oTlacakTree.PovolenyGridPanel) Then
            lExportToCSV.SetSourceObject(oTlacakParametreSelneRix.Panel, MainCollection)
        Else
            lExportToCSV.SetSourceObject(Uow, MainCollection)
        End If
        ' A given insurer replaces the source object set just above.
        If Not IsNothing(lPoistovna) Then
            lExportToCSV.sourceObject = lPoistovna
        End If

        lcharakterDavky = ComboBoxCharakterDavky.EditValue
        ' Any batch type other than the three supported ones, including an empty combo value, is
        ' exported as a regular batch.
        If lcharakterDavky <> enumCharakterDavky.Bezne AndAlso
           lcharakterDavky <> enumCharakterDavky.Nahradne AndAlso
           lcharakterDavky <> enumCharakterDavky.Opravná Then lcharakterDavky = enumCharakterDavky.Bezne

        ' Index 2225 (dividends) uses code "590" in the file name; every other index uses "514".
        Select Case oTlacakTree.Index
            Case 2221 ' Mesačný výkaz preddavkov
                lNazov = lExportToCSV.GenerujNazovCSV(lcharakterDavky, "514")
            Case 2225 ' Výkaz preddavkov z dividend
                lNazov = lExportToCSV.GenerujNazovCSV(lcharakterDavky, "590")
            Case Else
                lNazov = lExportToCSV.GenerujNazovCSV(lcharakterDavky, "514")
        End Select
        ' An output folder found for "Výkaz" gets lDirectoryName appended. Otherwise the current
        ' user's folder from the application paths is used.
        tempUserDirectory = lExportToCSV.FindOutputDirectory("Výkaz")
        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = Uow.AplikaciaData.Cesty.UsersDir(lDirectoryName, False, Uow.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = IO.Path.Combine(tempUserDirectory, lDirectoryName)
        End If

        ' If the folder cannot be checked or created, Nepokracuj is set and nothing is exported.
        If Not Subory.AdresarKontrolaVytvor(tempUserDirectory, True) Then
            Nepokracuj = True
        Else
            If Not lNeprepisuj Then
                ' Prefixes "(1)", "(2)" and so on until the name is free. For example, with
                ' report.csv and (1)report.csv present, the result is (2)report.csv.
                Dim lPocitadlo As Integer = 0
                Dim lFileName As String = lNazov

                While My.Computer.FileSystem.FileExists(IO.Path.Combine(tempUserDirectory, lFileName))
                    lPocitadlo += 1
                    lFileName = "(" & lPocitadlo & ")" & lNazov
                End While

                If lPocitadlo > 0 Then
                    lNazov = lFileName
                End If
            Else
                ' When overwriting, existing same-named attachments are deleted and the file's
                ' read-only flag is cleared first. No new attachment is added here because one is
                ' created after the CSV is filled.
                OsetriPrilohu(lNazov, lPoistovna, tempUserDirectory, False)
            End If

            lExportToCSV.InitializeCSV(IO.Path.Combine(tempUserDirectory, lNazov), True)
            ' lAke is the tree index passed by GenerovatCSV (2221 or 2225), which tells NaplnCSV
            ' which layout to write.
            lExportToCSV.NaplnCSV(lAke, Nothing)

            lOtvSubor = New OpenFileDialog
            lOtvSubor.InitialDirectory = tempUserDirectory
            lOtvSubor.FileName = lNazov
            lExportToCSV.VytvorPrilohuZoSuboruCSV(tempUserDirectory, lNazov, Nothing)
        End If

    End Sub

    Private Sub GenerovatCSV(Optional in_Poistovna As Data.tZdravPoistovna = Nothing)
        ' Nothing is exported unless the main collection could be prepared.
        If PripravMainKolekciu(1) Then
            Select Case oTlacakTree.Index
                Case 2221 ' Mesačný výkaz preddavkov
                    ' The last argument is true only when the batch-type value is 1. In that case
                    ' an existing file is overwritten; otherwise a numbered copy is written.
                    TlacPolozkuCSV("VPP_ZP", True, 2221, in_Poistovna, CInt(ComboBoxCharakterDavky.EditValue) = 1)
                    lTlacoveSubory = True
                Case 2225 ' Výkaz preddavkov z dividend
                    TlacPolozkuCSV("VPPDividendy_ZP", True, 2225, in_Poistovna, CInt(ComboBoxCharakterDavky.EditValue) = 1)
            End Select
        End If
    End Sub

    Private Sub OsetriPrilohu(ByVal in_NazovSubor As String, ByVal in_Poistovna As tZdravPoistovna,
                              Optional ByVal in_Cesta As String = Nothing, Optional ByVal in_PridajDoPriloh As Boolean = True, Optional ByVal in_VymazPrilohuNaDisku As Boolean = False)

        Dim lCesta As String
        Dim lPoistovna As tZdravPoistovna = Nothing

        ' Files are looked up in the system temp folder unless a path is given. An empty string
        ' counts as given.
        lCesta = IO.Path.GetTempPath

        If Not IsNothing(in_Cesta) Then lCesta = in_Cesta
        ' If the file does not exist, nothing changes: no attachment is removed or added.
        If My.Computer.FileSystem.FileExists(IO.Path.Combine(lCesta, in_NazovSubor)) Then

            Dim lExportToCSV As New ExportToCSVPam
            lExportToCSV.SetSourceObject(Uow, MainCollection)

            ' The insurer is fetched again in this unit of work by Oid. If none is given or found,
            ' the first insurer returned without criteria is used.
            If Not IsNothing(in_Poistovna) Then lPoistovna = Uow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("Oid=?", in_Poistovna.Oid))
            If IsNothing(lPoistovna) Then lPoistovna = Uow.FindObject(Of tZdravPoistovna)(Nothing)

            lExportToCSV.sourceObject = lPoistovna
            If Not IsNothing(lPoistovna.GetMemberValue("Prilohy")) Then
                Dim lKolPrilohy = CType(lPoistovna.GetMemberValue("Prilohy"), Fw.Data.XPCollectionSun)
                ' Filtering the insurer's attachments by file name and deleting the matches keeps
                ' only one attachment per file name.
                lKolPrilohy.Criteria = CriteriaOperator.Parse("NazovSuboru=?", in_NazovSubor)
                If lKolPrilohy.Count > 0 Then Uow.Delete(lKolPrilohy)
            End If
            ' The delete is committed before the new attachment is created.
            Uow.CommitChanges()

            If in_PridajDoPriloh Then
                lExportToCSV.VytvorPrilohuZoSuboruCSV(lCesta, in_NazovSubor, "Tlačový súbor vygenerovaný automatizovane cez 'Výstupy a tlače")
                lTlacoveSubory = True
            End If

            Dim lFileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(IO.Path.Combine(lCesta, in_NazovSubor))
            ' The read-only flag is cleared so a later export can overwrite or delete the file.
            lFileInfo.IsReadOnly = False

            If in_VymazPrilohuNaDisku Then My.Computer.FileSystem.DeleteFile(IO.Path.Combine(lCesta, in_NazovSubor))

        End If
    End Sub

    Private Sub BSimpleButtonZoznamZP_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonZoznamZP.Click
        Dim lGridZdravPoistovna As New GridZdravPoistovna(Me.oAplikaciaWin)

        lGridZdravPoistovna.ShowDialog()
    End Sub

    Private Sub VytlacVykazDividendyPreZP(ByVal in_ID As String, ByVal in_Odkial As eGroupNastavenieTlace, ByVal in_TlacakIndex As Integer, Optional ByVal in_Criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing, Optional ByVal in_Poistovna As tZdravPoistovna = Nothing)

        ' Unlike the monthly report, this routine has no period cut-off.
        TypCollection = GetType(tVykazZdravotnaPoistovnaDividendy)

        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, in_Criteria)

        If ComboBoxCharakterDavky.Text <> "-" Then parentTlacakParam.objtParametreReport.Parameter1 = CInt(ComboBoxCharakterDavky.EditValue).ToString

        If (Not IsNothing(MainCollection)) AndAlso (MainCollection.Count > 0) Then
            Dim lDen As Integer
            Dim lMesiac As String
            If ComboBoxCharakterDavky.Text <> "-" Then
                Dim retypeclass As ObneDor.EcoSun.Data.AplikaciaDataEcosun
                Dim lDateTime As Date
                parentTlacakParam.objtParametreReport.Parameter1 = CType(ComboBoxCharakterDavky.EditValue, enumCharakterDavky).ToString.Substring(0, 1)

                lDen = 31
                retypeclass = Uow.AplikaciaData
                With retypeclass.Nastavenia.GlobalPam
                    If (.VyplatnyDen > 0) AndAlso (.VyplatnyDen <= 31) Then
                        lDen = .VyplatnyDen
                    Else
                        lDen = 31
                    End If

                    ' First day of the period plus one month minus one day gives the last day of
                    ' the period month itself. For example, period 2023/02 with payday 30 gives
                    ' 28.
                    lDateTime = New Date(CInt(Uow.AplikaciaData.ROT.AppRok.Rok), Uow.AplikaciaData.ROT.Obdobie, 1)
                    lDateTime = lDateTime.AddMonths(1)
                    lDateTime = lDateTime.AddDays(-1)
                    If lDen > lDateTime.Day Then
                        lMesiac = lDateTime.Day
                    Else
                        lMesiac = lDen
                    End If
                End With

                ' Parameter2 is a date of the form yyyy.MM.dd, such as 2023.02.28, and Parameter3
                ' is the period as yyyyMM, such as 202302.
                parentTlacakParam.objtParametreReport.Parameter2 = Uow.AplikaciaData.ROT.AppRok.Rok + "." +
                                                                   Uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0") + "." +
                                                                   lMesiac.PadLeft(2, "0")
                parentTlacakParam.objtParametreReport.Parameter3 = (New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, 1)).ToString("yyyyMM")
            End If
            lNazovSuboru = "VykazPreddavkovDividendy" + "_" + in_ID +
                            "_" + uow.AplikaciaData.ROT.AppRok.Rok +
                            "_" + uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0") +
                            ".pdf"

            Select Case in_ID
                Case "25"
                    ' No output path is passed, so the later attachment step only acts if
                    ' lNazovSuboru already exists in tempUserDirectory, or in the temp folder when
                    ' that is Nothing.
                    PripravReport("RPT_VykazPreddavkovDividendy_VSZP", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case "24"
                    PripravReport("RPT_VykazPreddavkovDividendy_DOVERA", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case "27"
                    PripravReport("RPT_VykazPreddavkovDividendy_UNION", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

            End Select
            OsetriPrilohu(lNazovSuboru, in_Poistovna, tempUserDirectory, True)
        End If
    End Sub

    Private Sub BGridLookUpEditXnoZdravPoistovna_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoZdravPoistovna.EditValueChanged
        VyberPoistovnePreVypisVykazu()
    End Sub

    ''' <summary>
    ''' An insurer chosen in the lookup is copied to the report lookup; otherwise the first insurer
    ''' in a fresh collection is used. The form values are then refilled from that choice.
    ''' </summary>
    Private Sub VyberPoistovnePreVypisVykazu()
        Dim lPoistovna As tZdravPoistovna
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoZdravPoistovna.EditValue) Then
            BGridLookUpEditXnoZPVykaz.EditValue = BGridLookUpEditXnoZdravPoistovna.EditValue
        Else
            Dim lColl As New XPCollectionSunDisplay(Uow, GetType(tZdravPoistovna))
            lPoistovna = lColl(0)
            BGridLookUpEditXnoZPVykaz.EditValue = lPoistovna
        End If
        VyplnHodnotyVykazuNaForm()
    End Sub


End Class
End Namespace
