' Checks data imported into NET (XPO objects read through UnitOfWorkEcoSun) against the source VFP
' DBF tables read over OleDb, and writes every finding through zapisLogovyRiadok. Both checks
' follow the same path. UrobVfpConnection opens Me.oConnection, SET ENGINEBEHAVIOR 70 runs on it,
' an OleDbDataAdapter fills one DataTable, and its rows are mapped into plain lists that are
' compared with XPQuery or XPView results. KontrolaDokladov compares document totals and, only
' when they differ, pairs documents by zaz_hpr. KontrolaDranodor compares per-warehouse sums for
' periods 1 to 12. A failed DBF read or a reported difference sets the shared BolaChybaNejaka flag
' to 1.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.Model


Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    Public Sub KontrolaDokladov(ByVal typ As MovementType, ByVal uow As UnitOfWorkEcoSun)
        Me.zapisLogovyRiadok(String.Format("&WKontrola NET voči VFP: Doklady {0}", typ))

        ' The command and adapter below use Me.oConnection, so this call has to run before either
        ' of them is created.
        UrobVfpConnection(FenrevelCestaSubor)

        Dim tableName As String = "VfpDoklad"
        Dim vfpSqlDoklady As String
        ' The VFP table name is typ.ToString, so MovementType.VE reads table VE. Only rows with an
        ' empty a_pol are taken, and suma_dphs is aliased to suma to match the mapping below.
        vfpSqlDoklady = String.Format("select fa.zaz_hpr, fa.suma_dphs As suma, fa.cisdok1, fa.cisdok, fa.firma, typ from {0} fa where empty(fa.a_pol) ORDER BY fa.cisdok1", typ.ToString)

        ' The VFP engine setting is issued on the same connection before the fill, so it applies
        ' to the select that follows.
        Using cmd As OleDbCommand = New OleDbCommand("SET ENGINEBEHAVIOR 70", Me.oConnection)
            cmd.ExecuteNonQuery()
        End Using
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(vfpSqlDoklady, Me.oConnection)
        Dim ds As DataSet
        Dim dt As DataTable

        Try
            ds = New DataSet
            Try
                ' If the fill fails, the method sets the error flag, logs the message and leaves.
                ' Exit Sub still passes through the outer Finally, so the adapter is disposed.
                da.Fill(ds, tableName)
                dt = ds.Tables(tableName)
            Catch ex As Exception
                BolaChybaNejaka = 1
                zapisLogovyRiadok(String.Format("&CChyba pri načítani DBF"))
                zapisLogovyRiadok(String.Format("&W{0}", ex.Message))
                Exit Sub
            End Try

            'VFP
            Dim sqlVfpList As List(Of VfpSaldoDokladyKontrola) = (From u As DataRow In dt Select New VfpSaldoDokladyKontrola() With {
                                                                      .zaz_hpr = u.Field(Of String)("zaz_hpr"),
                                                                      .suma = u.Field(Of Decimal)("suma"),
                                                                      .cisdok1 = u.Field(Of Decimal)("cisdok1"),
                                                                      .cisdok = u.Field(Of Decimal)("cisdok"),
                                                                      .firma = u.Field(Of String)("firma"),
                                                                      .typ = u.Field(Of String)("typ"),
                                                                      .Skontrolovane = False
                                                                     }).ToList()

            'NET
            Dim NetCelkemsumVsetkyDoklady As Decimal = sqlVfpList.Sum(Function(x) x.suma)
            ' This value stays 0 when typ is neither VE nor PE, so the whole VFP total is then
            ' reported as the difference.
            Dim celkemsumNet As Decimal
            If typ = MovementType.VE Then
                ' This sums Celkom over every tDokladVE in the unit of work. The NET side has no
                ' equivalent of the a_pol filter used on the VFP side.
                celkemsumNet = (From x As tDokladVE In (From v As tDokladVE In New XPQuery(Of tDokladVE)(uow) Select v) Select x).Sum(Function(x) x.Celkom)
            ElseIf typ = MovementType.PE Then
                celkemsumNet = (From x As tDokladPE In (From v As tDokladPE In New XPQuery(Of tDokladPE)(uow) Select v) Select x).Sum(Function(x) x.Celkom)
            End If

            ' The totals pass when they differ by less than 0.2. For example, VFP 1000.15 against
            ' NET 1000.00 gives 0.15, which is OK, and no per-document lines are written. A
            ' difference of 0.25 fails and triggers the detail below.
            If Math.Abs(NetCelkemsumVsetkyDoklady - celkemsumNet) < 0.2 Then
                Me.zapisLogovyRiadok("&WOK (ignorujú so rozdiely menšie ako 0.2)")
            Else
                BolaChybaNejaka = 1

                Me.zapisLogovyRiadok(String.Format("&VRozdiel: {0} VFP: {1} NET: {2}", (NetCelkemsumVsetkyDoklady - celkemsumNet), (NetCelkemsumVsetkyDoklady), (celkemsumNet)))
                ' The per-document lists are built only on this failing branch, so a passing total
                ' never lists individual documents.
                Dim sqlNetList As List(Of NetDokladyKontrola)
                ' Any type other than VE falls through to the PE query.
                If typ = MovementType.VE Then
                    'sqlnet list
                    sqlNetList = (From v As tDokladVE In (New XPQuery(Of tDokladVE)(uow))
                                                         Select New NetDokladyKontrola() With {
                                                         .Zaz_hpr = v.Zaz_hpr,
                                                         .Celkom = v.Celkom,
                                                         .Cislo = v.Cislo,
                                                         .CisloFa = v.CisloFa,
                                                         .Organizacia = v.Organizacia.Nazov}
                                     ).ToList()
                Else
                    'sqlnet list
                    sqlNetList = (From v As tDokladPE In (New XPQuery(Of tDokladPE)(uow))
                                                         Select New NetDokladyKontrola() With {
                                                         .Zaz_hpr = v.Zaz_hpr,
                                                         .Celkom = v.Celkom,
                                                         .Cislo = v.Cislo,
                                                         .CisloFa = v.CisloFa,
                                                         .Organizacia = v.Organizacia.Nazov}
                                     ).ToList()
                End If

                For Each CurrentNetDoklad As NetDokladyKontrola In sqlNetList
                    ' A NET document with an empty Zaz_hpr cannot be paired with a VFP row, so it
                    ' is reported as missing in VFP without a lookup.
                    If CurrentNetDoklad.Zaz_hpr.IsEmpty Then
                        zapisLogovyRiadok(String.Format("&W{3} NET: Vo VFP neexistuje FA {0} {1} suma: {2}", CurrentNetDoklad.CisloFa, CurrentNetDoklad.Organizacia, CurrentNetDoklad.Celkom, typ))
                    Else
                        ' Documents are paired on trimmed zaz_hpr, and only the first VFP row with
                        ' that key is taken. If two VFP rows share a key, the second is never
                        ' marked and is later reported as missing in NET.
                        Dim doVfpSqlList As VfpSaldoDokladyKontrola = (From v As VfpSaldoDokladyKontrola In (From v As VfpSaldoDokladyKontrola In sqlVfpList Where CurrentNetDoklad.Zaz_hpr.Trim = v.zaz_hpr.Trim Select v)).FirstOrDefault
                        If doVfpSqlList Is Nothing Then
                            zapisLogovyRiadok(String.Format("&W{3} NET: Vo VFP neexistuje FA {0} {1} suma: {2}", CurrentNetDoklad.CisloFa, CurrentNetDoklad.Organizacia, CurrentNetDoklad.Celkom, typ))
                        Else
                            ' Marking the VFP row here keeps it out of the final loop, which lists
                            ' the VFP documents that no NET document matched.
                            doVfpSqlList.Skontrolovane = True
                            ' This comparison is exact, with no 0.2 tolerance. A document
                            ' differing by 0.01 is therefore logged, even though it can sit inside
                            ' a total that differs by more than 0.2.
                            If Not CurrentNetDoklad.Celkom = doVfpSqlList.suma Then
                                zapisLogovyRiadok(String.Format("&WDoklad: Rozdiel na doklade:"))
                                zapisLogovyRiadok(String.Format("&WDoklad NET: FA {0} {1} suma: {2}", CurrentNetDoklad.CisloFa, CurrentNetDoklad.Organizacia, CurrentNetDoklad.Celkom))
                                zapisLogovyRiadok(String.Format("&WDoklad VFP: FA {0} {1} suma: {2}", doVfpSqlList.cisdok1, doVfpSqlList.firma.Trim, doVfpSqlList.suma))
                            End If

                        End If
                    End If
                Next
                ' This lists the VFP rows still unmarked after every NET document has been
                ' processed, meaning documents present in VFP but not found in NET.
                For Each vfpDoklad In (From x In sqlVfpList Where x.Skontrolovane = False)
                    zapisLogovyRiadok(String.Format("&VDoklad VFP: V NET neexistuje doklad {0} {1} suma: {2}", vfpDoklad.cisdok1, vfpDoklad.firma.Trim, vfpDoklad.suma))
                Next
            End If

        Finally
            ' The adapter is disposed whether the comparison succeeds or throws.
            If Not da Is Nothing Then da.Dispose()
        End Try
        ' The connection is closed and cleared here, after the Try, so the next check opens a new
        ' one through UrobVfpConnection.
        Me.oConnection.Close()
        Me.oConnection.Dispose()
        Me.oConnection = Nothing

    End Sub


    ''' <summary>
    ''' Compares each warehouse's opening balance (pociat) and value A (celkoma) for months 1 to 12.
    ''' The VFP side comes from the NET_dranodor_S table, the NET side from stock cards that are not
    ''' vouchers.
    ''' </summary>
    Public Sub KontrolaDranodor(ByVal uow As UnitOfWorkEcoSun)

        ' This is the tolerance in euros for matched warehouses. The test is strictly greater
        ' than, so a difference of exactly 1 is not reported.
        Dim VynimkaChyba As Decimal = 1
        Me.zapisLogovyRiadok(String.Format("&WKontrola NET voči VFP: Sklady. Vypísané sú iba rozdiely väčšie než {0} €. ", VynimkaChyba))

        ' Reads from FenrevelCestaEcosunNetRoot, not from FenrevelCestaSubor as KontrolaDokladov does.
        UrobVfpConnection(FenrevelCestaEcosunNetRoot)

        Dim tableName1 As String = "NET_dranodor_S"
        ' All columns are read. The mapping below relies on the names obdnet, sklad, pociat,
        ' celkomA and the others being present, and a missing column makes Field throw during the
        ' mapping.
        Dim vfpSqlDranodor1 As String = "select * from NET_dranodor_S"

        ' The same engine setting as in KontrolaDokladov is issued before the fill on this
        ' connection.
        Using cmd As OleDbCommand = New OleDbCommand("SET ENGINEBEHAVIOR 70", Me.oConnection)
            cmd.ExecuteNonQuery()
        End Using
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(vfpSqlDranodor1, Me.oConnection)
        Dim ds As DataSet
        Dim dt As DataTable


        Try
            ds = New DataSet
            Try
                ' On failure the method sets the error flag, logs and exits through the Finally,
                ' the same way KontrolaDokladov does.
                da.Fill(ds, tableName1)
                dt = ds.Tables(tableName1)
            Catch ex As Exception
                BolaChybaNejaka = 1
                zapisLogovyRiadok(String.Format("&CChyba pri načítani DBF"))
                zapisLogovyRiadok(String.Format("&W{0}", ex.Message))
                Exit Sub
            End Try

            'VFP
            Dim sqlVfpListDranodor As List(Of Dranodor_S) = (From u As DataRow In dt Select New Dranodor_S() With {
                                                            .obdnet = u.Field(Of String)("obdnet"),
                                                            .obdroknet = u.Field(Of String)("obdroknet"),
                                                            .sklad = u.Field(Of String)("sklad"),
                                                            .ido = u.Field(Of String)("ido"),
                                                            .pociat = u.Field(Of Decimal)("pociat"),
                                                            .prijemex = u.Field(Of Decimal)("prijemEX"),
                                                            .prijemnc = u.Field(Of Decimal)("prijemNC"),
                                                            .obnak = u.Field(Of Decimal)("obNak"),
                                                            .pinteropc = u.Field(Of Decimal)("pinterOPC"),
                                                            .pinter = u.Field(Of Decimal)("pinter"),
                                                            .vydsk = u.Field(Of Decimal)("vydSK"),
                                                            .vydpc = u.Field(Of Decimal)("vydPC"),
                                                            .trzba = u.Field(Of Decimal)("trzba"),
                                                            .marza = u.Field(Of Decimal)("marza"),
                                                            .vinter = u.Field(Of Decimal)("vinter"),
                                                            .celkoma = u.Field(Of Decimal)("celkomA"),
                                                            .celkomb = u.Field(Of Decimal)("celkomB")
                                                            }).ToList()

            'Vsetky sklady
            Dim vsetkySklady = (From zas In New DevExpress.Xpo.XPQuery(Of tKartaSkladova)(uow) Select zas)
            vsetkySklady = (From x In vsetkySklady Where x.Katalog.Charakter <> eCharakterKarty.VoucherKarta)
            Dim dranodorSkladVypocet As List(Of Dranodor_S) = Nothing
            Dim dranodorSklad As Dranodor_S = Nothing

            ' The warehouses are loaded once and reused for all twelve periods.
            Dim sList As List(Of tSklad) = (From s As tSklad In (New XPQuery(Of tSklad)(uow))).Distinct.ToList


            For i As Integer = 1 To 12
                ' This builds a two-digit period label for logging. For i = 3, "0" & "3" gives
                ' "03". For i = 12, "012" is cut to its last two characters, "12".
                Dim Day As String = Right("0" & i.ToString, 2)
                Me.zapisLogovyRiadok(String.Format("&WObdobie {0}: ", Day))

                For Each Warehouse2 As tSklad In (From x As tSklad In sList Order By x.Cislo)
                    ' The view covers the stock cards of the current warehouse only and excludes
                    ' voucher cards, the same filter applied to vsetkySklady above.
                    Dim vstup = New XPView(uow, GetType(tKartaSkladova)) With {
                        .Criteria = CriteriaOperator.Parse("Katalog.Charakter <> ? AND Sklad = ?", eCharakterKarty.VoucherKarta, Warehouse2)}
                    ' DajDranodorSum receives the view and the period number i, and returns the
                    ' NET sums compared below.
                    dranodorSklad = DajDranodorSum(vstup, i)

                    ' The VFP row is matched on sklad equal to the trimmed warehouse Cislo, and
                    ' the first match is used.
                    Dim vfpDranodor As Dranodor_S = (From v As Dranodor_S In (From y As Dranodor_S In sqlVfpListDranodor Where y.sklad.Trim = Warehouse2.Cislo.Trim Select y)).FirstOrDefault
                    If Not vfpDranodor Is Nothing Then

                        ' For example, VFP 500.00 against NET 498.50 gives a difference of 1.50,
                        ' which is greater than 1, so the difference is logged and detailed.
                        If Math.Abs(vfpDranodor.pociat - dranodorSklad.pociat) > VynimkaChyba Then
                            zapisLogovyRiadok(String.Format("&VSklad {0}, obd.{1}: Počiatočný stav VFP={2:c2}, NET={3:c2}, rozdiel={4:c2} ", Warehouse2.Cislo, Day, vfpDranodor.pociat, dranodorSklad.pociat, vfpDranodor.pociat - dranodorSklad.pociat))
                            ' The third argument is True for the opening-balance difference here
                            ' and False for the value-A difference below.
                            DranodorVypisRozdiely(Warehouse2.Cislo, Day, True)
                        End If

                        If Math.Abs(vfpDranodor.celkoma - dranodorSklad.celkoma) > VynimkaChyba Then
                            zapisLogovyRiadok(String.Format("&VSklad {0}, obd.{1}: Hodnota A VFP={2:c2}, NET={3:c2}, rozdiel={4:c2} ", Warehouse2.Cislo, Day, vfpDranodor.celkoma, dranodorSklad.celkoma, vfpDranodor.celkoma - dranodorSklad.celkoma))
                            DranodorVypisRozdiely(Warehouse2.Cislo, Day, False)
                        End If
                    Else
                        ' With no VFP row for the warehouse, VFP is taken as 0 and any nonzero NET
                        ' value is reported, ignoring the 1 € tolerance. A NET opening balance of
                        ' 0.50 is therefore logged.
                        If dranodorSklad.pociat <> 0 Then
                            BolaChybaNejaka = 1
                            zapisLogovyRiadok(String.Format("&VSklad {0}, obd.{1}: Počiatočný stav VFP=0, NET={2:c2}, rozdiel={3:c2} ", Warehouse2.Cislo, Day, dranodorSklad.pociat, -dranodorSklad.pociat))
                        End If

                        If dranodorSklad.celkoma <> 0 Then
                            BolaChybaNejaka = 1
                            zapisLogovyRiadok(String.Format("&VSklad {0}, obd.{1}: Hodnota A VFP=0, NET={2:c2}, rozdiel={3:c2} ", Warehouse2.Cislo, Day, dranodorSklad.celkoma, -dranodorSklad.celkoma))
                        End If
                    End If
                Next
            Next
        Finally
            ' The adapter is disposed on every exit from the Try, including the Exit Sub after a
            ' failed fill.
            If Not da Is Nothing Then da.Dispose()
        End Try

    End Sub

End Class
