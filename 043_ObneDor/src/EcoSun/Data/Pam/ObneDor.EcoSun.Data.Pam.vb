' Reconciles payroll data from Visual FoxPro tables, read through the VFP OLE DB provider, with
' XPO persistent objects. importHospodarskyStredisk creates a tHS for each cost-centre code not
' yet stored. KontrolaTOsoba finds people by birth number and converts a matching tOsoba into a
' tPamKmen when no tPamKmen exists for the own organisation. Both methods reuse the class-level
' adapter and ObneDorDSKmen fields, so they should not run concurrently. They report through
' Informuj: -1 carries the row total, and in the cost-centre import -3 carries the running count
' and -2 marks completion.
Imports System.Data.OleDb
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Imports ObneDor.Fw.Data

Namespace EcoSun.Data.Pam
Partial Public Class ImportMzdovychUdajov
    Implements IDisposable

    ''' <summary>
    ''' Adds cost centres from hs.dbf under the given path's obnedor folder, keeping existing ones.
    ''' </summary>
    Public Sub importHospodarskyStredisk(ByVal lAdresaPam As String)

        ' The table is looked for in the obnedor subfolder, and a missing hs.dbf ends the method
        ' without any event.
        Dim lAdresaPamDomovát As String = lAdresaPam & "\obnedor"
        Dim queryText As String = String.Empty
        If My.Computer.FileSystem.FileExists(lAdresaPamDomovát & "\hs.dbf") = False Then
            Exit Sub
        End If

        Dim lConString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamDomovát


        Using lPripojenie As New OleDbConnection(lConString)

            lPripojenie.Open()
            Dim lcmd As OleDbCommand
            ' With Deleted Off, VFP also returns rows marked as deleted, and deleted() in the
            ' query exposes that mark as del_zaznam.
            lcmd = New OleDbCommand("Set Deleted Off", lPripojenie)
            lcmd.ExecuteNonQuery()
            queryText = String.Format("SELECT deleted() as del_zaznam, hs as hs, nazov as nazov, HS_UCTO as hs_ucto FROM hs")

            adapter = New OleDbDataAdapter(queryText, lPripojenie)

            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "hs")
            Dim ObneDorTableKmen As DataTable = ObneDorDSKmen.Tables("hs")

            Dim lPocet As Integer = ObneDorTableKmen.Rows.Count
            RaiseEvent Informuj("Import hospodárskych stredísk", String.Empty, String.Empty, -1, ObneDorTableKmen.Rows.Count)
            Using lUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lPocetImportovaných As Integer = 0
                Dim lPocetSpracovaných As Integer = 0

                Dim NewHs As tHS
                Dim lCislo As String
                For Each row As DataRow In ObneDorTableKmen.Rows
                    lCislo = row("hs").ToString.Trim
                    lPocetSpracovaných += 1
                    RaiseEvent Informuj("Import hospodárskych stredísk", String.Empty, String.Empty, -3, lPocetSpracovaných)
                    NewHs = Nothing
                    ' Matching uses the trimmed code only, so an existing centre keeps its stored
                    ' name and account number, and a code repeated in hs.dbf creates one object.
                    NewHs = lUnitOfWork.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", lCislo))
                    If NewHs Is Nothing Then
                        NewHs = New tHS(lUnitOfWork)
                        NewHs.Cislo = lCislo
                        NewHs.Nazov = row("nazov").ToString.Trim
                        NewHs.CisloExtUcto = row("hs_ucto").ToString.Trim
                        NewHs.Save()
                    End If
                    ' Committing after each row keeps rows already saved if a later row fails.
                    lUnitOfWork.CommitChanges()
                Next
                RaiseEvent Informuj("Import hospodárskych stredísk - OK", String.Empty, String.Empty, -2, 0)
            End Using
        End Using
        ' The shared DataSet is released only after the connection and unit of work are closed.
        ObneDorDSKmen.Dispose()
    End Sub
    Public Sub KontrolaTOsoba(ByVal lAdresaPam As String)
        Dim lAdresaPamKmen As String = lAdresaPam & "\pamw"
        Dim queryText As String = String.Empty
        Dim lCmdFix As OleDbCommand
        If My.Computer.FileSystem.FileExists(lAdresaPamKmen & "\subor\kmen.dbf") = False Then
            Exit Sub
        End If

        Dim lConString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamKmen
        Using lPripojenie As New OleDbConnection(lConString)
            lPripojenie.Open()
            Dim lcmd As OleDbCommand
            lcmd = New OleDbCommand("Set Deleted Off", lPripojenie)
            lcmd.ExecuteNonQuery()
            lCmdFix = New OleDbCommand("Set Null On", lPripojenie)
            lCmdFix.ExecuteNonQuery()

            ' Ordering by start date descending means rows for the newest employments are
            ' processed first.
            queryText = String.Format("SELECT deleted() as del_zaznam, kmen.osc as osc, rodcislo FROM subor\kmen order by kmen.nastup desc")
            Dim lDatumOd As New DateTime(CInt(AplikaciaData.ROT.AppRok.Rok), AplikaciaData.ROT.Obdobie, 1)


            adapter = New OleDbDataAdapter(queryText, lPripojenie)

            ObneDorDSKmen = New DataSet()
            adapter.Fill(ObneDorDSKmen, "kmen")
            ' The table was filled as "kmen". DataSet.Tables finds "Kmen" because lookup falls
            ' back to a case-insensitive match when there is no exact one.
            Dim ObneDorTableKmen As DataTable = ObneDorDSKmen.Tables("Kmen")

            Dim lPocet As Integer = ObneDorTableKmen.Rows.Count

            Using lUnitOfWork As New UnitOfWorkEcoSun(AplikaciaData)
                Dim lTypOrgnizacie As EnumTypOrganizacie = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Parametre.TypOrganizacie

                Dim lPocetImportovaných As Integer = 0
                Dim lPocetSpracovaných As Integer = 0
                Dim lNewPamKmen As tPamKmen

                RaiseEvent Informuj("Import zamestnancov", String.Empty, String.Empty, -1, ObneDorTableKmen.Rows.Count)
                For Each row As DataRow In ObneDorTableKmen.Rows

                    lNewPamKmen = Nothing

                    ' CInt throws on an empty or non-numeric osc, which aborts the whole check
                    ' rather than skipping the row.
                    Dim lOsc As Integer = CInt(row("osc").ToString.Trim)
                    Dim lRodneČíslo As String = String.Empty


                    ' The slash is removed from the birth number, e.g. "755123/4567" becomes
                    ' "7551234567". A value without a slash is kept as is, and an empty value
                    ' skips the row without counting it.
                    Dim lCastiRodnehoCisla As String() = Split(CStr(row("rodcislo").ToString.Trim), "/")
                    lRodneČíslo = lCastiRodnehoCisla(0) & If(lCastiRodnehoCisla.Length > 1, lCastiRodnehoCisla(1), String.Empty)
                    If String.IsNullOrEmpty(lRodneČíslo) Then
                        Continue For
                    End If

                    lPocetSpracovaných += 1
                    ' The lookup is limited to the configured own organisation, so records of
                    ' other organisations with the same birth number are ignored.
                    lNewPamKmen = lUnitOfWork.FindObject(Of tPamKmen)(CriteriaOperator.Parse($"{Nameof(tPamKmen.RodneCislo)}=? And {Nameof(tPamKmen.Organizacia)}.{Nameof(tOrganizacia.Oid)}=?", lRodneČíslo, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                    With lNewPamKmen
                        ' Only when no tPamKmen matches is a plain tOsoba with that birth number
                        ' searched for. Its Oid is passed as a string for the type change.
                        If lNewPamKmen Is Nothing Then
                            Dim lNewOsobaV As tOsoba = Nothing
                            lNewOsobaV = lUnitOfWork.FindObject(Of tOsoba)(CriteriaOperator.Parse($"{Nameof(tOsoba.RodneCislo)}=? And {Nameof(tOsoba.Organizacia)}.{Nameof(tOrganizacia.Oid)}=?", lRodneČíslo, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid))
                            If Not (lNewOsobaV Is Nothing) Then
                                Call ZmenTypOsobaNaPamKmen(lUnitOfWork, lNewOsobaV.Oid.ToString)
                                lNewOsobaV = Nothing
                            End If
                        End If
                    End With
                    ' Each row is committed separately, so conversions done before a failure stay
                    ' saved.
                    lUnitOfWork.CommitChanges()

                Next
            End Using
        End Using
    End Sub

End Class
End Namespace
