' Holds helpers that copy fields of imported payroll records onto an employment record's Parametre
' or an employee's PamKmenParametre, plus the entry point for importing past months. Code-based
' helpers look the code up with FindObject in the given unit of work and assign only on a match,
' so an unknown code keeps the earlier value; NastavSOLLATRA instead clears its fields. Numeric
' flags map zero to False and any other value to True, except the tax bonus, which needs a
' positive value. VykonajImportMinulychObdobi picks the month range with global logging off, and
' ImportAktualnehoRoku walks those months, passing each complete archive folder to
' ImportujObdobie.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraExport.Implementation
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports DevExpress.XtraRichEdit.Layout.Engine
Imports LinqToDB.Metadata
Imports Newtonsoft.Json
Imports saxon_he_api_10.SaxonHE10.s9api
Imports ObneDor.Fw.Data
Imports ObneDor.FiskalPRO.Service.Models
Imports ObneDor.Obnedor.EcoSun.Import.LHM__MZDY_.Models
Imports Fw = ObneDor.Fw.Data
Imports Ecosun = ObneDor.EcoSun
Imports ObneDor.Fw.Base

Imports VfpOleDb
Imports ObneDor.EcoSun.DBF.Import
Imports ObneDor.EcoSun.dbf

Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Rewrites the ObjectType column of an existing tOsoba row with raw SQL, setting it to the XPO
    ''' type id that the unit of work holds for tPamKmen.
    ''' </summary>
    Private Sub ZmenTypOsobaNaPamKmen(impuow As UnitOfWorkEcoSun, in_OidOsoba As String)
        Dim v_sucasny As String

        Dim lDictionary As DevExpress.Xpo.Metadata.XPDictionary
        ' CType throws InvalidCastException when AplikaciaData is not an AplikaciaDataEcosun.
        lDictionary = CType(CObj(AplikaciaData), AplikaciaDataEcosun).DictionarySun

        Dim typIdPam As Integer = impuow.GetObjectType(lDictionary.GetClassInfo(GetType(tPamKmen))).Oid


        ' A Nothing Oid becomes an empty string, and single quotes are doubled so the value stays
        ' one SQL literal; for example, O'B is written as 'O''B'.
        v_sucasny = String.Format("UPDATE tOsoba SET ObjectType = {0} WHERE Oid = '{1}'", typIdPam, If(in_OidOsoba, String.Empty).Replace("'", "''"))
        impuow.ExecuteNonQuery(v_sucasny)
    End Sub

    '* ++++ + + + +PAM KMEN + + ++ + + +++ 
    Private Sub NastavUplatnenieOPZP(ByRef novyPomer As tPamPracovnyPomer, v_uplopprezp As String)
        ' CDbl converts with the current culture and throws on text that is not a number, such as
        ' an empty string; "0.00" gives False and "1" gives True.
        If CDbl(v_uplopprezp) <> 0 Then
            novyPomer.Parametre.UplatOdpocPolozkaZP = True
        Else
            novyPomer.Parametre.UplatOdpocPolozkaZP = False
        End If
    End Sub
    Private Sub NastavOdmenovanieDohody(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, v_druhzames As String, v_dohmeshod As String)
        Dim i_druhZamest As tcisDruhZamestnania
        ' If no tcisDruhZamestnania has this code, neither DruhZamestnania nor OdmenovanieDohody
        ' is changed.
        i_druhZamest = impuow.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse("DruhZamestnania=?", v_druhzames))
        If i_druhZamest IsNot Nothing Then
            novyPomer.DruhZamestnania = i_druhZamest
            ' The pay basis in v_dohmeshod is read only for code "009"; for other codes
            ' OdmenovanieDohody is left as it was.
            If i_druhZamest.DruhZamestnania = "009" Then 'To je dohoda
                Select Case v_dohmeshod
                    Case "MES"
                        novyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Mesačne_odmeňovaný
                    Case "HOD"
                        novyPomer.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Hodinovo_odmeňovaný
                    Case Else
                        ' An unrecognised pay basis stores the enum's zero value, whichever member
                        ' that is.
                        novyPomer.Parametre.OdmenovanieDohody = CType(0, enumDruhOdmenovaniaDohody)
                End Select
            End If
        End If
    End Sub
    Private Sub NastavHospodarskeStredisko(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, v_stred As String)

        Dim hSredisko As tHS
        ' An unknown centre number keeps the HS already set on the record.
        hSredisko = impuow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", v_stred))
        If hSredisko IsNot Nothing Then
            novyPomer.Parametre.HS = hSredisko
        End If
    End Sub

    Private Sub NastavSOLLATRA(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, v_koddss1 As String, v_ciszmdss As String, v_vyskadss1 As Decimal)

        ' An empty or Nothing code leaves all three SOLLATRA fields as they were, while an
        ' unmatched code clears them, so the contract number and amount are stored only together
        ' with a found tSOLLATRA.
        If Not String.IsNullOrEmpty(v_koddss1) Then
            Dim pamSollatra As tSOLLATRA
            pamSollatra = impuow.FindObject(Of tSOLLATRA)(CriteriaOperator.Parse("PamKodV1=?", v_koddss1))
            If pamSollatra IsNot Nothing Then
                novyPomer.Parametre.PamSOLLATRA = pamSollatra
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

        ' Codes not listed here leave DruhPracovnehoPomeru unchanged.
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

        ' Enum values not listed leave StupenNarocnosti unchanged; only business entities take the
        ' level from the input.
        Select Case lTypOrg
            Case EnumTypOrganizacie.Podnikatelsky_subjekt
                Dim des As Integer
                ' The first two decimal places give the level: 12.03 gives 3, 12.10 gives 10,
                ' which is capped to 6, and 12.00 gives 0, which is raised to 1.
                des = CInt((v_m004 - Int(v_m004)) * 100)
                If des <= 0 Then
                    novyPomer.Parametre.StupenNarocnosti = 1
                Else
                    If des > 6 Then
                        novyPomer.Parametre.StupenNarocnosti = 6
                    Else
                        novyPomer.Parametre.StupenNarocnosti = des
                    End If
                End If
            Case EnumTypOrganizacie.Ziadna
                novyPomer.Parametre.StupenNarocnosti = 1
            Case EnumTypOrganizacie.Prispevkova_organizacia, EnumTypOrganizacie.Rozpoctova_organizacia
                novyPomer.Parametre.StupenNarocnosti = 1
        End Select
    End Sub

    Private Sub NastavNezdanitMinimum(ByRef lPracPomer As tPamPracovnyPomer, v_m023 As Integer)

        ' Zero turns the allowance off; any other value, negative included, turns it on.
        If v_m023 = 0 Then
            lPracPomer.Parametre.UplatnitNezdanitelneMinimum = False
        Else
            lPracPomer.Parametre.UplatnitNezdanitelneMinimum = True
        End If

    End Sub

    Private Sub NastavDanovyBonus(ByRef novyPomer As tPamPracovnyPomer, v_m024 As Integer)

        ' Unlike the other flags, only a positive value enables the bonus, so a negative value
        ' stores False.
        If v_m024 > 0 Then
            novyPomer.Parametre.UplatnitBonus = True
        Else
            novyPomer.Parametre.UplatnitBonus = False
        End If

    End Sub
    Private Sub NastavIndetifikatoryPoistneho(ByRef lPracovnyPomer As tPamPracovnyPomer, v_m057 As Integer, v_m058 As Integer, v_m059 As Integer, v_m1_082 As Integer, v_m060 As Integer, v_m1_088 As Integer,
                                              v_m1_084 As Integer, v_m1_086 As Integer, v_fondy_ruc As Integer)


        ' Each argument maps to one insurance or fund flag in the same pattern, where zero gives
        ' False and any other value gives True.
        If v_m057 = 0 Then
            lPracovnyPomer.Parametre.Zdravotne = False
        Else
            lPracovnyPomer.Parametre.Zdravotne = True
        End If

        If v_m058 = 0 Then
            lPracovnyPomer.Parametre.Nemocenske = False
        Else
            lPracovnyPomer.Parametre.Nemocenske = True
        End If

        If v_m059 = 0 Then
            lPracovnyPomer.Parametre.Starobne = False
        Else
            lPracovnyPomer.Parametre.Starobne = True
        End If

        If v_m1_082 = 0 Then
            lPracovnyPomer.Parametre.Invalidne = False
        Else
            lPracovnyPomer.Parametre.Invalidne = True
        End If

        If v_m060 = 0 Then
            lPracovnyPomer.Parametre.VNezamestnanosti = False
        Else
            lPracovnyPomer.Parametre.VNezamestnanosti = True
        End If

        If v_m1_088 = 0 Then
            lPracovnyPomer.Parametre.Urazove = False
        Else
            lPracovnyPomer.Parametre.Urazove = True
        End If

        If v_m1_084 = 0 Then
            lPracovnyPomer.Parametre.Garancne = False
        Else
            lPracovnyPomer.Parametre.Garancne = True
        End If

        If v_m1_086 = 0 Then
            lPracovnyPomer.Parametre.RezervnyFond = False
        Else
            lPracovnyPomer.Parametre.RezervnyFond = True
        End If

        If v_fondy_ruc = 0 Then
            lPracovnyPomer.Parametre.FondyPevneNastavenie = False
        Else
            lPracovnyPomer.Parametre.FondyPevneNastavenie = True
        End If

    End Sub
    Private Sub NastavVynimkaStudent(ByRef novyPomer As tPamPracovnyPomer, lSpvynimka As Integer)


        ' Zero means no student exception; any other value sets it.
        If lSpvynimka = 0 Then
            novyPomer.Parametre.VynimkaStudent = False
        Else
            novyPomer.Parametre.VynimkaStudent = True
        End If

    End Sub
    Private Sub NastavDruhRLFO(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, lSPTypDoh As String)

        Dim lDruhRLFO As tcisDruhRLFO
        ' The RLFO kind is matched on TypZamestnancaSP; an unmatched value keeps the previous
        ' DruhRLFO.
        lDruhRLFO = impuow.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse("TypZamestnancaSP=?", lSPTypDoh))
        If lDruhRLFO IsNot Nothing Then
            novyPomer.Parametre.DruhRLFO = lDruhRLFO
        End If

    End Sub
    Private Sub NastavZdravotnuPoistovnu(ByRef impuow As UnitOfWorkEcoSun, ByRef novyZamestannec As tPamKmen, lKodPoistovne As String)

        Dim lZdrPoistovna As tZdravPoistovna
        ' The insurer is stored on the employee's PamKmenParametre, not on an employment record;
        ' an unknown code changes nothing.
        lZdrPoistovna = impuow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", lKodPoistovne))
        If lZdrPoistovna IsNot Nothing Then
            novyZamestannec.PamKmenParametre.ZdravotnaPoist = lZdrPoistovna
        End If

    End Sub
    Private Sub ZadajOdborovuOrganizaciu(ByRef impuow As UnitOfWorkEcoSun, ByRef novyZamestannec As tPamKmen, lM029 As String)

        ' "0" means no union and returns before any lookup, so an existing OdborovyZvaz stays; an
        ' empty string is still looked up.
        If lM029 = "0" Then
            Return
        End If
        Dim lOdborovaOrg As tOdborovyZvaz
        lOdborovaOrg = impuow.FindObject(Of tOdborovyZvaz)(CriteriaOperator.Parse("OzKod=?", lM029))
        If lOdborovaOrg IsNot Nothing Then
            novyZamestannec.PamKmenParametre.OdborovyZvaz = lOdborovaOrg
        End If

    End Sub
    Private Sub DoplnZakladnuMzdovuPolozku(ByRef luow As UnitOfWorkEcoSun, ByRef lPracovnyPomer As tPamPracovnyPomer, lMzdovaPolozka As String, lCiastka As Decimal)

        Dim lMzdPolozka As tDefiniciaMzdovaPolozka = Nothing
        Dim lPamMzdove As tPamMzdove

        ' When no tDefiniciaMzdovaPolozka has this code, nothing is created and no error is
        ' raised.
        lMzdPolozka = luow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", lMzdovaPolozka))
        If lMzdPolozka IsNot Nothing Then
            ' Each call creates a new tPamMzdove, so calling it twice with the same code adds two
            ' entries to the employment record.
            lPamMzdove = New tPamMzdove(luow)
            lPamMzdove.MzdovaPolozka = lMzdPolozka

            lPamMzdove.Ciastka = lCiastka
            lPamMzdove.PamPracovnyPomer = lPracovnyPomer
            ' Every created entry gets the same fixed validity start of 1 January 2000.
            lPamMzdove.PlatnostOd = New Date(2000, 1, 1)
            ' Save registers the entry with the unit of work; it is written to the database when
            ' that unit of work is committed.
            lPamMzdove.Save()
        End If

    End Sub

    Public Sub VykonajImportMinulychObdobi(lAdresaWinPAM As String, lImportRoku As Integer, Optional lImportAktualnehoRoku As Boolean = False, Optional lMesiacOd As Integer = 0, Optional lMesiacDo As Integer = 0)
        ' Global logging is switched off for the whole import and switched back on after the last
        ' month.
        GlobalData.WriteLogGlobal = False
        If lImportAktualnehoRoku Then
            ' The given range is used only when both bounds are positive; otherwise the import
            ' runs from January up to the month before ROT.Obdobie, so an Obdobie of 5 imports
            ' months 1 to 4, and an Obdobie of 1 imports nothing.
            If lMesiacOd > 0 AndAlso lMesiacDo > 0 Then
                ImportAktualnehoRoku(lAdresaWinPAM, lImportRoku, lMesiacOd, lMesiacDo)
            Else
                ImportAktualnehoRoku(lAdresaWinPAM, lImportRoku, 1, CType(AplikaciaData, AplikaciaBase).ROT.Obdobie - 1)
            End If
        Else
            ' Without the current-year flag the whole year, months 1 to 12, is imported, and the
            ' month bounds are ignored.
            ImportAktualnehoRoku(lAdresaWinPAM, lImportRoku, 1, 12)
        End If
        GlobalData.WriteLogGlobal = True
    End Sub

    Private Sub ImportAktualnehoRoku(lAdresaWinPam As String, lRokImportu As Integer, lOdObdobia As Integer, lPoObdobie As Integer)
        For lObdobie As Integer = lOdObdobia To lPoObdobie
            ' The folder name is the year followed by the month padded to two digits, so month 3
            ' of a given year ends in that year and then "03".
            Dim lAdresaObdobia As String = String.Format("{0}\pamw\archiv\{1}{2}", lAdresaWinPam, lRokImportu, lObdobie.ToString().PadLeft(2, "0"c))
            ' A month is skipped without notice unless kmenvyp.dbf, kmvyp2.dbf and kmen1vyp.dbf
            ' all exist in its subor subfolder.
            If Not My.Computer.FileSystem.FileExists(lAdresaObdobia & "\subor\kmenvyp.dbf") Then
                Continue For
            End If
            If Not My.Computer.FileSystem.FileExists(lAdresaObdobia & "\subor\kmvyp2.dbf") Then
                Continue For
            End If
            If Not My.Computer.FileSystem.FileExists(lAdresaObdobia & "\subor\kmen1vyp.dbf") Then
                Continue For
            End If
            ' The folder path, year and month number are handed on together for that month's
            ' import.
            ImportujObdobie(lAdresaObdobia, lRokImportu, lObdobie)
        Next
    End Sub

End Class
