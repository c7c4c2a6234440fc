' These routines import payroll data from legacy FoxPro DBF tables into XPO persistent objects of
' the ImportJRS class. Each one follows the same path. It checks that the table file exists, opens
' a VFP OLE DB connection on the table's folder, and fills a DataSet held in a class field. It
' then walks the rows inside a UnitOfWorkEcoSun and commits after every row. Progress goes out
' through the Informuj event: -1 with the row total at the start, -3 for each step, and -2 when
' the import finishes. Family member rows are only imported when a matching tPamPracovnyPomer
' already exists, so employment records must be present beforehand.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class ImportJRS
    Implements IDisposable


#Region "Import Rodinnych príslušníkov"


    ''' <summary>
    ''' Replaces every tPamRodina record with the family members read from C60ROD.DBF in the Mzdy
    ''' subfolder of the given path.
    ''' </summary>
    Public Sub ImportRodinnyPrislusnikJRS(ByVal lAdresaPam As String)
        Dim lAdresaMzdy As String = Retazce.AddBs(lAdresaPam) & "Mzdy\"

        Dim JRSRodina As String = "C60ROD.DBF"

        ' When the table is absent the method returns before anything is deleted, so existing
        ' family records stay untouched.
        If Not My.Computer.FileSystem.FileExists(lAdresaMzdy & JRSRodina) Then Exit Sub

        Dim vCreateSql As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaMzdy
        Dim vDotaz As String = String.Empty


        Using ExternalConnection As New VfpOleDb.OleDbConnection(vCreateSql)

            ExternalConnection.Open()

            ' With deleted rows visible, the deleted() column marks them in del_zaznam, and the
            ' loop below skips rows where it is true.
            Dim pCommand As New VfpOleDb.OleDbCommand("Set Deleted Off", ExternalConnection)
            pCommand.ExecuteNonQuery()

            ' The aliases rrodcis, rmeno, rpriez and so on are the column names the row loop
            ' reads, so they must change together with it.
            vDotaz = String.Format("SELECT deleted() as del_zaznam,osc as osc, rcisrp as rrodcis, menorp as rmeno, priezrp as rpriez, titulrp as rtitul, datnarrp as rdatnar,rodpom as rpomer, danbon as rnadan FROM {0}{1}", lAdresaMzdy, JRSRodina)
            adapter = New VfpOleDb.OleDbDataAdapter(vDotaz, ExternalConnection)

            ' JRSKmen and adapter are class fields that KontrolaTOsobaJRS also reuses; JRSKmen is
            ' disposed at the end of this method.
            JRSKmen = New DataSet
            adapter.Fill(JRSKmen, JRSRodina)
            Dim TblKmen As DataTable = JRSKmen.Tables(JRSRodina)

            RaiseEvent Informuj("Import rodinných príslušníkov", vbNullString, vbNullString, -1, TblKmen.Rows.Count)

            Dim vCount As Integer = TblKmen.Rows.Count

            Using Ses As New UnitOfWorkEcoSun(AplikaciaData)

                ' The records are copied into a separate list first, so the deletion loop does not
                ' enumerate the collection it is changing.
                Dim ToDelete As New List(Of tPamRodina)
                Dim vRodinaCol As New XPCollectionSun(Ses, GetType(tPamRodina))
                If vRodinaCol IsNot Nothing Then
                    For Each vPRodina As tPamRodina In vRodinaCol
                        ToDelete.Add(vPRodina)
                    Next

                    For Each vItem As tPamRodina In ToDelete
                        vItem.Delete()
                        RaiseEvent Informuj("Mazanie rodinných príslušníkov", vbNullString, vbNullString, -3, 0)
                    Next
                    ' All deletions are committed before any row is imported, so the import is a
                    ' full replacement rather than a merge.
                    Ses.CommitChanges()
                End If
                Dim pRowsUpdate As Integer = 0
                Dim pRowCount As Integer = 0

                For Each vRowKmeni As DataRow In TblKmen.Rows
                    Dim vDelStav As Boolean = vRowKmeni("del_zaznam")
                    If vDelStav Then
                    Else

                        ' The employee number is reduced with Retazce.IbaCisla and matched to
                        ' tPamPracovnyPomer.Cislo; rows with no matching employment are skipped
                        ' and not counted.
                        Dim vZamCislo As Integer = Retazce.IbaCisla(vRowKmeni("osc").ToString.Trim)


                        Dim vPamPP As tPamPracovnyPomer = Ses.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPracovnyPomer.Cislo)), vZamCislo))
                        If vPamPP Is Nothing Then Continue For
                        Dim vRTitul As String = vRowKmeni("rtitul").ToString.Trim
                        Dim vRMeno As String = vRowKmeni("rmeno").ToString.Trim
                        Dim vRPriez As String = vRowKmeni("rpriez").ToString.Trim
                        Dim vRRodCis As String = vRowKmeni("rrodcis").ToString.Trim
                        ' A birth number such as "123456/7890" becomes "1234567890"; without a
                        ' slash it is kept as is, and only the first two parts are joined.
                        Dim vpom() As String = vRRodCis.Split("/")
                        Dim vBonus As Boolean = False

                        If vpom.Count > 1 Then
                            vRRodCis = vpom(0) & vpom(1)
                        End If

                        Dim vRpomer As String = vRowKmeni("rpomer").ToString.Trim
                        Dim vRDatNar As String = vRowKmeni("rdatnar").ToString.Trim
                        ' Only an exact "A" after trimming sets the tax bonus; any other value
                        ' leaves it False.
                        If vRowKmeni("rnadan").ToString.Trim = "A" Then vBonus = True
                        pRowCount += 1

                        RaiseEvent Informuj(vRPriez & " " & vRMeno, vbNullString, vbNullString, -3, pRowCount)
                        'Find Object

                        Dim vPamRod As tPamRodina = Nothing
                        Dim vpamKmp As tPamKmen = vPamPP.Zamestnanec
                        If vpamKmp IsNot Nothing Then
                            ' The lookup uses the birth number alone, so a later row with the same
                            ' number updates that record instead of adding another one.
                            vPamRod = Ses.FindObject(Of tPamRodina)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamRodina.RodneCislo)), vRRodCis))
                            Dim vPamrodCBase As tPamRodina
                            If vPamRod Is Nothing Then
                                vPamrodCBase = New tPamRodina(Ses)
                            Else
                                vPamrodCBase = vPamRod
                            End If

                            With vPamrodCBase
                                .RodneCislo = vRRodCis

                                If Not String.IsNullOrEmpty(vRTitul) Then

                                    ' Titles are shared lookup records, and a title text not yet
                                    ' stored is created on first use.
                                    Dim vTitCol As tTitul = Ses.FindObject(Of tTitul)(CriteriaOperator.Parse("Titul=?", vRTitul))
                                    If vTitCol Is Nothing Then
                                        vTitCol = New tTitul(Ses) With {.Titul = vRTitul}
                                        vTitCol.Save()
                                    End If
                                    .TitulPred = vTitCol
                                End If
                                .Meno = vRMeno
                                .Priezvisko = vRPriez
                                .PamKmen = vpamKmp
                                ' The date text is parsed with Slovak rules, for example
                                ' "15.3.2010" gives 15 March 2010. Text that cannot be parsed
                                ' throws and ends the import, but rows committed before it stay
                                ' saved.
                                .DatumNarodenia = Date.Parse(vRDatNar, System.Globalization.CultureInfo.CreateSpecificCulture("sk-SK"))
                                .DanovyBonus = vBonus
                                ' When the bonus applies, it is dated from the birth date.
                                If vBonus Then .BonusOd = .DatumNarodenia

                                ' Matching is exact and case sensitive, and every value not
                                ' listed, such as "Manžel", falls to Dieťa.
                                Select Case vRpomer
                                    Case "dcéra", "DCERA", "Dcera"
                                        .TypOsoby = enumTypOsoby.Dieťa
                                    Case "syn", "Syn", "SYN"
                                        .TypOsoby = enumTypOsoby.Dieťa
                                    Case "manžel(ka)"
                                        .TypOsoby = enumTypOsoby.Manžel_Manželka
                                    Case "druh"
                                        .TypOsoby = enumTypOsoby.Druh_Družka
                                    Case "družka"
                                        .TypOsoby = enumTypOsoby.Druh_Družka
                                    Case Else
                                        .TypOsoby = enumTypOsoby.Dieťa
                                End Select
                                .Save()
                            End With
                        End If

                        ' Committing each row means a failure partway leaves all earlier rows
                        ' saved.
                        Ses.CommitChanges()

                    End If

                Next
                RaiseEvent Informuj("Import rodinných príslušníkov - OK", vbNullString, vbNullString, -2, 0)

            End Using

        End Using
        JRSKmen.Dispose()
    End Sub

#End Region

#Region "Import Hospodarskeho strediska"


    ''' <summary>
    ''' Adds cost centres from C53STR.DBF in the UCT subfolder, creating only numbers not yet
    ''' stored.
    ''' </summary>
    Public Sub ImportHospodarskyStrediskJRS(ByVal lAdresaPam As String)

        Dim lAdresaUCT As String = Retazce.AddBs(lAdresaPam) & "UCT\"

        Dim pTabStr As String = "C53STR.DBF"
        If Not My.Computer.FileSystem.FileExists(lAdresaUCT & pTabStr) Then Exit Sub


        Dim vCreateSql As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaUCT
        Dim vDotaz As String = String.Empty
        Using ExternalConnection As New VfpOleDb.OleDbConnection(vCreateSql)
            ExternalConnection.Open()

            Dim pCommand As New VfpOleDb.OleDbCommand("Set Deleted Off", ExternalConnection)
            pCommand.ExecuteNonQuery()
            ' The SQL uses the column aliases hs and nazov that the loop reads.
            vDotaz = String.Format("SELECT deleted() as del_zaznam, str as hs, nazstr as nazov FROM {0}{1}", lAdresaUCT, pTabStr)

            adapter = New VfpOleDb.OleDbDataAdapter(vDotaz, ExternalConnection)

            JRSCiselnik = New DataSet
            adapter.Fill(JRSCiselnik, pTabStr)

            Dim TblCiselnik As DataTable = JRSCiselnik.Tables(pTabStr)
            Dim vCount As Integer = TblCiselnik.Rows.Count

            RaiseEvent Informuj("Import hospodárskych stredísk", vbNullString, vbNullString, -1, TblCiselnik.Rows.Count)

            Using Ses As New UnitOfWorkEcoSun(AplikaciaData)

                Dim vHS As tHS
                Dim pRowsUpdate As Integer = 0
                Dim pRowCount As Integer = 0

                For Each vRowKmeni As DataRow In TblCiselnik.Rows

                    Dim vHSCislo As String = vRowKmeni("hs").ToString.Trim
                    pRowCount += 1
                    RaiseEvent Informuj("Import hospodárskych stredísk", vbNullString, vbNullString, -3, pRowCount)

                    Dim vHSCol As tHS = Nothing
                    ' Numbers compare as trimmed text, so "01" and "1" are separate centres; an
                    ' existing centre keeps its name even if the DBF name differs.
                    vHSCol = Ses.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", vHSCislo))
                    If vHSCol Is Nothing Then


                        vHS = New tHS(Ses) With {.Cislo = vHSCislo, _
                                                 .Nazov = vRowKmeni("nazov").ToString.Trim}
                        ' A new centre is created only when none with that number exists.
                        vHS.Save()

                    End If
                    ' The commit runs on every row, even when nothing new was created.
                    Ses.CommitChanges()

                Next
                RaiseEvent Informuj("Import hospodárskych stredísk - OK", vbNullString, vbNullString, -2, 0)

            End Using

        End Using
        JRSCiselnik.Dispose()

    End Sub

#End Region

    ''' <summary>
    ''' Reads birth numbers from C60KMEN.DBF. For each one with no tPamKmen in the own organization
    ''' but a tOsoba there, it passes that person's Oid as text to ZmenTypOsobaNaPamKmen.
    ''' </summary>
    Public Sub KontrolaTOsobaJRS(ByVal lAdresaPam As String)

        Dim lAdresaMzdy As String = Retazce.AddBs(lAdresaPam) & "mzdy\"
        Dim pTabStr As String = "C60KMEN.DBF"
        If Not My.Computer.FileSystem.FileExists(lAdresaMzdy & pTabStr) Then Exit Sub

        Dim vCreateSql As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaMzdy
        Dim vDotaz As String = String.Empty
        Using ExternalConnection As New VfpOleDb.OleDbConnection(vCreateSql)

            ExternalConnection.Open()

            Dim pCommand As New VfpOleDb.OleDbCommand("Set Deleted Off", ExternalConnection)
            pCommand.ExecuteNonQuery()
            ' Set Null On is a FoxPro session setting applied before the query runs.
            pCommand = New VfpOleDb.OleDbCommand("Set Null On", ExternalConnection)
            pCommand.ExecuteNonQuery()

            vDotaz = String.Format("SELECT deleted() as del_zaznam, osc as osc, rodcislo FROM {0}{1}", lAdresaMzdy, pTabStr)

            Dim vJRSDatum As New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1)
            ' This reuses the class fields adapter and JRSKmen, overwriting whatever an earlier
            ' import left in them.
            adapter = New VfpOleDb.OleDbDataAdapter(vDotaz, ExternalConnection)

            JRSKmen = New DataSet
            adapter.Fill(JRSKmen, pTabStr)

            Dim TblKmen As DataTable = JRSKmen.Tables(pTabStr)

            Dim vCount As Integer = TblKmen.Rows.Count

            Using Ses As New UnitOfWorkEcoSun(AplikaciaData)

                Dim vOsoba As tOsoba
                Dim vOrgTyp As EnumTypOrganizacie = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie

                Dim pRowsUpdate As Integer = 0
                Dim pRowCount As Integer = 0
                RaiseEvent Informuj("Import zamestnancov", vbNullString, vbNullString, -1, TblKmen.Rows.Count)

                For Each vRowKmeni As DataRow In TblKmen.Rows

                    Dim vPamKmen As tPamKmen = Nothing
                    Dim vZamCislo As Integer = Retazce.IbaCisla(vRowKmeni("osc").ToString.Trim)
                    Dim strRC As String = String.Empty
                    ' Rows without a birth number are skipped before the row counter is increased.
                    If String.IsNullOrEmpty(vRowKmeni("rodcislo").ToString.Trim) Then
                        Continue For
                    Else
                        ' The slash is removed the same way as in the family import, for example
                        ' "123456/7890" gives "1234567890".
                        Dim vRcCasti() As String = Split(vRowKmeni("rodcislo").ToString.Trim, "/")
                        If vRcCasti.Length > 1 Then
                            strRC = vRcCasti(0) & vRcCasti(1)
                        Else
                            strRC = vRcCasti(0)
                        End If
                    End If

                    ' A birth number consisting only of "/" splits into two empty parts, gives an
                    ' empty string, and is skipped here.
                    If String.IsNullOrEmpty(strRC) Then Continue For


                    pRowCount += 1

                    ' Both lookups require the birth number and the organization Oid to equal the
                    ' configured own organization, so records of other organizations are never
                    ' matched.
                    vPamKmen = Ses.FindObject(Of tPamKmen)(CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", NameOf(tPamKmen.RodneCislo), NameOf(tPamKmen.Organizacia), NameOf(XPObjectBase.Oid)), strRC, DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))

                    If vPamKmen Is Nothing Then
                        vOsoba = Nothing
                        vOsoba = Ses.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}=? And {1}.{2}=?", NameOf(tOsoba.RodneCislo), NameOf(tOsoba.Organizacia), NameOf(XPObjectBase.Oid)), strRC, DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                        If vOsoba IsNot Nothing Then

                            ' Called only when no tPamKmen exists but a tOsoba with the same birth
                            ' number does, so persons that already have a tPamKmen are left alone.
                            ZmenTypOsobaNaPamKmen(Ses, vOsoba.Oid.ToString)

                            vOsoba = Nothing

                        End If
                    End If


                    ' The commit runs for every counted row, including rows where nothing was
                    ' found.
                    Ses.CommitChanges()

                Next
            End Using
        End Using
        ' Disposing here releases the DataSet filled for this check; the connection is already
        ' closed by its Using block.
        JRSKmen.Dispose()

    End Sub

End Class
