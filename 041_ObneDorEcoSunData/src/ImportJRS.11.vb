' Maps imported payroll-record codes and flags onto employee (tPamKmen) and employment
' (tPamPracovnyPomer) objects, resolves lookup codes against catalogue records through an XPO unit
' of work, and bulk-loads cost centres from a DataTable. The Nastav and Zadaj helpers each take
' the target object and one or more raw field values and set parameters in place. Lookups that
' find no match leave the existing value untouched, except for cost centres, which are created on
' demand. The class also owns a disposable adapter, released through the standard dispose pattern.
Imports System.Data.Common
Imports DevExpress.Utils.Extensions
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base.SQL

Partial Public Class ImportJRS
    Implements IDisposable


    ''' <summary>
    ''' Maps a three-letter code to the employment kind; any code not listed, including different
    ''' case or padding, leaves the current kind unchanged.
    ''' </summary>
    Private Sub NastavDruhPracovnehoPomeru(ByRef lPracPomer As tPamPracovnyPomer, v_m001 As String)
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

    ''' <summary>
    ''' Difficulty grade applies only to business entities, where it is the first two decimals of
    ''' v_m004, e.g. 3.04 gives 4 and 2.15 gives 15, clamped to 6. Organisation types not listed
    ''' leave the grade unchanged.
    ''' </summary>
    Private Sub NastavStupenNarocnosti(ByRef novyPomer As tPamPracovnyPomer, ByRef lTypOrg As EnumTypOrganizacie, v_m004 As Decimal)
        Select Case lTypOrg
            Case EnumTypOrganizacie.Podnikatelsky_subjekt
                ' CInt rounds the scaled fraction to the nearest integer rather than truncating
                ' it.
                Dim lStupen As Integer = CInt((v_m004 - Int(v_m004)) * 100)
                If lStupen <= 0 Then
                    novyPomer.Parametre.StupenNarocnosti = 1
                ElseIf lStupen > 6 Then
                    novyPomer.Parametre.StupenNarocnosti = 6
                Else
                    novyPomer.Parametre.StupenNarocnosti = lStupen
                End If
            Case EnumTypOrganizacie.Ziadna
                novyPomer.Parametre.StupenNarocnosti = 1
            Case EnumTypOrganizacie.Prispevkova_organizacia, EnumTypOrganizacie.Rozpoctova_organizacia
                novyPomer.Parametre.StupenNarocnosti = 1
        End Select
    End Sub

    Private Sub NastavNezdanitMinimum(ByRef lPracPomer As tPamPracovnyPomer, v_m023 As Integer)
        ' Any nonzero value, negative included, enables the non-taxable minimum.
        If v_m023 <> 0 Then
            lPracPomer.Parametre.UplatnitNezdanitelneMinimum = True
        Else
            lPracPomer.Parametre.UplatnitNezdanitelneMinimum = False

        End If
    End Sub

    Private Sub NastavDanovyBonus(ByRef novyPomer As tPamPracovnyPomer, v_m024 As Integer)
        ' Unlike the other flags, only a positive value enables the bonus; a negative value
        ' disables it.
        If v_m024 > 0 Then
            novyPomer.Parametre.UplatnitBonus = True
        Else
            novyPomer.Parametre.UplatnitBonus = False
        End If
    End Sub

    ''' <summary>
    ''' Each insurance or fund flag becomes True exactly when its source integer is nonzero; every
    ''' flag is overwritten, never left as it was.
    ''' </summary>
    Private Sub NastavIndetifikatoryPoistneho(ByRef lPracovnyPomer As tPamPracovnyPomer, v_m057 As Integer, v_m058 As Integer, v_m059 As Integer, v_m1_082 As Integer, v_m060 As Integer, v_m1_088 As Integer, v_m1_084 As Integer, v_m1_086 As Integer, v_fondy_ruc As Integer)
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
        If v_fondy_ruc <> 0 Then
            lPracovnyPomer.Parametre.FondyPevneNastavenie = True
        Else
            lPracovnyPomer.Parametre.FondyPevneNastavenie = False
        End If
    End Sub

    Private Sub NastavVynimkaStudent(ByRef novyPomer As tPamPracovnyPomer, lSpvynimka As Integer)
        ' Any nonzero value marks the student exemption.
        If lSpvynimka <> 0 Then
            novyPomer.Parametre.VynimkaStudent = True
        Else
            novyPomer.Parametre.VynimkaStudent = False
        End If

    End Sub
    ''' <summary>
    ''' "0" means no union, so no lookup is made; a code with no matching OzKod keeps the employee's
    ''' current union.
    ''' </summary>
    Private Sub ZadajOdborovuOrganizaciu(ByRef impuow As UnitOfWorkEcoSun, ByRef novyZamestannec As tPamKmen, lM029 As String)
        Dim lZvaz As tOdborovyZvaz
        If lM029 <> "0" Then
            lZvaz = CType(impuow.FindObject(Of tOdborovyZvaz)(CriteriaOperator.Parse("OzKod=?", lM029)), tOdborovyZvaz)
            If lZvaz IsNot Nothing Then
                novyZamestannec.PamKmenParametre.OdborovyZvaz = lZvaz
            End If
        End If
    End Sub

    ''' <summary>
    ''' Atribut TypOsoba nemôžeme súčasťou vlastností importu (indexTypOsoba=2) pretože prepis atribút ObjectType
    ''' na žiadanom mieste v tabuľke o200 (XPObjectType) nám naimportuje dáta do nekorektnej tabuľky, čiže do tOsoby
    ''' a nie do tPamKmen ako potrebujme
    ''' </summary>
    ''' <param name="impuow"></param>
    ''' <param name="in_OidOsoba"></param>
    Private Sub ZmenTypOsobaNaPamKmen(ByVal impuow As UnitOfWorkEcoSun, in_OidOsoba As String)
        Dim prikazSQL As String
        Dim x As Object
        Dim lDictionary As DevExpress.Xpo.Metadata.XPDictionary
        ' The ObjectType id for tPamKmen comes from the application's own XPO dictionary, so it
        ' matches the class registration used when loading objects.
        lDictionary = CType(AplikaciaData, AplikaciaDataEcosun).DictionarySun
        Dim NovyObjectType As Integer = impuow.GetObjectType(lDictionary.GetClassInfo(GetType(tPamKmen))).Oid
        ' Rewrites the discriminator column of the tOsoba row so XPO loads that person as
        ' tPamKmen. Single quotes in the Oid are doubled to keep the SQL literal intact, and a
        ' Nothing Oid becomes an empty string.
        prikazSQL = String.Format("UPDATE tOsoba SET ObjectType = {0} WHERE Oid = '{1}'", NovyObjectType, If(in_OidOsoba, String.Empty).Replace("'", "''"))
        ' Runs as raw SQL, so objects already loaded in this unit of work are not updated by it.
        x = impuow.ExecuteNonQuery(prikazSQL)
    End Sub

    Private Sub NastavZdravotnuPoistovnu(ByRef impuow As UnitOfWorkEcoSun, ByRef novyZamestannec As tPamKmen, lKodPoistovne As String)
        Dim lZdPoistovna As tZdravPoistovna
        ' Matched on ZpKodPoistovne; an unknown code keeps the current insurer.
        lZdPoistovna = CType(impuow.FindObject(Of tZdravPoistovna)(CriteriaOperator.Parse("ZpKodPoistovne=?", lKodPoistovne)), tZdravPoistovna)
        If lZdPoistovna IsNot Nothing Then
            novyZamestannec.PamKmenParametre.ZdravotnaPoist = lZdPoistovna
        End If
    End Sub

    Private Sub NastavDruhRLFO(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, lSPTypDoh As String)
        Dim lRLFO As tcisDruhRLFO
        ' Matched on TypZamestnancaSP; with no match the employment keeps its current DruhRLFO.
        lRLFO = CType(impuow.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse("TypZamestnancaSP=?", lSPTypDoh)), tcisDruhRLFO)
        If lRLFO IsNot Nothing Then
            novyPomer.Parametre.DruhRLFO = lRLFO
        End If
    End Sub

    Private Sub DoplnZakladnuMzdovuPolozku(ByRef luow As UnitOfWorkEcoSun, ByRef lPracovnyPomer As tPamPracovnyPomer, lMzdovaPolozka As String, lCiastka As Decimal)
        Dim pTypikMzd As tPamMzdove
        Dim pMzdovaPolozka As tDefiniciaMzdovaPolozka

        ' With no item definition for this code, no wage record is added and no error is raised.
        pMzdovaPolozka = luow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", lMzdovaPolozka))
        If pMzdovaPolozka IsNot Nothing Then
            pTypikMzd = New tPamMzdove(luow)
            pTypikMzd.MzdovaPolozka = pMzdovaPolozka
            pTypikMzd.Ciastka = lCiastka
            pTypikMzd.PamPracovnyPomer = lPracovnyPomer
            ' Every imported base wage item gets the same fixed start of validity.
            pTypikMzd.PlatnostOd = New Date(2000, 1, 1)
            ' Save only registers the record in the unit of work; it reaches the database when the
            ' caller commits.
            pTypikMzd.Save()
        End If
    End Sub

    Private Sub NastavHospodarskeStredisko(ByRef impuow As UnitOfWorkEcoSun, ByRef novyPomer As tPamPracovnyPomer, v_stred As String)
        Dim pStred As tHS
        ' Find-or-create by centre number; a new centre gets a fresh Guid and a name built from
        ' its number.
        pStred = CType(impuow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", v_stred)), tHS)
        If pStred Is Nothing Then
            pStred = New tHS(impuow)
            pStred.Oid = Guid.NewGuid
            pStred.Cislo = v_stred
            pStred.Nazov = String.Format("Stredisko : {0}", v_stred)
        End If
        novyPomer.Parametre.HS = pStred
    End Sub

    Private Sub NaplnenieCiselnika(DTkmen As DataTable)
        ' Progress protocol: -1 announces the start with the total row count, -3 reports the
        ' current row number, and -2 signals completion.
        RaiseEvent Informuj("Import hospodárskych stredísk", String.Empty, String.Empty, -1, DTkmen.Rows.Count)
        Dim pTHS As tHS
        Using luow As New UnitOfWorkEcoSun(AplikaciaData)

            Dim lVal As Integer = 0
            Dim lCount As Integer = 0

            For Each drHSK As DataRow In DTkmen.Rows

                ' Each row needs "hs" and "nazov" columns; values are trimmed before matching and
                ' storing.
                Dim lhs = drHSK.Item("hs").ToString.Trim
                lCount += 1
                RaiseEvent Informuj("Import hospodárskych stredísk", String.Empty, String.Empty, -3, lCount)
                Dim lHospodarskeStredisko As tHS = Nothing

                lHospodarskeStredisko = CType(luow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", lhs)), tHS)
                ' Existing centres are not renamed; with duplicate numbers in the table, the first
                ' row's name is kept.
                If lHospodarskeStredisko Is Nothing Then
                    'vytvor
                    pTHS = New tHS(luow)
                    pTHS.Cislo = lhs
                    pTHS.Nazov = drHSK.Item("nazov").ToString.Trim
                    pTHS.Save()
                End If
                ' Committing after every row lets FindObject, which queries the database, see
                ' centres inserted by earlier rows, so a repeated number is not inserted twice.
                luow.CommitChanges()

            Next

        End Using
        RaiseEvent Informuj("Import hospodárskych stredísk - OK", String.Empty, String.Empty, -2, 0)

    End Sub

#Region "IDisposable Support"

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' disposedValue makes repeated Dispose calls do nothing; the adapter is released only on
        ' an explicit Dispose, not during finalization.
        If Not Me.disposedValue Then
            If disposing Then
                If adapter IsNot Nothing Then
                    adapter.Dispose()
                End If
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Nothing remains for a finalizer to do after explicit disposal.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
