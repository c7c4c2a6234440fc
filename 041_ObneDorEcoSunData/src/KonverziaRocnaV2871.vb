' Builds a comma-separated ZoznamEAN text for every catalog item of the current accounting year,
' once KonvertujPoleRocna reports success for that column. The work is done by engine-specific SQL
' on year-suffixed tables. MySQL and SQL Server 2017 or later update everything in one statement
' from the item's own EAN plus its EAN-card codes. Older SQL Server loads items and cards through
' XPO and builds the lists in memory. Other engine types make no change but still return True.
Imports ObneDor.Fw.Base
Imports DevExpress.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.AppRes
Imports ObneDor.Fw.Win.Resources
Imports ObneDor.Fw.WinGriDevX.SFGridOper
Imports ObneDor.Fw.Win.SFWizard
Imports ObneDor.Fw.WinGriDevX


Public Class KonverziaRocnaV2871

    Inherits KonverzBase
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)

    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            ' The accounting year is appended to the table names, so statements target tKatalog_
            ' and tEANKarty_ followed by this year.
            Dim RokUctovny = oAplikaciaData.ROT.AppRok.Rok
            ' When this returns False, no list is built and the method returns False.
            If KonvertujPoleRocna(GetType(tKatalog), "ZoznamEAN") Then
                Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
                    Select Case lUow.SQLEngineType
                        Case eSQLEngineType.MySQL
                            ' GROUP_CONCAT truncates its result at group_concat_max_len, so the
                            ' session limit is raised for the update and put back afterwards.
                            Dim lGroupConcatMaxLen As Long = 4294967295
                            Dim lPoGroupConcatMaxLenPrestav As Integer
                            Try
                                ' Saves the session's current limit so it can be restored; an
                                ' unreadable or non-positive value falls back to 1024, MySQL's
                                ' default.
                                lPoGroupConcatMaxLenPrestav = lUow.ExecuteScalar("SELECT @@session.group_concat_max_len;").ToString().ToInteger
                                If lPoGroupConcatMaxLenPrestav <= 0 Then
                                    lPoGroupConcatMaxLenPrestav = 1024
                                End If
                            Catch ex As Exception
                                lPoGroupConcatMaxLenPrestav = 1024
                            End Try


                            lUow.ExecuteNonQuery(String.Format("SET SESSION group_concat_max_len = {0};", lGroupConcatMaxLen))
                            ' CONCAT_WS skips NULL arguments. An item with EAN 111 and cards B and
                            ' A gets "111, A, B", one with no cards gets "111", and one with
                            ' neither gets an empty string.
                            lUow.ExecuteNonQuery(String.Format("UPDATE tKatalog_{0} k SET ZoznamEAN = (SELECT CONCAT_WS(', ', k.EAN, GROUP_CONCAT(e.Kod ORDER BY e.Kod ASC SEPARATOR ', '))FROM tEANKarty_{1} e WHERE e.Katalog = k.Oid)", RokUctovny, RokUctovny))
                            lUow.ExecuteNonQuery(String.Format("SET SESSION group_concat_max_len = {0};", lPoGroupConcatMaxLenPrestav))


                        Case eSQLEngineType.MSSQL

                            ' STRING_AGG is available only from SQL Server 2017, which is why this
                            ' path splits on the server version.
                            If SqlDataHelper.DajVerziuRokMsSqlServera(lUow, False) >= 2017 Then
                                ' code for SQL Server 2017 or higher

                                lUow.ExecuteNonQuery(String.Format("UPDATE k SET ZoznamEAN = CONCAT(k.EAN, ', ', sub.EANList)FROM tKatalog_{0} k CROSS APPLY (SELECT STRING_AGG(e.Kod, ', ') AS EANList FROM tEANKarty_{1} e WHERE e.Katalog = k.Oid) sub;", RokUctovny, RokUctovny))
                                ' CONCAT treats NULL as empty, so an item with no EAN and no cards
                                ' first receives ", ", and this statement turns that into an empty
                                ' string.
                                lUow.ExecuteNonQuery(String.Format("UPDATE tKatalog_{0} SET ZoznamEAN = '' WHERE ZoznamEAN = ', '", RokUctovny))

                            Else
                                ' code for SQL Server 2016 or lower

                                Dim lQkatalog = New XPQuery(Of tKatalog)(lUow).Select(Function(kat) kat.Oid).ToList
                                ' Loads all cards once as Katalog/Ean pairs, so the loop below
                                ' filters in memory instead of querying cards per item.
                                Dim lQeanKarty = New XPQuery(Of tEANKarty)(lUow).Select(Function(e) New With {
                                    .Katalog = e.Katalog,
                                    .Ean = e.Ean
                                }).ToList


                                For Each uppkatalogOid In lQkatalog
                                    Dim uppkatalog = (New XPQuery(Of tKatalog)(lUow).Where(Function(x) x.Oid = uppkatalogOid).FirstOrDefault)
                                    ' Compares references, which works because the cards' Katalog
                                    ' objects and the item come from the same lUow. This path
                                    ' lists only the card codes, sorted, without the item's own
                                    ' EAN, so an item with no cards gets an empty string.
                                    Dim lEanKody = lQeanKarty.Where(Function(x) x.Katalog Is uppkatalog).OrderBy(Function(x) x.Ean).Select(Function(x) x.Ean)
                                    uppkatalog.ZoznamEAN = String.Join(", ", lEanKody)
                                Next


                                ' One commit after the loop saves all the in-memory ZoznamEAN
                                ' changes together.
                                lUow.CommitChanges()
                            End If

                    End Select

                End Using
                Return True
            End If
            Return False
        End Function

    End Class

End Class
