' Builds, prints and exports stock-card movement listings for the cards picked in a launching
' grid. On load, the date, partner and movement-type editors are bound to a
' ParamTlacePohybySkladKarta instance. That instance turns the grid selection and the editor
' values into one XPO criteria. Tlac commits pending edits and then fills MainCollection with one
' row per matching document line, each carrying a running balance for its card. It then hands over
' to the base printing logic and picks a report by package. For the multi-card package, the same
' rows are also grouped by EAN and written to a semicolon-separated CSV file in a folder the user
' chooses.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports ObneDor.Fw.Base
Imports Microsoft.Win32

Namespace SelneRix.Win.Fenrevel
''' <summary>
''' Print form for the two movement packages; which package is active is read from
''' oTlacakTree.ParentIndex in Tlac, ChcemPridatVlastne, PripravMainCollection and UpravDataSource.
''' </summary>
Public Class TlacakPohybySkladKarta : Inherits TlacakSelneRix
    ''' <summary>
    ''' Shared by the Load bindings, criteria building and report titles. Only the parameterized
    ''' constructor assigns it, so the parameterless constructor leaves it Nothing.
    ''' </summary>
    Private lParametreTlace As ParamTlacePohybySkladKarta
    Private uPanelSpustenia As uPanelGrid

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Creates a dedicated unit of work for this form and takes the launching grid panel from the
    ''' parameters. The parameter object is built here, so the grid's selected row handles are
    ''' captured at construction time.
    ''' </summary>
    Public Sub New(ByVal lParamParSelneRix As TlacakParametreSelneRix, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinSelneRix As AplikaciaWinSelneRix)
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)

        Uow = New UnitOfWorkSelneRix(lAplikaciaWinSelneRix.AplikaciaData)
        Me.uPanelSpustenia = lParamParSelneRix.Panel
        Me.lParametreTlace = New ParamTlacePohybySkladKarta(Me.uPanelSpustenia, CType(Uow.AplikaciaData.AktualnyUzivatel, tUzivatelBase).Id)
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Binding with OnPropertyChanged writes each editor change straight into lParametreTlace; Now
    ''' is passed as the default date for the two date editors.
    ''' </summary>
    Private Sub TlacakPohybySkladKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode = True Then Exit Sub
        Me.InitRadioGroup()
        SpolFun.BindXpoDateEdit(Me.EditOd, "DatumOd", lParametreTlace, Now, DataSourceUpdateMode.OnPropertyChanged)
        SpolFun.BindXpoDateEdit(Me.EditDo, "DatumDo", lParametreTlace, Now, DataSourceUpdateMode.OnPropertyChanged)

        ' Loading is disabled, so the collection starts empty and holds only the organizations
        ' added below, shown sorted by Nazov.
        Dim zoznamOrganizacii As New DevExpress.Xpo.XPCollection(Of tOrganizacia)(Uow, False)
        Dim sortOrganizacie As New DevExpress.Xpo.SortingCollection()
        Dim sortproperty As New DevExpress.Xpo.SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending)
        sortOrganizacie.Add(sortproperty)
        zoznamOrganizacii.Sorting = sortOrganizacie


        ' Offers as partners only the distinct organizations found on movement lines of the cards
        ' selected in the grid. The radio choice is not consulted here.
        Dim lOrganizaciaOidList = (From poh In New DevExpress.Xpo.XPQuery(Of tPolFS)(Uow)
                                   Where lParametreTlace.DajOznaceneRiadky.Contains(CType(poh, tPol).SkladKarta.Oid)
                                   Select poh.DokladFS.Organizacia).Distinct.ToList

        For Each zaznam In lOrganizaciaOidList
            zoznamOrganizacii.Add(zaznam)
        Next


        ' Checked items are stored as comma-separated strings in VybranyPartnery and VybraneTypy;
        ' DajVybranychPartnerov and DajVybranePohyby split them on commas again.
        SpolFun.BindCheckedComboBox(Me.EditPartner, zoznamOrganizacii, "Nazov", "Oid", "VybranyPartnery", lParametreTlace)
        SpolFun.BindEnumCheckedComboBox(Me.EditTyp, GetType(eTypPohybuPolozky), "VybraneTypy", lParametreTlace)
    End Sub


    ''' <summary>
    ''' Always returns True. The collection, and for the multi-card package the CSV export, is
    ''' prepared before MyBase.Tlac is asked, so it happens even when the base call returns False.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' Pushes any value still being edited into lParametreTlace; without it, the last editor
        ' change could be missing from the criteria.
        Me.BindingContext.Item(Me.lParametreTlace).EndCurrentEdit()
        Me.PripravMainCollection()
        If MyBase.Tlac(odkial, cotlacim) = True Then
            ' The report name depends on the package; any other ParentIndex prepares no report.
            Select Case oTlacakTree.ParentIndex
                Case ePakety.PohybyNaSkladoveKarte
                    Me.PripravReport("RPT_FENREVEL_PohybySkladovejKarty", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                Case ePakety.PohybyNaSkladovychKartach
                    Me.PripravReport("RPT_FENREVEL_PohybySkladovychKariet", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            End Select
        End If
        Return True
    End Function

    ''' <summary>
    ''' Only custom (Vlastny) nodes register their own layout, and they use the same report name
    ''' that Tlac would prepare for that package.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.Vlastny Then
            Select Case oTlacakTree.ParentIndex
                Case ePakety.PohybyNaSkladoveKarte
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_PohybySkladovejKarty")
                Case ePakety.PohybyNaSkladovychKartach
                    MyBase.PridajVlastne(oTlacakTree, "RPT_FENREVEL_PohybySkladovychKariet")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' When DajCriteriaPreTlac yields Nothing (no card filter), MainCollection is left empty and no
    ''' export is offered.
    ''' </summary>
    Private Sub PripravMainCollection()
        Me.TypCollection = GetType(tTlacakPohybKarty)
        Me.MainCollection = New XPCollectionSunDisplay(Uow, GetType(tTlacakPohybKarty), False)
        Dim CriteriaAll As CriteriaOperator = Me.lParametreTlace.DajCriteriaPreTlac()
        If CriteriaAll IsNot Nothing Then
            Dim ZoznamPohybovCollection As New XPCollectionSun(Uow, GetType(tPolFS), CriteriaAll)
            If ZoznamPohybovCollection.Count > 0 Then
                ' Ascending document date makes the per-card running balance below accumulate
                ' chronologically.
                ZoznamPohybovCollection.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("DokladFS.Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
                Dim loHlavickaPohybuKarty As tTlacakHlavickaPohybuKarty = Nothing
                Dim loPohybKarty As tTlacakPohybKarty = Nothing
                Dim loHlavickaPohybuKartyZoznam As New List(Of tTlacakHlavickaPohybuKarty)
                Dim loStavKartyZoznam As New Dictionary(Of Guid, Decimal)
                For Each lPohyb As tPolFS In ZoznamPohybovCollection
                    ' In the multi-card package, a line linked to a DokladVI document is kept only
                    ' when that document's type code is "250-01". Lines without DokladVI are
                    ' always kept.
                    If oTlacakTree.ParentIndex = ePakety.PohybyNaSkladovychKartach Then
                        If lPohyb.DokladVI IsNot Nothing Then
                            If CType(lPohyb.DokladVI, tDoklad).Typ.Kod = "250-01" Then

                            Else
                                Continue For
                            End If
                        End If
                    End If
                    ' One header object exists per card Oid. It is found by a linear search in the
                    ' list, and the dictionary below holds that card's current balance.
                    loHlavickaPohybuKarty = loHlavickaPohybuKartyZoznam.Find(Function(x) x.OidKarty = CType(lPohyb, tPol).SkladKarta.Oid)
                    If loHlavickaPohybuKarty Is Nothing Then
                        ' The header is created from the first line of its card, with DatumOd
                        ' passed in. Its PociatocnyStav seeds the running balance for that card.
                        loHlavickaPohybuKarty = New tTlacakHlavickaPohybuKarty(Uow, lPohyb, lParametreTlace.DatumOd)
                        loHlavickaPohybuKartyZoznam.Add(loHlavickaPohybuKarty)
                        loStavKartyZoznam.Add(loHlavickaPohybuKarty.OidKarty, loHlavickaPohybuKarty.PociatocnyStav)
                    End If
                    ' Running balance is the previous balance plus Prijem minus Vydaj; e.g.
                    ' opening 10, a receipt of 5 gives 15, then an issue of 3 gives 12.
                    loStavKartyZoznam((loHlavickaPohybuKarty.OidKarty)) = loStavKartyZoznam((loHlavickaPohybuKarty.OidKarty)) + CType(lPohyb, tPol).Prijem - CType(lPohyb, tPol).Vydaj

                    ' Each row stores the balance after its own line, together with format strings
                    ' for purchase price, sales price and quantity.
                    loPohybKarty = New tTlacakPohybKarty(Uow, lPohyb, loHlavickaPohybuKarty, loStavKartyZoznam((loHlavickaPohybuKarty.OidKarty)), DajZaokruhlenieCien(TlacakPEDL.eTypCeny.nakupna, Me.Uow), DajZaokruhlenieCien(TlacakPEDL.eTypCeny.predajna, Me.Uow), DajZokruhlenieMnozstva(Uow))
                    MainCollection.Add(loPohybKarty)
                    loHlavickaPohybuKarty = Nothing
                Next
            End If
            ' Runs whenever criteria exist, even if no lines matched; in that case the file gets
            ' only the header row.
            If oTlacakTree.ParentIndex = ePakety.PohybyNaSkladovychKartach Then
                Dim MainCollectionTyped = New XPCollectionSun(Of tTlacakPohybKarty)(MainCollection)
                If MainCollectionTyped Is Nothing Then Exit Sub

                ' The last used export folder is kept in the registry value DirVeCsv; when it is
                ' absent, My Documents (with a trailing backslash) is used.
                Dim pathCsv As String = Registry.GetValue(Konstanty.GetRegKeyObneDor(Uow.AplikaciaData), "DirVeCsv", "")
                If String.IsNullOrEmpty(pathCsv) Then
                    pathCsv = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
                End If

                Dim FolderBrowser As New FolderBrowserDialog
                FolderBrowser.SelectedPath = pathCsv

                If FolderBrowser.ShowDialog() = DialogResult.OK Then
                    Me.Cursor = Cursors.WaitCursor

                    Dim file As String = ""
                    Dim csvFile As String
                    csvFile = "Paid_quantity.csv"

                    Dim path As String = System.IO.Path.Combine(FolderBrowser.SelectedPath, csvFile)
                    Dim fi As New FileInfo(path)
                    ' FileMode.Create overwrites an existing Paid_quantity.csv. The text is
                    ' written in code page 1250.
                    Dim ioFile As StreamWriter = New StreamWriter(fi.Open(System.IO.FileMode.Create), System.Text.Encoding.GetEncoding(1250))
                    ' Column order fixed by the header: paid values come from VydajVE sums, free
                    ' values from VydajVI sums.
                    ioFile.WriteLine("EAN;paid_quantity;paid_weight;free_quantity;free_weight")

                    ' Rows are grouped by EANPohybu. Quantities are summed with no decimals, and
                    ' weights as quantity times HmotnostKarty with two decimals. Commas are
                    ' replaced by dots so decimals always use a dot. E.g. VydajVE 3 and 2 with
                    ' HmotnostKarty 0.5 give "5" and "2.50".
                    Dim lZoznamTest111 = (From o In MainCollectionTyped
                                          Group By EANPohybu = o.EANPohybu Into Group).Select(
                                              Function(a) New With {Key .EanVEVI = a.EANPohybu,
                                                                    Key .VydajVE = a.Group.Sum(Function(x) x.VydajVE).ToStringInvariant(0, 0).Replace(",", "."),
                                                                    Key .VydajVEhm = a.Group.Sum(Function(x) x.VydajVE * x.HlavickaPohybu.HmotnostKarty).ToStringInvariant(2, 2).Replace(",", "."),
                                                                    Key .VydajVI = a.Group.Sum(Function(x) x.VydajVI).ToStringInvariant(0, 0).Replace(",", "."),
                                                                    Key .VydajVIhm = a.Group.Sum(Function(x) x.VydajVI * x.HlavickaPohybu.HmotnostKarty).ToStringInvariant(2, 2).Replace(",", ".")})


                    Dim csv = lZoznamTest111.ToList

                    For Each v In csv
                        ioFile.WriteLine(v.EanVEVI + ";" + v.VydajVE + ";" + v.VydajVEhm + ";" + v.VydajVI + ";" + v.VydajVIhm)
                    Next
                    ioFile.Dispose()
                    ioFile.Close()

                    If Info.Yn("Export do Paid_quantity.csv ukončený.",
                               String.Format("Do priečinka {0} bol vygenerovaný súbor.", FolderBrowser.SelectedPath),
                                                "Otvoriť priečinok?") = True Then
                        Systemove.OtvorPriecinok(FolderBrowser.SelectedPath, ProcessWindowStyle.Normal)
                    End If

                End If
                ' Runs after the dialog whatever its result, storing the folder shown in the
                ' dialog for the next export.
                Registry.SetValue(Konstanty.GetRegKeyObneDor(Uow.AplikaciaData), "DirVeCsv", FolderBrowser.SelectedPath)


                Me.Cursor = Cursors.Default
            End If

        End If
    End Sub

    ''' <summary>
    ''' Sets the report title with the shown date range. Filter1 is the partner string directly
    ''' followed by the type string, with no separator.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        If oTlacakTree.ParentIndex = ePakety.PohybyNaSkladovychKartach Then
            oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Pohyby na skladových kartách " + lParametreTlace.DatumOd.Date.ToShortDateString + " - " + lParametreTlace.DatumDo.Date.ToShortDateString
            oMemoryParametreRpt.otPrametreRPT.Filter1 = lParametreTlace.VybranyPartnery + lParametreTlace.VybraneTypy
        Else
            oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Pohyby na skladovej karte " + lParametreTlace.DatumOd.Date.ToShortDateString + " - " + lParametreTlace.DatumDo.Date.ToShortDateString
            oMemoryParametreRpt.otPrametreRPT.Filter1 = lParametreTlace.VybranyPartnery + lParametreTlace.VybraneTypy
        End If
    End Sub

    ''' <summary>
    ''' Builds a numeric format string from the configured quantity decimals, e.g. 3 gives "n3".
    ''' </summary>
    Private Function DajZokruhlenieMnozstva(pUow As UnitOfWorkSelneRix) As String
        Return ("n" + CType(pUow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.DesatinneMiestaPriMnozstve.ToString)
    End Function


    ''' <summary>
    ''' Turns the configured rounding for purchase or sales prices into an "n" format string. Values
    ''' below 0 give "n0", values above 6 give "n2", and others are used as is, e.g. 4 gives "n4". A
    ''' price type not listed keeps 0 and gives "n0".
    ''' </summary>
    Private Function DajZaokruhlenieCien(ByVal pTypCeny As TlacakPEDL.eTypCeny, ByVal pUow As UnitOfWorkSelneRix) As String

        Dim lNastFenrevelGlobal As tNastaveniaOasisGlobal = CType(pUow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis
        Dim loZaokruhlenie As eZaokruhlenie = CType(0, eZaokruhlenie)
        Dim lPocetDesatinnychMiest As Integer = 0

        Select Case pTypCeny
            Case TlacakPEDL.eTypCeny.nakupna
                loZaokruhlenie = lNastFenrevelGlobal.ZaokruhlenieNakupnychCien
            Case TlacakPEDL.eTypCeny.predajna
                loZaokruhlenie = lNastFenrevelGlobal.ZaokruhleniePredajnychCien
        End Select

        If loZaokruhlenie < 0 Then
            lPocetDesatinnychMiest = 0
        ElseIf loZaokruhlenie > 6 Then
            lPocetDesatinnychMiest = 2
        Else
            lPocetDesatinnychMiest = CType(loZaokruhlenie, Integer)
        End If

        Return "n" & lPocetDesatinnychMiest.ToString
    End Function


    ''' <summary>
    ''' Holds the print filter values and converts them into XPO criteria text; the launching grid
    ''' supplies both its rows and the unit of work.
    ''' </summary>
    Public Class ParamTlacePohybySkladKarta
        Private idUzivatel As String
        Private _vyberZGridu As eAkeZaznamyGridu
        Private _gridSpustenia As ObneDor.Fw.Win.uPanelGrid
        Private _oznaceneRiadky As List(Of Integer)
        Private _datumOd As DateTime
        Private _datumDo As DateTime
        Private _vybranyPartnery As String
        Private _vybraneTypy As String

        ''' <summary>
        ''' Stores grid row handles, not objects; DajOznaceneRiadky resolves them back to cards each
        ''' time it is called.
        ''' </summary>
        Public Sub New(ByVal lGridSpustenia As uPanelGrid, ByVal lIdUzivatel As String)
            Me.GridSpustenia = lGridSpustenia
            Me.idUzivatel = lIdUzivatel
            Me.OznaceneRiadky = New List(Of Integer)
            Me.OznaceneRiadky.AddRange(Me.GridSpustenia.GridView.GetSelectedRows)
        End Sub

        Public Property VyberZGridu() As eAkeZaznamyGridu
            Get
                Return Me._vyberZGridu
            End Get
            Set(ByVal value As eAkeZaznamyGridu)
                Me._vyberZGridu = value
            End Set
        End Property

        Public Property GridSpustenia() As uPanelGrid
            Get
                Return Me._gridSpustenia
            End Get
            Set(ByVal value As uPanelGrid)
                Me._gridSpustenia = value
            End Set
        End Property
        Public Property OznaceneRiadky() As List(Of Integer)
            Get
                Return Me._oznaceneRiadky
            End Get
            Set(ByVal value As List(Of Integer))
                Me._oznaceneRiadky = value
            End Set
        End Property

        ''' <summary>
        ''' In a calendar year, the stored month and day are moved into the application's year Rok.
        ''' Otherwise DatumVPosunutomUctovnomRoku places them in the shifted year.
        ''' </summary>
        Public Property DatumOd() As DateTime
            Get
                If Me.GridSpustenia.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    Return New DateTime(Me.GridSpustenia.Uow.AplikaciaData.Rok, Me._datumOd.Month, Me._datumOd.Day)
                Else
                    Return DatumVPosunutomUctovnomRoku(Me._datumOd)
                End If
            End Get
            Set(ByVal value As DateTime)
                Me._datumOd = value
            End Set
        End Property

        ''' <summary>
        ''' Same year mapping as DatumOd, applied to the end date.
        ''' </summary>
        Public Property DatumDo() As DateTime
            Get
                If Me.GridSpustenia.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    Return New DateTime(Me.GridSpustenia.Uow.AplikaciaData.Rok, Me._datumDo.Month, Me._datumDo.Day)
                Else
                    Return DatumVPosunutomUctovnomRoku(Me._datumDo)
                End If
            End Get
            Set(ByVal value As DateTime)
                Me._datumDo = value
            End Set
        End Property

        ''' <summary>
        ''' Looks for the accounting period whose start falls in the same month as the value. It
        ''' returns that month in the period's year, with the day capped at the month length, e.g.
        ''' day 31 in a 30-day month becomes 30. If no period matches, it returns the start of the
        ''' year.
        ''' </summary>
        Private Function DatumVPosunutomUctovnomRoku(ByVal hodnota As DateTime) As DateTime
            Dim lAppRok = Me.GridSpustenia.Uow.AplikaciaData.ROT.AppRok

            Dim pocetObdobi = lAppRok.PocetObdobi
            For i As Integer = 1 To pocetObdobi
                Dim zaciatokObdobia = lAppRok.ZaciatokObdobia(i)
                If zaciatokObdobia.Month = hodnota.Month Then
                    Return New DateTime(zaciatokObdobia.Year, zaciatokObdobia.Month, Math.Min(hodnota.Day, DateTime.DaysInMonth(zaciatokObdobia.Year, zaciatokObdobia.Month)))
                End If
            Next

            Return lAppRok.RokuZaciatok
        End Function

        Public Property VybranyPartnery As String
            Get
                Return Me._vybranyPartnery
            End Get
            Set(ByVal value As String)
                Me._vybranyPartnery = value
            End Set
        End Property


        Public Property VybraneTypy As String
            Get
                Return _vybraneTypy
            End Get
            Set(ByVal value As String)
                _vybraneTypy = value
            End Set
        End Property


        ''' <summary>
        ''' Resolves the stored row handles to tKarta objects and returns their distinct Oids.
        ''' </summary>
        Public Function DajOznaceneRiadky() As List(Of Guid)
            Dim oznKarty As New List(Of Guid)
            Dim KartyOznacene As New List(Of tKarta)
            For Each lrow As Integer In Me.OznaceneRiadky
                KartyOznacene.Add(CType(Me.GridSpustenia.GridView.GetRow(lrow), tKarta))
            Next
            oznKarty = KartyOznacene.Select(Of Guid)(Function(karta) karta.Oid).Distinct.ToList
            Return oznKarty
        End Function

        ''' <summary>
        ''' Walks rows from handle 0 and skips handles that return no row. It stops once IsLastRow
        ''' is reported. MoveFirst and MoveNext move the grid's focused row as a side effect.
        ''' </summary>
        Private Function DajVsetkyRiadky() As List(Of Guid)
            Dim rowAll As New List(Of Guid)
            Me.GridSpustenia.GridView.MoveFirst()
            Dim zaznam As XPObjectObneDor
            Dim r As Object
            Dim i As Integer = 0
            Do
                r = Me.GridSpustenia.GridView.GetRow(i)
                If r IsNot Nothing Then
                    zaznam = CType(r, XPObjectObneDor)
                    rowAll.Add(CType(zaznam, tKarta).Oid)
                End If
                If Me.GridSpustenia.GridView.IsLastRow Then

                    Exit Do
                End If
                i += 1
                Me.GridSpustenia.GridView.MoveNext()
            Loop
            Return rowAll
        End Function


        ''' <summary>
        ''' Produces criteria text such as "SkladKarta.Oid in ({guid}, {guid})" for
        ''' CriteriaOperator.Parse. An empty list gives an empty string, which DajCriteriaPreTlac
        ''' treats as nothing to print.
        ''' </summary>
        Private Function DajZoznamOidKariet(ByVal pZoznamKariet As List(Of Guid)) As String
            If pZoznamKariet Is Nothing Or pZoznamKariet.Count = 0 Then
                Return String.Empty
            End If
            Dim GuidArray As String() = pZoznamKariet.ConvertAll(Of String)(Function(x As Guid) "{" + x.ToString + "}").ToArray()
            Dim GuidString As String = String.Join(", ", GuidArray)
            Return String.Format("SkladKarta.Oid in ({0})", GuidString)
        End Function


        ''' <summary>
        ''' Maps the radio choice to a card filter. Marked records use the card's OznacX flag, all
        ''' records list every grid row, and ZaznamyZaSparovanieMemo lists the selected rows. Any
        ''' other choice gives an empty filter.
        ''' </summary>
        Private Function DajZaznamyPodlaRadio() As String
            Select Case _vyberZGridu
                Case eAkeZaznamyGridu.ZaznamyOznacene
                    Return "SkladKarta.OznacX = 'X'"
                Case eAkeZaznamyGridu.ZaznamyVsetky
                    Return Me.DajZoznamOidKariet(Me.DajVsetkyRiadky)
                Case eAkeZaznamyGridu.ZaznamyZaSparovanieMemo
                    Return Me.DajZoznamOidKariet(Me.DajOznaceneRiadky)
                Case Else
                    Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' Lines whose document has no organization always pass the partner filter, through the Is
        ''' Null branch.
        ''' </summary>
        Private Function DajVybranychPartnerov() As String
            Dim lFilterPartner As String

            Dim guidArray As String() = Nothing
            Dim selectedGuidData As String = String.Empty

            If Me.VybranyPartnery Is Nothing Or Me.VybranyPartnery.IsEmpty Then
                ' With no partner chosen, every organization found on lines of the selected grid
                ' cards is allowed, whatever the radio choice.
                Dim zoznamOrganizacii As New DevExpress.Xpo.XPCollection(Of tOrganizacia)(Me.GridSpustenia.Uow, False)
                Dim lOrganizaciaOidList = (From poh In New DevExpress.Xpo.XPQuery(Of tPolFS)(Me.GridSpustenia.Uow)
                                           Where Me.DajOznaceneRiadky.Contains(CType(poh, tPol).SkladKarta.Oid)
                                           Select poh.DokladFS.Organizacia).Distinct.ToList

                For Each zaznam In lOrganizaciaOidList
                    zoznamOrganizacii.Add(zaznam)
                Next


                guidArray = zoznamOrganizacii.Select(Of Guid)(Function(org) org.Oid).ToList.ConvertAll(Of String)(Function(x As Guid) "{" + x.ToString + "}").ToArray()
                selectedGuidData = String.Join(", ", guidArray)

            Else
                ' Chosen partner Oids arrive comma-separated; each is trimmed and wrapped in
                ' braces so Parse reads it as a Guid.
                Dim guidList As String() = Me.VybranyPartnery.Split(","c)
                guidArray = New String(guidList.Count - 1) {}

                For i As Integer = 0 To guidList.Count - 1
                    guidArray(i) = "{" + guidList(i).Trim() + "}"
                Next

                selectedGuidData = String.Join(", ", guidArray)
            End If

            lFilterPartner = String.Format("DokladFS.Organizacia Is Null Or DokladFS.Organizacia.Oid in ({0})", selectedGuidData)
            Return lFilterPartner
        End Function

        ''' <summary>
        ''' Builds the list of allowed DokladFS.Tpoh codes. With no type chosen, all enum values are
        ''' allowed, giving "100, 150, 200, 250". Otherwise each checked text is turned back into
        ''' its enum value. The trailing ", " is removed in both branches.
        ''' </summary>
        Private Function DajVybranePohyby() As String
            Dim typePohybov As String = String.Empty
            If Me.VybraneTypy Is Nothing Or Me.VybraneTypy.IsEmpty Then
                For Each itm In [System].Enum.GetValues(GetType(eTypPohybuPolozky))
                    typePohybov += Convert.ToInt32(itm).ToString & ", "
                Next
                typePohybov = typePohybov.Remove(typePohybov.Length - 2)
            Else
                Dim items() As String = Me.VybraneTypy.Split(",")
                For Each item As String In items
                    Dim combo As [Enum] = EnumHelper.GetEnumByText(GetType(eTypPohybuPolozky), item.Trim)
                    typePohybov += Convert.ToInt32(combo).ToString & ", "
                Next
                typePohybov = typePohybov.Remove(typePohybov.Length - 2)
            End If

            Return String.Format("DokladFS.Tpoh in ({0})", typePohybov)
        End Function

        Private Function DajVybranyRozsah() As CriteriaOperator
            ' Covers whole days: from midnight of DatumOd to 23:59:59 of DatumDo. Each DatumOd and
            ' DatumDo access recomputes the year mapping.
            Return CriteriaOperator.Parse("DokladFS.Datum >= ? And DokladFS.Datum <= ?", New Date(DatumOd.Date.Year, DatumOd.Date.Month, DatumOd.Date.Day, 0, 0, 0, 0), New Date(DatumDo.Date.Year, DatumDo.Date.Month, DatumDo.Date.Day, 23, 59, 59, 0))
        End Function

        Private Function DajSkladovePohyby() As CriteriaOperator
            ' Restricts lines to documents whose DL flag is True.
            Return CriteriaOperator.Parse("DokladFS.DL = True")
        End Function

        ''' <summary>
        ''' Returns Nothing when the card filter is empty. Otherwise it combines the card, partner,
        ''' type, date and DL conditions with And.
        ''' </summary>
        Public Function DajCriteriaPreTlac() As CriteriaOperator
            Dim fSkladKarta As String = Me.DajZaznamyPodlaRadio
            If fSkladKarta.IsEmpty Then Return Nothing

            Return GroupOperator.Combine(GroupOperatorType.And,
                                         CriteriaOperator.Parse(fSkladKarta),
                                         CriteriaOperator.Parse(Me.DajVybranychPartnerov),
                                         CriteriaOperator.Parse(Me.DajVybranePohyby),
                                         Me.DajVybranyRozsah,
                                         Me.DajSkladovePohyby)
        End Function
    End Class

    Private Class tTlacEAN
        Private _eanVEVI As String
        Private _vydajVEe As String
        Private _vydajVEhm As Decimal
        Private _vydajVIe As String
        Private _vydajVIhm As Decimal

        Public Property EanVEVI As String
            Get
                Return _eanVEVI
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        Public Property VydajVEe As String
            Get
                Return _vydajVEe
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        Public Property VydajVEhm As Decimal
            Get
                Return _vydajVEhm
            End Get
            Set(ByVal value As Decimal)
            End Set
        End Property

        Public Property VydajVIe As String
            Get
                Return _vydajVIe
            End Get
            Set(ByVal value As String)
            End Set
        End Property

        Public Property VydajVIhm As Decimal
            Get
                Return _vydajVIhm
            End Get
            Set(ByVal value As Decimal)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The numeric values are the codes compared with DokladFS.Tpoh. The Description texts are the
    ''' ones DajVybranePohyby converts back through EnumHelper.GetEnumByText.
    ''' </summary>
    Enum eTypPohybuPolozky
        <Description("Príjem externý")> PE = 100
        <Description("Príjem interný")> PI = 150
        <Description("Výdaj externý")> VE = 200
        <Description("Výdaj interný")> VI = 250
    End Enum


End Class
End Namespace
