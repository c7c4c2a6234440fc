' Imports payroll data into employee records. Most helpers find a code-list object in the caller's
' unit of work by its code and assign it only when it is found, or turn a numeric import value
' into a boolean parameter, so a missing code keeps the current value. The public entry for past
' periods chooses a month range, walks that year's archive folders and passes each month that has
' all three required data files to ImportujObdobie. GlobalData.WriteLogGlobal is off while that
' loop runs and is set back on afterwards.
Imports DevExpress.Data.Filtering

Imports DevExpress.Xpo

Imports ObneDor.EcoSun.Common.Base
Imports ObneDor.EcoSun.Common.Constants
Imports ObneDor.EcoSun.Data.Pam.Extensions
Imports ObneDor.EcoSun.Data.Pam.Prostredky.Importy
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.D

Namespace EcoSun.Data.Pam
    Partial Public Class ImportMzdovychUdajov
        Implements IDisposable

        ''' <summary>
        ''' Changes an existing person row to the tPamKmen class. It writes that class's XPO
        ''' object-type id straight into the ObjectType column with raw SQL sent through the
        ''' caller's unit of work, so no object is loaded or saved.
        ''' </summary>
        Private Sub ZmenTypOsobaNaPamKmen(impuow As UnitOfWorkEcoSun, in_OidOsoba As String)
            Dim sql As String

            Dim dict = (CType(Me.AplikaciaData, AplikaciaDataEcosun)).DictionarySun
            Dim cl = dict.GetClassInfo(GetType(ObneDor.EcoSun.Common.Base.tPamKmen))

            Dim lObjectTypeID = impuow.GetObjectType(cl).Oid

            ' Nothing becomes an empty string, and each single quote is doubled so the id fits
            ' inside the SQL literal, e.g. A'B becomes A''B.
            Dim lOidOsoba As String = If(in_OidOsoba, String.Empty).Replace("'", "''")

            sql =
                $"UPDATE tOsoba SET ObjectType = {lObjectTypeID} WHERE Oid = '{lOidOsoba}'"


            impuow.ExecuteNonQuery(sql)

        End Sub

        Private Sub NastavUplatnenieOPZP(ByRef novyPomer As tPamPracovnyPomer, v_uplopprezp As String)

            ' CDbl parses with the current culture. Any non-zero value such as "0.5" or "-1" sets
            ' the flag, and "0" clears it. Empty or non-numeric text throws InvalidCastException.
            If CDbl(v_uplopprezp) <> 0 Then
                novyPomer.Parametre.UplatOdpocPolozkaZP = True
            Else
                novyPomer.Parametre.UplatOdpocPolozkaZP = False
            End If
        End Sub

        Private Sub NastavOdmenovanieDohody(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, v_druhzames As String, v_dohmeshod As String)

            ' If no employment kind has this code, the relation is left unchanged and the
            ' agreement remuneration is not touched.
            Dim lDruhZamestnania As ObneDor.EcoSun.Common.Base.tcisDruhZamestnania = impuow.FindObject(Of ObneDor.EcoSun.Common.Base.tcisDruhZamestnania)(
                CriteriaOperator.Parse("DruhZamestnania=?", v_druhzames))

            If lDruhZamestnania IsNot Nothing Then
                novyPomer.DruhZamestnania = lDruhZamestnania

                ' Only kind "009" sets the agreement remuneration. For other kinds the existing
                ' OdmenovanieDohody value stays.
                If lDruhZamestnania.DruhZamestnania = "009" Then

                    Select Case v_dohmeshod

                        Case "MES"
                            novyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Mesačne_odmeňovaný

                        Case "HOD"
                            novyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Hodinovo_odmeňovaný

                        ' Any code other than MES or HOD, including empty, is stored as the
                        ' explicit non-existing remuneration value instead of being skipped.
                        Case Else
                            novyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.NeExistujúciDruhOdmeňovaniaDohody

                    End Select

                End If
            End If

        End Sub

        Private Sub NastavHospodarskeStredisko(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, v_stred As String)

            ' An unknown centre number keeps the HS already on the relation.
            Dim lStredisko As tHS = impuow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", v_stred))

            If lStredisko IsNot Nothing Then
                novyPomer.Parametre.HS = lStredisko
            End If

        End Sub

        Private Sub NastavSOLLATRA(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, v_koddss1 As String,
                              v_ciszmdss As String, v_vyskadss1 As Decimal)

            ' An empty pension code leaves the existing savings settings alone. A code with no
            ' matching tSOLLATRA clears all three fields.
            If Not String.IsNullOrEmpty(v_koddss1) Then

                Dim lSOLLATRA As tSOLLATRA = impuow.FindObject(Of tSOLLATRA)(CriteriaOperator.Parse("PamKodV1=?", v_koddss1))

                If lSOLLATRA IsNot Nothing Then
                    novyPomer.Parametre.PamSOLLATRA = lSOLLATRA
                    novyPomer.Parametre.PamSOLLATRACisloZmluvy = v_ciszmdss
                    novyPomer.Parametre.PamSOLLATRAVyskaPrispevku = v_vyskadss1

                Else
                    novyPomer.Parametre.PamSOLLATRA = Nothing
                    novyPomer.Parametre.PamSOLLATRACisloZmluvy = String.Empty
                    novyPomer.Parametre.PamSOLLATRAVyskaPrispevku = 0
                End If

            End If

        End Sub

        Private Sub NastavDruhPracovnehoPomeru(ByRef lPracPomer As tPamPracovnyPomer, v_m001 As String)

            ' Codes not listed here leave DruhPracovnehoPomeru as it was.
            Select Case v_m001

                Case "MES"
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný

                Case "HOD"
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Hodinovo_odmeňovaný

                Case "JED"
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Jednicovo_odmeňovaný

                Case "DVP"
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_vykonaní_práce

                Case "DPC"
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_pracovnej_činnosti

                Case "DBC"
                    lPracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Dohoda_o_brigádnickej_činnosti_študenta
            End Select

        End Sub


        Private Sub NastavStupenNarocnosti(ByRef novyPomer As tPamPracovnyPomer, ByRef lTypOrg As EnumTypOrganizacie, v_m004 As Decimal)

            ' Organisation types not listed here leave StupenNarocnosti unchanged.
            Select Case lTypOrg
                Case EnumTypOrganizacie.StavebnaSporitelna
                    ' The degree is the first two decimal digits of v_m004, and CInt rounds half
                    ' to even. For 12.04 the fraction is 0.04, giving 4. For 12.09 it gives 9,
                    ' which is capped to 6. For 12.00 it gives 0, which falls back to 1.
                    Dim lPrvacislo As Integer = CInt((v_m004 - Int(v_m004)) * 100)

                    If lPrvacislo > 0 Then
                        If lPrvacislo > 6 Then
                            novyPomer.Parametre.StupenNarocnosti = 6
                        Else
                            novyPomer.Parametre.StupenNarocnosti = lPrvacislo
                        End If
                    Else
                        novyPomer.Parametre.StupenNarocnosti = 1
                    End If
                Case EnumTypOrganizacie.ObchodnaSpolocnost
                    novyPomer.Parametre.StupenNarocnosti = 1
                Case EnumTypOrganizacie.VerejnaVysoka, EnumTypOrganizacie.SukromnaVysoka
                    novyPomer.Parametre.StupenNarocnosti = 1
            End Select


        End Sub

        Private Sub NastavNezdanitMinimum(ByRef lPracPomer As tPamPracovnyPomer, v_m023 As Integer)
            If v_m023 <> 0 Then
                lPracPomer.Parametre.UplatnitNezdanitelneMinimum = True
            Else
                lPracPomer.Parametre.UplatnitNezdanitelneMinimum = False
            End If
        End Sub

        Private Sub NastavDanovyBonus(ByRef novyPomer As tPamPracovnyPomer, v_m024 As Integer)
            ' Unlike the flags above, only a positive value enables the bonus, so a negative value
            ' clears it as zero does.
            If v_m024 > 0 Then
                novyPomer.Parametre.UplatnitBonus = True
            Else
                novyPomer.Parametre.UplatnitBonus = False
            End If
        End Sub

        ''' <summary>
        ''' Each insurance argument drives exactly one flag, and a non-zero value means true. All
        ''' nine flags are overwritten on each call, so the relation's earlier values never survive.
        ''' </summary>
        Private Sub NastavIndetifikatoryPoistneho(ByRef lPracovnyPomer As tPamPracovnyPomer, v_m057 As Integer, v_m058 As Integer, v_m059 As Integer,
                                                  v_m1_082 As Integer, v_m060 As Integer, v_m1_088 As Integer, v_m1_084 As Integer, v_m1_086 As Integer, v_fondy_ruc As Integer)
            If v_m057 <> 0 Then
                lPracovnyPomer.Parametre.Zdravotne = True
            Else
                lPracovnyPomer.Parametre.Zdravotne = False
            End If
            If v_m058 <> 0 Then
                lPracovnyPomer.Parametre.Nemocenske = True
            Else
                lPracovnyPomer.Parametre.Nemocenske = False
            End If
            If v_m059 <> 0 Then
                lPracovnyPomer.Parametre.Starobne = True
            Else
                lPracovnyPomer.Parametre.Starobne = False
            End If
            If v_m1_082 <> 0 Then
                lPracovnyPomer.Parametre.Invalidne = True
            Else
                lPracovnyPomer.Parametre.Invalidne = False
            End If
            If v_m060 <> 0 Then
                lPracovnyPomer.Parametre.VNezamestnanosti = True
            Else
                lPracovnyPomer.Parametre.VNezamestnanosti = False
            End If
            If v_m1_088 <> 0 Then
                lPracovnyPomer.Parametre.Urazove = True
            Else
                lPracovnyPomer.Parametre.Urazove = False
            End If
            If v_m1_084 <> 0 Then
                lPracovnyPomer.Parametre.Garancne = True
            Else
                lPracovnyPomer.Parametre.Garancne = False
            End If
            If v_m1_086 <> 0 Then
                lPracovnyPomer.Parametre.RezervnyFond = True
            Else
                lPracovnyPomer.Parametre.RezervnyFond = False
            End If


            ' FondyPevneNastavenie is set from its own argument, separate from the insurance flags
            ' above.
            If v_fondy_ruc <> 0 Then
                lPracovnyPomer.Parametre.FondyPevneNastavenie = True
            Else
                lPracovnyPomer.Parametre.FondyPevneNastavenie = False
            End If

        End Sub

        Private Sub NastavVynimkaStudent(ByRef novyPomer As tPamPracovnyPomer, lSpvynimka As Integer)

            If lSpvynimka <> 0 Then
                novyPomer.Parametre.VynimkaStudent = True
            Else
                novyPomer.Parametre.VynimkaStudent = False
            End If

        End Sub


        Private Sub NastavDruhRLFO(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, lSPTypDoh As String)
            ' Looks up the kind by the employee type code. An unmatched code keeps the current
            ' DruhRLFO.
            Dim lDruhRLFO As tcisDruhRLFO = impuow.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse("TypZamestnancaSP=?", lSPTypDoh))

            If lDruhRLFO IsNot Nothing Then
                novyPomer.Parametre.DruhRLFO = lDruhRLFO
            End If
        End Sub

        Private Sub NastavZdravotnuPoistovnu(ByRef impuow As UnitOfWorkEcoSun, ByRef novyZamestannec As tPamKmen, lKodPoistovne As String)
            ' An unknown insurer code keeps the health insurer already on the employee parameters.
            Dim lPoistovna As tZdravPoistovna = impuow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", lKodPoistovne))

            If lPoistovna IsNot Nothing Then
                novyZamestannec.PamKmenParametre.ZdravotnaPoist = lPoistovna
            End If
        End Sub

        Private Sub ZadajOdborovuOrganizaciu(ByRef impuow As UnitOfWorkEcoSun, ByRef novyZamestannec As tPamKmen, lM029 As String)
            ' "0" means no union membership, so the lookup is skipped. An unmatched code also
            ' keeps the current union.
            If lM029 <> "0" Then
                Dim lOdborovaOrg As tOdborovyZvaz = impuow.FindObject(Of tOdborovyZvaz)(CriteriaOperator.Parse("OzKod=?", lM029))
                If lOdborovaOrg IsNot Nothing Then novyZamestannec.PamKmenParametre.OdborovyZvaz = lOdborovaOrg
            End If
        End Sub

        Private Sub DoplnZakladnuMzdovuPolozku(ByRef luow As UnitOfWorkEcoSun, ByRef lPracovnyPomer As tPamPracovnyPomer, lMzdovaPolozka As String, lCiastka As Decimal)

            Dim lDefPol As tDefiniciaMzdovaPolozka = Nothing
            ' An unknown pay item code adds nothing and raises no error.
            lDefPol = luow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", lMzdovaPolozka))

            If lDefPol Is Nothing Then
                Return
            End If

            ' Each call creates a new pay record linked to the relation, with a fixed validity
            ' start, so calling it twice adds two records. Save only queues the object in the unit
            ' of work, and the change reaches the database when that unit of work is committed.
            Dim novaMzdPolozka As New tPamMzdove(luow)
            novaMzdPolozka.MzdovaPolozka = lDefPol
            novaMzdPolozka.Ciastka = lCiastka
            novaMzdPolozka.PamPracovnyPomer = lPracovnyPomer
            novaMzdPolozka.PlatnostOd = New Date(2000, 1, 1)
            novaMzdPolozka.Save()

        End Sub

        Public Sub VykonajImportMinulychObdobi(lAdresaWinPAM As String, lImportRoku As Integer, Optional lImportAktualnehoRoku As Boolean = False, Optional lMesiacOd As Integer = 0, Optional lMesiacDo As Integer = 0)

            ' Logging stays off for the whole range of months and is turned back on only after the
            ' loop finishes.
            GlobalData.WriteLogGlobal = False

            If lImportAktualnehoRoku Then
                ' Both bounds must be positive to be used. If only one is given, the default range
                ' applies.
                If lMesiacOd > 0 AndAlso lMesiacDo > 0 Then
                    ImportAktualnehoRoku(lAdresaWinPAM, lImportRoku, lMesiacOd, lMesiacDo)
                Else
                    ' Imports the months before the current period. If ROT.Obdobie is 5 the range
                    ' is 1 to 4, and if it is 1 the range 1 to 0 imports nothing.
                    ImportAktualnehoRoku(lAdresaWinPAM, lImportRoku, 1, Me.AplikaciaData.ROT.Obdobie - 1)
                End If

            Else
                ' A past year is always imported in full, months 1 to 12, and the month arguments
                ' are ignored.
                ImportAktualnehoRoku(lAdresaWinPAM, lImportRoku, 1, 12)
            End If

            GlobalData.WriteLogGlobal = True

        End Sub

        Private Sub ImportAktualnehoRoku(lAdresaWinPam As String, lRokImportu As Integer, lOdObdobia As Integer, lPoObdobie As Integer)

            For X As Integer = lOdObdobia To lPoObdobie

                ' The month is padded to two digits, so month 3 of the import year gives the
                ' folder archiv\{year}03, and month 11 stays 11.
                Dim lAdresarObd As String = $"{lAdresaWinPam}\pamw\archiv\{lRokImportu}{X.ToString.PadLeft(2, "0"c)}"

                ' A month is imported only when kmenvyp, kmvyp2 and kmen1vyp are all present. A
                ' missing file skips that month silently and the loop goes on to the next.
                Dim lAdrSubor As String = $"{lAdresarObd}\subor\kmenvyp.dbf"
                If Not My.Computer.FileSystem.FileExists(lAdrSubor) Then
                    Continue For
                End If

                lAdrSubor = $"{lAdresarObd}\subor\kmvyp2.dbf"
                If Not My.Computer.FileSystem.FileExists(lAdrSubor) Then
                    Continue For
                End If

                lAdrSubor = $"{lAdresarObd}\subor\kmen1vyp.dbf"
                If Not My.Computer.FileSystem.FileExists(lAdrSubor) Then
                    Continue For
                End If

                ' Receives the month folder, the year and the month number for the actual import.
                ImportujObdobie(lAdresarObd, lRokImportu, X)

            Next

        End Sub

    End Class
End Namespace
