' Copies records from legacy FoxPro tables, opened through the VFP OLE DB provider, into XPO
' business objects. Each routine opens the folder under the given path, reads one table into the
' shared ObneDorDSKmen DataSet through the shared adapter, then walks its rows inside one unit of
' work and commits after every row. importHospodarskyStredisk creates cost centres that are not
' yet stored. KontrolaTOsoba finds people stored as tOsoba who match an employee's birth number
' and converts them. Progress goes out through Informuj: -1 carries the total, -3 the current
' index, -2 the finish.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports VfpOleDb


Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Returns silently when hs.dbf is absent, so a missing source gives no events and no changes.
    ''' </summary>
    Public Sub importHospodarskyStredisk(ByVal lAdresaPam As String)
        Dim lAdr As String = lAdresaPam + "\obnedor"
        If My.Computer.FileSystem.FileExists(lAdr + "\hs.dbf") Then
        Else
            Return
        End If
        Dim cnString As String = "Provider=VFPOLEDB.1;Data Source=" + lAdr
        Dim selectString As String = String.Empty
        Using cn As New OleDbConnection(cnString)
            cn.Open()
            ' Makes the provider return rows marked deleted too, so deleted() can report them.
            Dim cmD As OleDbCommand = New OleDbCommand("Set Deleted Off", cn)
            cmD.ExecuteNonQuery()
            selectString = String.Format("SELECT deleted() as del_zaznam, hs as hs, nazov as nazov, HS_UCTO as hs_ucto FROM hs")
            adapter = New OleDbDataAdapter(selectString, cn)
            ObneDorDSKmen = New DataSet
            adapter.Fill(ObneDorDSKmen, "hs")
            Dim lDataTable As DataTable = ObneDorDSKmen.Tables("hs")
            Dim pocet As Integer = lDataTable.Rows.Count
            ' Code -1 with the row count lets the listener size its progress display before
            ' per-row events arrive.
            RaiseEvent Informuj("Import hospodárskych stredísk", String.Empty, String.Empty, -1, lDataTable.Rows.Count)

            Using uow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim cislo As String
                Dim lTHS As tHS
                Dim poradie As Integer = 0
                Dim index As Integer = 0
                For Each lRow As DataRow In lDataTable.Rows
                    cislo = lRow("hs").ToString.Trim
                    index += 1
                    RaiseEvent Informuj("Import hospodárskych stredísk", String.Empty, String.Empty, -3, index)
                    lTHS = Nothing
                    ' Cislo is the match key, so a centre already present under that number is
                    ' left untouched rather than updated.
                    lTHS = uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", cislo))
                    If lTHS Is Nothing Then
                        lTHS = New tHS(uow)
                        lTHS.Cislo = cislo
                        lTHS.Nazov = lRow("nazov").ToString.Trim
                        lTHS.CisloExtUcto = lRow("hs_ucto").ToString.Trim
                        lTHS.Save()
                    End If
                    ' Commits every row on its own, so rows before a failure stay saved.
                    uow.CommitChanges()
                Next
                RaiseEvent Informuj("Import hospodárskych stredísk - OK", String.Empty, String.Empty, -2, 0)

            End Using
        End Using
        ' Releases the shared DataSet, which each call rebuilds.
        ObneDorDSKmen.Dispose()
    End Sub

    ''' <summary>
    ''' Returns silently when kmen.dbf is absent.
    ''' </summary>
    Public Sub KontrolaTOsoba(ByVal lAdresaPam As String)
        Dim lAdr As String = lAdresaPam + "\pamw"
        If My.Computer.FileSystem.FileExists(lAdr + "\subor\kmen.dbf") Then
        Else
            Return
        End If
        Dim datum As Date
        Dim cnString As String = "Provider=VFPOLEDB.1;Data Source=" + lAdr
        Dim selectString As String = String.Empty
        Using cn As New OleDbConnection(cnString)
            cn.Open()
            Dim cmD As OleDbCommand = New OleDbCommand("Set Deleted Off", cn)
            cmD.ExecuteNonQuery()
            Dim cmN As OleDbCommand = New OleDbCommand("Set Null On", cn)
            cmN.ExecuteNonQuery()
            ' Deleted rows are included and ordered by start date, newest first.
            selectString = String.Format("SELECT deleted() as del_zaznam, kmen.osc as osc, rodcislo FROM subor\kmen order by kmen.nastup desc")
            datum = New Date(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1)
            adapter = New OleDbDataAdapter(selectString, cn)
            ObneDorDSKmen = New DataSet
            adapter.Fill(ObneDorDSKmen, "kmen")
            Dim lDataTable As DataTable = ObneDorDSKmen.Tables("Kmen")
            Dim pocet As Integer = lDataTable.Rows.Count
            Using uow As New UnitOfWorkEcoSun(AplikaciaData)
                Dim typOrganizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie
                Dim poradie As Integer = 0
                Dim index As Integer = 0
                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, lDataTable.Rows.Count)
                For Each lRow As DataRow In lDataTable.Rows
                    Dim pamKmen As tPamKmen = Nothing
                    ' CInt throws if osc is not numeric, which ends the whole run.
                    Dim OSC As Integer = CInt(lRow("osc").ToString.Trim)
                    Dim RC As String = String.Empty
                    Dim rcCasti As String() = Split(lRow("rodcislo").ToString.Trim, "/")
                    ' The birth number is stored without its slash, e.g. "801231/1234" becomes
                    ' "8012311234"; text without a slash is kept whole.
                    RC = rcCasti(0) & If(rcCasti.Length > 1, rcCasti(1), String.Empty)
                    ' Rows with no birth number are skipped before index counts them.
                    If String.IsNullOrEmpty(RC) Then
                        Continue For
                    End If
                    index += 1
                    ' An employee record for this birth number in the own organisation means
                    ' nothing needs converting.
                    pamKmen = uow.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{NameOf(tPamKmen.RodneCislo)}=? And {NameOf(tPamKmen.Organizacia)}.{NameOf(tPamKmen.Oid)}=?", RC,
                                                                        CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    If pamKmen Is Nothing Then
                        Dim lOsoba As tOsoba = Nothing
                        ' Looks for a plain person with the same birth number and organisation,
                        ' which is the case to convert.
                        lOsoba = uow.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{NameOf(tPamKmen.RodneCislo)}=? And {NameOf(tPamKmen.Organizacia)}.{NameOf(tPamKmen.Oid)}=?", RC,
                                                                        CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                        If lOsoba IsNot Nothing Then
                            ' The conversion works from the Oid as text within the same unit of
                            ' work, so the commit below saves it.
                            ZmenTypOsobaNaPamKmen(uow, lOsoba.Oid.ToString)
                            lOsoba = Nothing
                        End If
                    End If
                    uow.CommitChanges()
                Next
            End Using
        End Using
    End Sub

End Class
