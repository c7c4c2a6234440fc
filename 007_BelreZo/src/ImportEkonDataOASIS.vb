' Refreshes the yearly turnover and overdue receivables stored on each organization from FoxPro
' tables read through OLE DB. NacitajObratPohladavkyOasis drives the sequence: zero a field, load
' totals from the primary folder, optionally add totals from a second fixed folder, then repeat
' the same steps for receivables, all inside one unit of work. Each loader fetches a grouped
' DataTable, finds the organization by its z_r1 key and writes the value. Progress text goes out
' through the shared PriebehImportu event.
Imports System.Data.OleDb
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace BelreZo
Public Class ImportEkonDataOASIS


    ''' <summary>
    ''' Raised with step messages and with row counters such as 3/10; because it is Shared, handlers
    ''' receive messages from every import run in the process.
    ''' </summary>
    Public Shared Event PriebehImportu(ByVal PriebehText As String)

    ''' <summary>
    ''' Each total is zeroed before loading, so companies missing from the source end at 0. The
    ''' primary source overwrites and the second one, only when ObneDorDat, adds to it. Nothing is
    ''' committed until CommitChanges at the end.
    ''' </summary>
    Public Shared Sub NacitajObratPohladavkyOasis()

        Dim l_vfpcon As Object, l_sunson As Object
        Dim l_pathSourceData As String = GlobalData.EcoSunDataCesta & "\oasisw\subor"
        ' Checked before any zeroing, so a missing ve.dbf aborts the run without touching the unit
        ' of work.
        If My.Computer.FileSystem.FileExists(String.Format("{0}\ve.dbf", l_pathSourceData)) = False Then
            Throw New System.Exception("Neexistuje dátové prostredie: " & l_pathSourceData)
        End If
        l_vfpcon = "Provider=VFPOLEDB.1;Data Source=" & l_pathSourceData

        l_sunson = "Provider=VFPOLEDB.1;Data Source=S:\OBNEDORW\DATA\FIRMA002\OASISW\subor"
        Using nuow As UnitOfWorkSun = New UnitOfWorkSun()
            ' Zeroing has to come before the primary load; otherwise organizations absent from
            ' this run would keep their old totals, and the additive second pass would stack on
            ' stale values.
            VynulujRocnyObrat(nuow)
            NacitajRocnyObrat(l_vfpcon, nuow, False)
            If GlobalData.ObneDorDat = True Then
                NacitajRocnyObrat(l_sunson, nuow, True)
            End If
            VynulujPohladavky(nuow)
            NacitajPohladavky(l_vfpcon, nuow, False)
            If GlobalData.ObneDorDat = True Then
                NacitajPohladavky(l_sunson, nuow, True)
            End If
            RaiseEvent PriebehImportu("Zapisujem zmeny do databázy...")
            nuow.CommitChanges()
        End Using
    End Sub

    Private Shared Sub VynulujRocnyObrat(ByVal nuow As UnitOfWorkSun)
        RaiseEvent PriebehImportu("Nulujem ročný obrat...")

        ' Only organizations with a nonzero value are loaded, so ones already at 0 are not saved
        ' again.
        Using l_xpcorganizacia As XPCollectionSun = New XPCollectionSun(nuow, GetType(ObneDor.VTZ.Organizacia), CriteriaOperator.Parse("[ObratRocny] <> ?", 0))
            For Each l_typFirmy As ObneDor.VTZ.Organizacia In l_xpcorganizacia
                l_typFirmy.ObratRocny = 0
                l_typFirmy.Save()
            Next
        End Using
    End Sub

    'Subor_VE.dbf
    '#(pole)zaz_hpr,firma,datum_vyst,datum_s,den_splatn,kod_var,var_symb,suma_dphs,zostatok,datum_zmen

#Region " Obrat a pohladavky "

    Private Shared Sub VynulujPohladavky(ByVal nuow As UnitOfWorkSun)
        RaiseEvent PriebehImportu("Nulujem pohľadávky...")
        Using l_xpcorganizacia As XPCollectionSun = New XPCollectionSun(nuow, GetType(ObneDor.VTZ.Organizacia), CriteriaOperator.Parse("[PohladavkyPoSplatnosti] <> ?", 0))
            For Each l_typFirmy As ObneDor.VTZ.Organizacia In l_xpcorganizacia
                l_typFirmy.PohladavkyPoSplatnosti = 0
                l_typFirmy.Save()
            Next
        End Using
    End Sub

    Private Shared Sub NacitajRocnyObrat(ByVal vfpconstring As Object, ByVal nuow As UnitOfWorkSun, ByVal lPridat As Boolean)
        Dim l_dt As DataTable, c_record As Int32 ' citac poctu riadkov
        Dim l_suma As Decimal, l_ico As String

        l_dt = RocnyObratFirmy(vfpconstring)
        c_record = 0
        ' The row count becomes the denominator of each progress message.
        Dim c_records As Object = l_dt.Rows.Count()
        For Each l_dr As DataRow In l_dt.Rows
            c_record += 1
            RaiseEvent PriebehImportu(c_record.ToString & "/" & c_records)
            ' The trimmed key is matched against [z_r1]; rows with no matching organization are
            ' skipped, and when several match, only the first is updated.
            l_ico = l_dr("z_r1").ToString.Trim
            l_suma = CType(l_dr("suma_bez"), Decimal)

            Using xpcOrganizacia As XPCollectionSun = New XPCollectionSun(nuow, GetType(ObneDor.VTZ.Organizacia), CriteriaOperator.Parse("[z_r1] = ?", l_ico))
                If xpcOrganizacia.Count > 0 Then
                    Dim l_firma As ObneDor.VTZ.Organizacia = xpcOrganizacia(0)
                    ' For example, a stored 100 and a row value of 50 give 150 when lPridat is set
                    ' (the second source) and 50 otherwise.
                    l_firma.ObratRocny = IIf(lPridat, l_firma.ObratRocny + l_suma, l_suma)
                    Try
                        l_firma.Save()
                    Catch ex As Exception

                    End Try
                End If
            End Using
        Next

        l_dt = Nothing : c_record = 0 : c_records = Nothing
    End Sub

    Private Shared Sub NacitajPohladavky(ByVal vfpconstring As Object, ByVal nuow As UnitOfWorkSun, ByVal lPridat As Boolean)
        Dim l_dt As System.Data.DataTable, c_record As Int32 ' citac poctu riadkov
        Dim l_suma As Decimal, l_ico As String

        l_dt = PohladavkyFirmy(vfpconstring)
        c_record = 0
        Dim c_records As Object = l_dt.Rows.Count()
        For Each l_dr As DataRow In l_dt.Rows
            c_record += 1
            RaiseEvent PriebehImportu(c_record.ToString & "/" & c_records)
            l_ico = l_dr("z_r1").ToString.Trim
            l_suma = CType(l_dr("rozdiel"), Decimal)

            Using xpcOrganizacia As XPCollectionSun = New XPCollectionSun(nuow, GetType(ObneDor.VTZ.Organizacia), CriteriaOperator.Parse("[z_r1] = ?", l_ico))
                If xpcOrganizacia.Count > 0 Then
                    Dim l_firma As ObneDor.VTZ.Organizacia = xpcOrganizacia(0)
                    ' The same add-or-replace rule as the turnover loader, applied here to
                    ' PohladavkyPoSplatnosti.
                    l_firma.PohladavkyPoSplatnosti = IIf(lPridat, l_firma.PohladavkyPoSplatnosti + l_suma, l_suma)
                    Try
                        l_firma.Save()
                    Catch ex As Exception

                    End Try
                End If
            End Using
        Next

        l_dt = Nothing : c_record = 0 : c_records = Nothing
    End Sub

    Private Shared Function RocnyObratFirmy(ByVal vfpconstring As Object) As DataTable
        Dim cnn1 As New OleDbConnection(vfpconstring)
        Dim cmd1 As OleDbDataAdapter
        Dim ds As DataSet
        Dim sqlstring As String = ""

        ' Sums the three suma_bez columns per z_r1 over rows whose a_pol is empty, so the result
        ' has one row per key, named suma_bez.
        sqlstring = "SELECT z_r1, sum(suma_bez0+suma_bezm+suma_bezv) as suma_bez FROM VE where empty(a_pol) group by z_r1"
        cmd1 = New OleDbDataAdapter(sqlstring, cnn1)
        ds = New DataSet
        ' Fill opens and closes the connection itself, so the caller gets the filled table without
        ' managing the connection.
        cmd1.Fill(ds, "VE")
        RocnyObratFirmy = ds.Tables("VE")

        cmd1 = Nothing
        sqlstring = Nothing
        cnn1 = Nothing
        ds = Nothing
    End Function

    Private Shared Function PohladavkyFirmy(ByVal vfpconstring As Object) As DataTable
        Dim cnn1 As New OleDbConnection(vfpconstring)
        Dim cmd1 As OleDbDataAdapter
        Dim ds As DataSet
        Dim sqlstring As String = ""

        ' For each z_r1 and firma, subtracts the paid amounts (uhciast summed per zaz_hpr, with
        ' null treated as 0) from suma_dphs. Only records whose datum_s is before today and whose
        ' typ is neither 13 nor 10 are counted, and only positive balances remain; for example,
        ' 120 billed minus 20 paid gives a rozdiel of 100.
        sqlstring = "SELECT ve.z_r1, ve.firma, (SUM(ve.suma_dphs)-SUM(IIF(ISNULL(ve_uhr.uhciast),0,ve_uhr.uhciast))) as rozdiel " & _
            "FROM ve LEFT JOIN (select ve_uhra.zaz_hpr, SUM(uhciast) as uhciast FROM ve_uhra, ve WHERE ve.zaz_hpr = ve_uhra.zaz_hpr GROUP BY ve_uhra.zaz_hpr) as ve_uhr ON ve.zaz_hpr = ve_uhr.zaz_hpr " & _
            "where (date()-ve.datum_s)>0 AND ve.typ<>[13] AND ve.typ<>[10] GROUP BY z_r1,firma  HAVING rozdiel>0 ORDER BY firma"
        cmd1 = New OleDbDataAdapter(sqlstring, cnn1)
        ds = New DataSet
        cmd1.Fill(ds, "VE")
        PohladavkyFirmy = ds.Tables("VE")

        cmd1 = Nothing
        sqlstring = Nothing
        cnn1 = Nothing
        ds = Nothing
    End Function

#End Region


End Class
End Namespace
