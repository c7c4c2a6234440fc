' Imports customer price lists from Visual FoxPro tables named CN_*.DBF in a fixed subfolder of a
' given root, reading them over OLE DB and writing them through one unit of work. For each table,
' the first row's CORG picks the organization, and SORG together with the file name picks an
' optional prevadzka. A tCennik named after them is then found or created, linked to the
' organization through tCennikOrganizacia, and given one tCennikPolozka per row, matched by
' catalog number. Progress and errors go out through the Informuj event, and each file is
' committed on its own.
Imports System.Data.OleDb
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraSplashScreen
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils

Public Class ImportDBF
    Implements IDisposable

    Private JRSCennik As System.Data.DataSet                          'override vlastny data set

    ''' <summary>
    ''' Replaced with a new adapter for every table, and disposed after a successful file or in
    ''' Dispose.
    ''' </summary>
    Private adapter As OleDbDataAdapter
    Private AplikaciaData As AplikaciaData
    public neimportovatZrazky As Boolean = false
    ''' <summary>
    ''' Appended in brackets to the price list name, so a firm can hold several lists, e.g. "Firma
    ''' (12345678) (P2)[X]".
    ''' </summary>
    Public RozlisenieCennika As String = String.Empty
    ''' <summary>
    ''' Five years before the start of the application year: in a calendar year Y it is 1 January of
    ''' Y-5, otherwise RokuZaciatok minus five years.
    ''' </summary>
    ReadOnly Property ImpDatumMin As Date
        Get
            If AplikaciaData.ROT.AppRok.JeKalendarny = True Then
                Return New Date(AplikaciaData.ROT.AppRok.Rok, 1, 1, 0, 0, 0).AddYears(-5)
            Else
                Return AplikaciaData.ROT.AppRok.RokuZaciatok.Date.AddYears(-5)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Codes seen in this class: infoValue -1 starts a file with its row count in infoPOcet, -2
    ''' reports a message, -3 reports one row with its counter in infoPOcet, and 1 ends the import.
    ''' </summary>
    Event Informuj(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal infoPOcet As Integer)
    
    Public Sub New(ByVal lAplikaciadata As AplikaciaData)
        AplikaciaData = lAplikaciadata
    End Sub

    ''' <summary>
    ''' Global logging is switched off for the whole import and switched back on afterwards.
    ''' </summary>
    Public Sub Import(ByVal lAdresaDBF As String)
        GlobalData.WriteLogGlobal = False
        VykonajImport(lAdresaDBF)
        GlobalData.WriteLogGlobal = True
    End Sub
    
    ''' <summary>
    ''' The final event with value 1 is raised even when no CN_*.DBF file was found.
    ''' </summary>
    Private Sub VykonajImport(ByVal lAdresaDBF As String)
        ImportIndividualnychCennikov(lAdresaDBF)
        RaiseEvent Informuj("Import ukončený!", String.Empty, String.Empty, 1, 0)
    End Sub
    Private Sub ImportCiselnikovPAM(ByVal lAdresaDBF As String)
    End Sub
    
    Sub ImportIndividualnychCennikov(ByVal lAdresaDBF As String)
        ' The tables are read from the root followed by a fixed subfolder path.
        Dim DBFpath As String = Retazce.AddBs(lAdresaDBF) & "Data\Fak_R\SUB_Eur\SKLAD\"
      
        Dim myDBFfiles As New List(Of String)

        NaplnitZoznamTabuliekDbf(myDBFfiles, DBFpath, "CN_*.DBF")

        ' With no matching file, no connection is opened and nothing is reported.
        If myDBFfiles.Count = 0 Then
            Exit Sub
        End If
        ' The VFP OLE DB provider treats the folder as the data source, so each DBF file in it can
        ' be queried as a table.
        Dim ConStr As String = "Provider=VFPOLEDB.1;Data Source=" & DBFpath  'je "Provider=vfpoledb;Data Source=..., 


        Using con As New OleDbConnection(ConStr)
            con.Open()
            ' With Set Deleted Off, rows marked deleted are also returned, and deleted() exposes
            ' that mark as del_zaznam.
            Dim cmd As New OleDbCommand("Set Deleted Off", con)
            cmd.ExecuteNonQuery()

            Using uo As New UnitOfWorkEcoSun(AplikaciaData)

                Dim cmd1 As OleDbCommand = New OleDbCommand("Set Null On", con)
                cmd1.ExecuteNonQuery()

                For Each DBFfile As String In myDBFfiles
                    ' The columns are renamed to the aliases that the rest of the method reads;
                    ' FROM uses the full folder path plus the file name.
                    Dim StrSQL As String = String.Format("SELECT deleted() as del_zaznam, CORG as ico, SORG as prevadzka, PODN as firma, JKPOV as cislo, NAZOV as nazov, NAZOV2 as nazov2, CEPR as cenabezdph, MJ as mj, DPH as dph, CK as katalog, SKLPOZ as skladpoz, PLATNOST as platnost, CEPR_P as cenastara FROM {0}{1}", DBFpath, DBFfile)

                    ' Because the condition below uses Or, which does not short-circuit, parts(2)
                    ' is read for every file whose first row has a CORG. Such a name therefore
                    ' needs at least three segments, e.g. CN_01_Z_01.DBF gives "Z".
                    Dim parts As String() = DBFfile.Split("_")      'meno je spravene podla CN_IdCert_C_X.DBF, napr. CN_01_C_01.DBF

                    adapter = New OleDbDataAdapter(StrSQL, con)
                    JRSCennik = New DataSet()

                    ' The DataTable takes the file name as its table name, which is how it is
                    ' looked up on the next line.
                    adapter.Fill(JRSCennik, DBFfile)

                    Dim dt As DataTable = JRSCennik.Tables(DBFfile)
                    Dim dokoncene As Boolean = False    'pri chybe true
                    Dim pocet As Integer = dt.Rows.Count
                    If pocet = 0 Then
                        RaiseEvent Informuj("! " & DBFfile & " - prázdna tabuľka!", String.Empty, String.Empty, -2, 0)
                        Continue For
                    Else
                        RaiseEvent Informuj("Import individuálnych cenníkov", String.Format("Súbor: {0}", DBFfile), String.Empty, -1, pocet)
                    End If

                    ' Only the first row decides the organization, the prevadzka and the validity
                    ' date for the whole file; CORG in later rows is not read.
                    Dim ICO As String = dt.AsEnumerable.ElementAtOrDefault(0).Item("ico").ToString.Trim
                    If Not String.IsNullOrEmpty(ICO) Then
                        Dim Prevadzka As String = dt.AsEnumerable.ElementAtOrDefault(0).Item("prevadzka").ToString.Trim
                        ' The validity date is converted straight to DateTime and becomes the
                        ' price list's DatumOd.
                        Dim DatumOd As DateTime = dt.AsEnumerable.ElementAtOrDefault(0).Item("platnost")

                        Dim Firma = uo.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}=?", "ICO"), ICO))

                        If IsNothing(Firma) Then
                            RaiseEvent Informuj("! " & DBFfile & " - nenájdená organizácia podľa CORG!", String.Empty, String.Empty, -2, 0)
                        Else
                            'najdi prevadzku
                            Dim Prev As tPrevadzka
                            ' The list is not tied to a prevadzka when SORG is empty or when the
                            ' third part of the file name starts with "Z".
                            If String.IsNullOrEmpty(Prevadzka) Or parts(2).Substring(0, 1) = "Z" Then
                                'bez prevadzky

                                Prev = Nothing

                            Else
                                ' A SORG whose numeric value is 1 is also treated as having no
                                ' prevadzka.
                                If Retazce.IbaCisla(Prevadzka).ToInteger = 1 Then
                                    'je to stredisko 001,002 ako prevadzka...
                                    Prev = Nothing
                                Else
                                    'je s prevadzkou
                                    Prev = uo.FindObject(Of tPrevadzka)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPrevadzka.Organizacia), NameOf(tPrevadzka.IdPrevadzky)), Firma.Oid, Prevadzka))

                                    ' A SORG that cannot be found skips the whole file before any
                                    ' price list object is touched.
                                    If IsNothing(Prev) Then
                                        RaiseEvent Informuj("! " & DBFfile & " - nenajdená prevádzka podľa SORG!", String.Empty, String.Empty, -2, 0)
                                        Continue For
                                    End If
                                End If
                            End If

                            'najdi cenník
                            Dim NazovCennika As String = Firma.Nazov & " (" & Firma.ICO & ")"
                            If Not IsNothing(Prev) Then NazovCennika &= " (" & Prev.IdPrevadzky & ")"
                            If Not String.IsNullOrEmpty(Me.RozlisenieCennika) Then
                                NazovCennika &= "[" & Me.RozlisenieCennika.Trim & "]"
                            End If
                            ' The name alone identifies the price list, so changing how the name
                            ' is built leads to new lists rather than updates.
                            Dim cen As tCennik = uo.FindObject(Of tCennik)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCennik.Nazov)), NazovCennika))
                            If IsNothing(cen) Then
                                cen = New tCennik(uo)
                                cen.Oid = Guid.Empty
                                cen.Nazov = NazovCennika
                            End If
                            ' These settings are written on every import, also over an existing
                            ' list.
                            cen.Charakter = tCennik.eCharakterCennika.odberatelsky
                            cen.Typ = tCennik.eTypCennika.Na_zákazníka
                            cen.DruhCeny = eDruhCeny.NeurceneBezDPH
                            cen.Platnost = tCennik.ePlatnost.Platný_Od_Do
                            cen.DatumOd = DatumOd
                            ' DatumDo is the end of the application year: 31 December of Rok when
                            ' the year is calendar, otherwise RokuKoniec.
                            If uo.AplikaciaData.ROT.AppRok.JeKalendarny = True Then
                                cen.DatumDo = New Date(uo.AplikaciaData.ROT.AppRok.Rok.ToInteger, 12, 31)
                            Else
                                cen.DatumDo = uo.AplikaciaData.ROT.AppRok.RokuKoniec.Date
                            End If
                            cen.PlatiPreCenu = tCennik.eHladina.Katalogova
                            cen.AutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.HodnotuCennika
                            'Cennik Firmy
                            Dim cenov As tCennikOrganizacia = Nothing
                            ' Without a prevadzka, the link is matched on list and organization
                            ' only, so a link that already carries a prevadzka can also be found.
                            If IsNothing(Prev) Then
                                cenov = uo.FindObject(Of tCennikOrganizacia)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tCennikOrganizacia.Cennik), NameOf(tCennikOrganizacia.Organizacia)), cen.Oid, Firma.Oid))
                            Else
                                cenov = uo.FindObject(Of tCennikOrganizacia)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tCennikOrganizacia.Cennik), NameOf(tCennikOrganizacia.Organizacia), NameOf(tCennikOrganizacia.Prevadzka)), cen.Oid, Firma.Oid, Prev.Oid))
                            End If

                            If cenov Is Nothing Then
                                cenov = New tCennikOrganizacia(uo) With {.Organizacia = Firma, .OrganizaciaOid = Firma.Oid, .Cennik = cen}
                            End If

                            ' The prevadzka is set on both new and existing links.
                            If Not Prev Is Nothing Then
                                cenov.Prevadzka = Prev
                                cenov.PrevadzkaOid = Prev.Oid
                            End If

                            Dim zarovnaj As Integer = 0
                            Dim citac As Integer = 0
                            For Each row As DataRow In dt.Rows

                                citac += 1

                                Dim varKatalog As String = row.Item("cislo").ToString.Trim
                                ' A row is matched to a catalog card whose Cislo equals the
                                ' trimmed JKPOV value. A row with no match is reported and flags
                                ' the file as having errors, but the other rows are still
                                ' imported.
                                Dim katalog As tKatalog = uo.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tKatalog.Cislo)), varKatalog))
                                If IsNothing(katalog) Then
                                    RaiseEvent Informuj("! " & DBFfile & " - " & row.Item("cislo").ToString.Trim & " - nenajdená katalógová karta!", String.Empty, String.Empty, -2, 0)
                                    dokoncene = True
                                Else
                                    ' Both prices are converted straight to Decimal from the
                                    ' columns.
                                    Dim cenaBezDPH As Decimal = row.Item("cenabezdph")
                                    Dim staraCenaBezDPH As Decimal = row.Item("cenastara")
                                    ' An item is keyed by price list and catalog card: an existing
                                    ' one gets new prices and name, otherwise a new one is
                                    ' created.
                                    Dim pol As tCennikPolozka = uo.FindObject(Of tCennikPolozka)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tCennikPolozka.Cennik), NameOf(tCennikPolozka.Katalog)), cen.Oid, katalog.Oid))
                                    If pol Is Nothing Then
                                        pol = New tCennikPolozka(uo) With {
                                            .Cennik = cen,
                                            .Katalog = katalog,
                                            .KatalogOid = katalog.Oid,
                                            .CenaBezDph = cenaBezDPH,
                                            .StaraCenaBezDph = staraCenaBezDPH,
                                            .Nazov = katalog.Nazov}
                                    Else
                                        pol.CenaBezDph = cenaBezDPH
                                        pol.StaraCenaBezDph = staraCenaBezDPH
                                        pol.Nazov = katalog.Nazov
                                    End If

                                    RaiseEvent Informuj(String.Format("{2} - {0} {1}", row.Item("cislo").ToString.Trim, row.Item("nazov").ToString.Trim, row.Item("firma").ToString.Trim), String.Empty, String.Empty, -3, citac)
                                End If
                            Next row

                            If dokoncene Then RaiseEvent Informuj("Import cenníka - " & DBFfile & " - s chybami!", String.Empty, String.Empty, -2, 0) Else RaiseEvent Informuj("Import cenníka - " & DBFfile & " - OK", String.Empty, String.Empty, -2, 0)
                            ' The commit is per file, so files already committed stay saved if a
                            ' later file fails.
                            uo.CommitChanges()

                            ' This cleanup runs only when the organization was found and the file
                            ' was processed; the files that are skipped leave the adapter and the
                            ' DataSet to be replaced in the next pass.
                            Me.adapter.Dispose()
                            Me.adapter = Nothing

                            Me.JRSCennik.Dispose()
                            Me.JRSCennik = Nothing
                            dt.Dispose()
                            dt = Nothing
                        End If

                    Else
                        RaiseEvent Informuj("! " & DBFfile & " - nevyplnené pole CORG!", String.Empty, String.Empty, -2, 0)
                    End If
                Next DBFfile
            End Using    'firmy
        End Using
    End Sub
    
    ''' <summary>
    ''' Only file names without a path are added, because the query later puts the folder in front.
    ''' Directory.GetFiles throws if the folder does not exist.
    ''' </summary>
    Private Sub NaplnitZoznamTabuliekDbf(ByRef ZoznamSuborov As List(Of String), ByVal in_Cesta As String, ByVal in_Maska As String)
        Dim DBFfiles As String() = IO.Directory.GetFiles(in_Cesta, in_Maska)

        For Each DBFfile As String In DBFfiles
            ZoznamSuborov.Add(Path.GetFileName(DBFfile))
        Next
    End Sub
    Private Sub importDennyVymeriavaciZaklad(ByVal lAdresaDBF As String)
    End Sub
    Public Sub ImportPriemerNahrady(ByVal lAdresaDBF As String)
    End Sub
    Public Sub ImportPracovnychFunkcii(ByVal lAdresaDBF As String)
    End Sub
    Public Sub ImportRodinnyPrislusnik(ByVal lAdresaDBF As String)
    End Sub
    Public Sub ImportHospodarskyStredisk(ByVal lAdresaDBF As String)
    End Sub
    
    '---------------------------------------------------------------------------------
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Only the adapter is disposed here; the flag makes repeated calls do nothing.
        If Not Me.disposedValue Then
            If disposing Then
                Me.adapter?.Dispose()

            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' Dispose(True) has already done the cleanup, so the finalizer does not need to run.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
