' Imports organisation records from the parhla.dbf table in a configured folder into tOrganizacia
' objects, creating or updating each one together with its billing address. The constructor reads
' the folder from the global settings, and ImportujOrganizacie loads the whole table through
' FirmyDT, then walks it row by row under a cancellable progress display, committing the unit of
' work after every processed row. Option Compare Text makes every string comparison below
' case-insensitive, and Option Strict Off allows the implicit conversions used on raw row values.
Option Compare Text
Option Strict Off
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports System
Imports System.Data

Public Class AldeRixImportOrganizacii

    Dim uow As Data.UnitOfWorkEcoSun
    Public oAplikaciaWin As AplikaciaWinEcoSun
    Dim oAplikaciaData As Data.AplikaciaDataEcosun

    Private DbfCesta As String = "v:\Zákazníci\AldeRix\Podklady k vývoju\Import organizácií"
    Dim pTextNavrat As String = String.Empty

    Private SpoluZaznamov As Integer = 0

    Public Sub New(laplikcaiawin As Fw.Win.AplikaciaWin)
        oAplikaciaWin = laplikcaiawin
        oAplikaciaData = oAplikaciaWin.AplikaciaDataEcoSun
        ' The folder from the global settings replaces the initial value of DbfCesta, so only the
        ' settings decide where parhla.dbf is read from.
        DbfCesta = oAplikaciaData.Nastavenia.Global.CestaPreImportZoSoftipu

    End Sub

    Public Sub ImportujOrganizacie()
        uow = New Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Dim PathParHla As String = String.Format("{0}\parhla.dbf", DbfCesta)

        Dim pocet As Integer = 0
        ' The import runs only when parhla.dbf is present in that folder; otherwise an error is
        ' logged and the missing path is reported to the user.
        If Win.My.Computer.FileSystem.FileExists(PathParHla) Then
            'import adries
            Dim vfpconstring As String = "Provider=VFPOLEDB.1;Data Source=" & DbfCesta
            Dim test As DataTable = FirmyDT(vfpconstring)
            SpoluZaznamov = test.Rows.Count
            Fw.Win.AplikaciaWin.AktualizujProgress("Parhla.dbf", String.Empty, SpoluZaznamov.ToString, -1)
            For Each hlavrec As DataRow In test.Rows
                ' The cancel flag is reset before leaving the loop, so the next import starts
                ' uncancelled; rows committed before the cancel stay saved.
                If PomocneFunkcie.ProgressCancelled Then
                    LogPrikazovehoRiadka.Upozornenie("Prebiehajúci import organizácií zo SOFTIP bol zrušený.")
                    PomocneFunkcie.ProgressCancelled = False
                    Exit For
                End If
                Dim ICO As String = hlavrec.Item("ico").ToString().Trim()
                Dim Skratka As String = hlavrec.Item("krnaz").ToString().Trim()
                Dim Zr1 As String = hlavrec.Item("cipa").ToString().Trim()
                Dim DodavatelOdberatel As String = hlavrec.Item("Dod").ToString()
                ' Rows whose Dod value is "Z" (or "z", under text comparison) create and update
                ' nothing, but they still advance the counter.
                If DodavatelOdberatel = "Z" Then
                    'Z=zamestnanec
                Else

                    Dim organizacia As Data.tOrganizacia
                    ' Existing organisations are matched on z_r1 against the cipa column, and the
                    ' short name and z_r1 are set only when a new one is created, so re-importing
                    ' never renames an existing short name.
                    organizacia = uow.FindObject(Of Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("z_r1=?", Zr1))
                    If organizacia Is Nothing Then
                        organizacia = New Data.tOrganizacia(uow)
                        organizacia.SkratenyNazov = Skratka
                        organizacia.z_r1 = hlavrec.Item("cipa").ToString().Trim
                    End If
                    ' The ID is the ICO, or "000" when it is blank, plus "_" and voj when voj is
                    ' not blank; for example ico "12345678" with voj "2" gives "12345678_2", and
                    ' blank ico with blank voj gives "000".
                    organizacia.IdOrganizacie = If(hlavrec.Item("ico").ToString().Trim().IsEmpty(), "000", hlavrec.Item("ico").ToString().Trim()) & If(hlavrec.Item("voj").ToString().Trim().IsEmpty(), "", "_" & hlavrec.Item("voj").ToString().Trim())
                    organizacia.Nazov = hlavrec.Item("nazov1").ToString().Trim()
                    organizacia.Poznamka = hlavrec.Item("nazov2").ToString().Trim() & hlavrec.Item("nazov3").ToString().Trim()
                    organizacia.ICO = hlavrec.Item("ico").ToString().Trim()
                    organizacia.ICDPH = hlavrec.Item("Icdph").ToString().Trim()
                    organizacia.DIC = hlavrec.Item("Vat").ToString().Trim()
                    organizacia.BriletorCislo = hlavrec.Item("Povolsbl").ToString().Trim()
                    organizacia.EDIFakturacneMiesto = "Softip"
                    organizacia.Popis = hlavrec.Item("Poz1").ToString().Trim() & hlavrec.Item("Poz2").ToString().Trim()
                    ' The HS link is looked up by Poz3 on every run; when nothing matches, any
                    ' previous link is cleared.
                    Dim HS As Data.tHS = uow.FindObject(Of Data.tHS)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cislo=? ", hlavrec.Item("Poz3").ToString().Trim()))
                    If Not HS Is Nothing Then
                        organizacia.HS = HS
                    Else
                        organizacia.HS = Nothing
                    End If
                    organizacia.DobaSplatnosti = hlavrec.Item("lhs").ToString()
                    ' A Nezdosoba value of "True" takes precedence; otherwise Fyzos "N" means a
                    ' legal entity, and any other value, including blank, means a natural person.
                    If hlavrec.Item("Nezdosoba").ToString().Trim() = "True" Then        'nezdrojová osoba
                        organizacia.PravnySubjekt = Data.EnumPravnySubjekt.NezdanOsoba_Obcan
                    Else
                        If hlavrec.Item("Fyzos").ToString() = "N" Then
                            organizacia.PravnySubjekt = Data.EnumPravnySubjekt.Právnický
                        Else
                            organizacia.PravnySubjekt = Data.EnumPravnySubjekt.Fyzický
                        End If
                    End If
                    ' Because Option Strict is off, the raw Vyradeny value is converted to Boolean
                    ' implicitly here.
                    If hlavrec.Item("Vyradeny") Then
                        organizacia.Neplatny = True
                    Else
                        organizacia.Neplatny = False
                    End If

                    Select Case hlavrec.Item("Dod").ToString()
                        Case "D"
                            organizacia.TypPartnera = Data.EnumTypPartnera.Dodavatel
                        Case "O"
                            organizacia.TypPartnera = Data.EnumTypPartnera.Odberatel
                        Case "Z"
                            organizacia.TypPartnera = Data.EnumTypPartnera.Zdroj
                            organizacia.PravnySubjekt = Data.EnumPravnySubjekt.Právnický
                        Case "C"
                            organizacia.TypPartnera = Data.EnumTypPartnera.Spolu
                        Case "N"
                            organizacia.TypPartnera = Data.EnumTypPartnera.Spolu
                        Case Else
                            organizacia.TypPartnera = Data.EnumTypPartnera.Spolu
                    End Select
                    Dim FakturacnaAdresa As Data.tAdresa
                    ' An existing billing address is reused and overwritten; only when none exists
                    ' is a new address created and added to Adresy.
                    If organizacia.FakturacnaAdresa Is Nothing Then
                        Dim FAModel As Data.tAdresa = New Data.tAdresa(uow)
                        organizacia.Adresy.Add(FAModel)
                        FakturacnaAdresa = FAModel
                    Else
                        FakturacnaAdresa = organizacia.FakturacnaAdresa
                    End If

                    FakturacnaAdresa.Ulica = hlavrec.Item("Ulica").ToString().Trim()
                    FakturacnaAdresa.Mesto = hlavrec.Item("Mesto").ToString().Trim()
                    FakturacnaAdresa.PSC = hlavrec.Item("PSC").ToString().Trim()
                    ' A blank Cntr defaults to "SK"; when no tStat has that code, the address
                    ' country is cleared.
                    Dim Skratka2 As String = If(hlavrec.Item("Cntr").ToString().Trim().IsEmpty(), "SK", hlavrec.Item("Cntr").ToString().Trim())
                    Dim Stat As Data.tStat = uow.FindObject(Of Data.tStat)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Skratka2=?", Skratka2))

                    If Stat Is Nothing Then
                        FakturacnaAdresa.Stat = Nothing
                    Else
                        FakturacnaAdresa.Stat = Stat
                    End If
                    ' One address object becomes both the postal and the billing address.
                    organizacia.PostovaAdresa = FakturacnaAdresa
                    organizacia.FakturacnaAdresa = FakturacnaAdresa
                    ' Committing per row keeps the work already done if a later row fails or the
                    ' user cancels.
                    uow.CommitChanges()
                    Try
                    Catch ex As Exception
                    End Try
                End If
                ' The counter includes every row reached, including the skipped "Z" rows, so the
                ' final count can exceed the number of organisations written.
                pocet += 1
                Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("{0}/{1}: {2}", pocet, SpoluZaznamov, Skratka), String.Empty, String.Empty, pocet)

            Next

            Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False)

            LogPrikazovehoRiadka.Info(String.Format("Import SOFTIP spracoval {0} z {1} záznamov.", pocet, SpoluZaznamov))
            pTextNavrat = String.Format(My.Resources.Pro_AldeRixImportOrganizacii_ImportUkonceny0PocetNaimportovanychZaznamov1, vbCrLf, pocet)
            uow.Dispose()
        Else
            LogPrikazovehoRiadka.Chyba("V nastavenom priečinku pre import SOFTIP sa nenašiel súbor parhla.dbf.")

            Info.Zakaz(String.Format(My.Resources.Pro_AldeRixImportOrganizacii_NeexistujeSubor0, PathParHla))

        End If

    End Sub

    ''' <summary>
    ''' Reads the whole parhla table into memory through a DataAdapter, which opens and closes the
    ''' connection itself during Fill; it also sets SpoluZaznamov, which the caller then sets again
    ''' from the returned table.
    ''' </summary>
    Private Function FirmyDT(vfpconstring) As DataTable
        Dim cnString As New System.Data.OleDb.OleDbConnection(vfpconstring)
        Dim Sql As String = String.Empty
        Sql = "SELECT *  from parhla"
        Dim da As New System.Data.OleDb.OleDbDataAdapter(Sql, cnString)
        Dim ds As New DataSet ' create a dataset
        da.Fill(ds, "parhla") ' fill the data Table
        Dim lDt As DataTable = ds.Tables("parhla")
        SpoluZaznamov = lDt.Rows.Count
        da = Nothing
        Sql = Nothing
        cnString = Nothing
        Return lDt
    End Function

End Class
