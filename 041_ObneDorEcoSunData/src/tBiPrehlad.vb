' Stores one BI report definition and turns it into data. Its table name, column profile,
' definition criteria and Filter go to SqlSelectHelper to build a SELECT. That SELECT is returned
' as is, wrapped in a database view named ViewName, or replaced by hand-written SQL. RawDataHelper
' then runs it for CSV, XML or JSON export. Copying a report gives it a new number, rebuilds its
' file names and column profile through NastavNovyPrehlad, and copies the per-user and shared
' settings directories named after BiPostfixDir. The lazily cached Definicia is chosen by Typ and
' supplies the display name, Aplikacia and extra criteria, so Typ must be set before Definicia is
' first read.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Imports match existing records on Cislo, the number that NastavMaxCislo hands out.
''' </summary>
<Aplikacia(eAplikaciaTyp.BI)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("BI prehľad", "BI prehľady")>
<KeyPropertyForImport("Cislo")>
Public Class tBiPrehlad
    Inherits XpoEcoSun

#Region "Atributy"
    ''' <summary>
    ''' These shared form types are not stored, and every instance sees the same value.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type
    Private _aplikacia As eAplikaciaTyp
    Private _typ As eBiPrehladTyp
    Private _cislo As Integer
    Private _popis As String
    Private _tabulka As String
    Private _roky As String
    Private _uzivateliaPristup As String
    ''' <summary>
    ''' Not persisted. NastavNovyPrehlad fills it from DajExcelSuborNazov, and Kopia uses it to copy
    ''' the workbook file.
    ''' </summary>
    <NonPersistent> Public Property ExcelSubor As String
    Private _csvSubor As String
    Private _csvPripojenieFTP As tPripojenieFTP
    Private _xmlSubor As String
    Private _xmlPripojenieFTP As tPripojenieFTP
    Private _hashSql As Integer
    Private _filter As String
    Private _excelUkladatHeslo As Boolean
    Private _sQLview As Boolean
    Private _editSQL As Boolean
    Private _sQLvyraz As String
    Private _parCheck1 As Boolean
    Private _parCheck2 As Boolean
    Private _parDatum1 As Date
    Private _parCheck3 As Boolean
    Private _parDatum2 As Date
    Private _parDatum3 As Date
    Private _zoznamStlpcov As tZoznamStlpcov
    Private _biPrehlad As tBiPrehlad
    ''' <summary>
    ''' Not persisted. When set, Prepocet stamps LogDatumZmeny with the current time.
    ''' </summary>
    <NonPersistent> Public ZmenenaCollection As Boolean
    ''' <summary>
    ''' Cache behind Definicia. It is filled on first read from the Typ current at that moment.
    ''' </summary>
    Private _Definicia As BiPrehladDefinicia
#End Region

    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
        ' The session must be a UnitOfWorkEcoSun, or CType throws before the validator is
        ' registered.
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tBiPrehladValidator(CType(session, UnitOfWorkEcoSun).AplikaciaData)))
    End Sub

#Region "Zakladny popis prehľadu"

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiAplikacia", "Aplikácia")>
    Public Property Aplikacia As eAplikaciaTyp
        Get
            Return _aplikacia
        End Get
        Set(ByVal value As eAplikaciaTyp)
            Me.SetPropertyValue(NameOf(Aplikacia), _aplikacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eBiPrehladTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As eBiPrehladTyp)
            Me.SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As Integer
        Get
            Return _cislo
        End Get
        Set(ByVal value As Integer)
            Me.SetPropertyValue(NameOf(Cislo), _cislo, value)
        End Set
    End Property

    <Size(100)>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(NameOf(Popis), _popis, value)
        End Set
    End Property

    <Size(100)>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "Tabulka", "Tabuľka")>
    Public Property Tabulka As String
        Get
            Return _tabulka
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(NameOf(Tabulka), _tabulka, value)
        End Set
    End Property

    <Size(250)>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiRoky", "Roky")>
    Public Property Roky As String
        Get
            Return _roky
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(NameOf(Roky), _roky, value)
        End Set
    End Property

    <Size(-1)>
    <ShowInGrid(InGrid.Vsade)>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiUzivateliaPristup", "Prehľad môžu spúšťať")>
    Public Property UzivateliaPristup As String
        Get
            Return _uzivateliaPristup
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(NameOf(UzivateliaPristup), _uzivateliaPristup, value)
        End Set
    End Property

    <Size(255)>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "CsvSubor", "CSV súbor")>
    Public Property CsvSubor As String
        Get
            Return _csvSubor
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(NameOf(CsvSubor), _csvSubor, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "CsvPripojenieFTP", "FTP pripojenie pre CSV")>
    Public Property CsvPripojenieFTP As tPripojenieFTP
        Get
            Return _csvPripojenieFTP
        End Get
        Set(ByVal value As tPripojenieFTP)
            Me.SetPropertyValue(NameOf(CsvPripojenieFTP), _csvPripojenieFTP, value)
        End Set
    End Property

    <Size(255)>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "XmlSubor", "XML súbor")>
    Public Property XmlSubor As String
        Get
            Return _xmlSubor
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(NameOf(XmlSubor), _xmlSubor, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "XmlPripojenieFTP", "FTP pripojenie pre XML")>
    Public Property XmlPripojenieFTP As tPripojenieFTP
        Get
            Return _xmlPripojenieFTP
        End Get
        Set(ByVal value As tPripojenieFTP)
            Me.SetPropertyValue(NameOf(XmlPripojenieFTP), _xmlPripojenieFTP, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored hash of the last generated SQL. PorovnajHashKod compares it with HelperSqlHash to
    ''' tell whether the generated SQL changed.
    ''' </summary>
    Public Property HashSql As Integer
        Get
            Return _hashSql
        End Get
        Set(ByVal value As Integer)
            Me.SetPropertyValue(NameOf(HashSql), _hashSql, value)
        End Set
    End Property

    <Size(-1)>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiFilter", "Filter")>
    Public Property Filter As String
        Get
            Return _filter
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(NameOf(Filter), _filter, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiExcelUkladatHeslo", "Ukladať heslo v Exceli")>
    Public Property ExcelUkladatHeslo As Boolean
        Get
            Return _excelUkladatHeslo
        End Get
        Set(ByVal value As Boolean)
            Me.SetPropertyValue(NameOf(ExcelUkladatHeslo), _excelUkladatHeslo, value)
        End Set
    End Property

    ''' <summary>
    ''' When true, which AfterConstruction sets as the default, DajSQLCommand selects from the view
    ''' and GetRawEditData recreates that view before every read.
    ''' </summary>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiSQLview", "Použiť SQL view")>
    Public Property SQLview As Boolean
        Get
            Return _sQLview
        End Get
        Set(ByVal value As Boolean)
            Me.SetPropertyValue(NameOf(SQLview), _sQLview, value)
        End Set
    End Property

    ''' <summary>
    ''' When true, DajSQLCommand returns SQLvyraz as is, ahead of both the view and the generated
    ''' SQL.
    ''' </summary>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "EditSQL", "Úprava SQL")>
    Public Property EditSQL As Boolean
        Get
            Return _editSQL
        End Get
        Set(ByVal value As Boolean)
            Me.SetPropertyValue(NameOf(EditSQL), _editSQL, value)
        End Set
    End Property

    <Size(-1)>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "SQLvyraz", "SQL výraz")>
    Public Property SQLvyraz As String
        Get
            Return _sQLvyraz
        End Get
        Set(ByVal value As String)
            Me.SetPropertyValue(NameOf(SQLvyraz), _sQLvyraz, value)
        End Set
    End Property
#End Region

#Region "Zakladne filter parametre"

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiParCheck1", "K dátumu")>
    Public Property ParCheck1 As Boolean
        Get
            Return _parCheck1
        End Get
        Set(ByVal value As Boolean)
            Me.SetPropertyValue(NameOf(ParCheck1), _parCheck1, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiParCheck2", "Zahrnúť aj uhradené faktúry")>
    Public Property ParCheck2 As Boolean
        Get
            Return _parCheck2
        End Get
        Set(ByVal value As Boolean)
            Me.SetPropertyValue(NameOf(ParCheck2), _parCheck2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiParDatum1", "Stav k dátumu")>
    Public Property ParDatum1 As Date
        Get
            Return _parDatum1
        End Get
        Set(ByVal value As Date)
            Me.SetPropertyValue(NameOf(ParDatum1), _parDatum1, value)
        End Set
    End Property


    ''' <summary>
    ''' Only for Typ Oasis2: it makes VykonajCreateView recalculate margins for saldo items dated
    ''' ParDatum2 to ParDatum3 before the view is rebuilt.
    ''' </summary>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiParCheck3", "Napočítať maržu na úhrady")>
    Public Property ParCheck3 As Boolean
        Get
            Return _parCheck3
        End Get
        Set(ByVal value As Boolean)
            Me.SetPropertyValue(NameOf(ParCheck3), _parCheck3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiParDatum2", "Marža od")>
    Public Property ParDatum2 As Date
        Get
            Return _parDatum2
        End Get
        Set(ByVal value As Date)
            Me.SetPropertyValue(NameOf(ParDatum2), _parDatum2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiParDatum3", "Marža do")>
    Public Property ParDatum3 As Date
        Get
            Return _parDatum3
        End Get
        Set(ByVal value As Date)
            Me.SetPropertyValue(NameOf(ParDatum3), _parDatum3, value)
        End Set
    End Property

#End Region

#Region "Zakladne väzby"

    ''' <summary>
    ''' The profile belongs to this report. OnDeleting deletes it explicitly and clears the
    ''' reference.
    ''' </summary>
    <Aggregated, ClearReference>
    <DXDisplayName(GetType(tBiPrehlad), "EcoSunDataRes", "BiZoznamStlpcov", "Stĺpcový profil")>
    Public Property ZoznamStlpcov As tZoznamStlpcov
        Get
            Return _zoznamStlpcov
        End Get
        Set(ByVal value As tZoznamStlpcov)
            Me.SetPropertyValue(NameOf(ZoznamStlpcov), _zoznamStlpcov, value)
        End Set
    End Property


    <Association("Bi-BiZdruzeny", GetType(tBiZdruzenyPrehlad))>
    Public Overridable ReadOnly Property Prehlady As XPCollectionSun(Of tBiZdruzenyPrehlad)
        Get
            Return GetCollection(Of tBiZdruzenyPrehlad)(NameOf(Prehlady))
        End Get
    End Property

    ''' <summary>
    ''' Nothing when no column profile is attached. SqlSelectHelper then receives Nothing as the
    ''' column list.
    ''' </summary>
    Public ReadOnly Property Stlpce As XPCollection(Of tStlpec)
        Get
            Return ZoznamStlpcov?.Stlpce
        End Get
    End Property


#End Region


    <DXDisplayName(GetType(tSMS), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' For example, Cislo 12 and Popis "Sales" give "12 Sales".
            Return Cislo.ToString & " " & Popis
        End Get
    End Property

    Public ReadOnly Property Criteria As CriteriaOperator
        Get
            ' The definition's built-in criteria and the user's Filter text are joined with AND,
            ' so both must hold.
            Return CriteriaOperator.And(Definicia?.Criteria, CriteriaOperator.Parse(Filter))
        End Get
    End Property


    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' The Oid is assigned at construction because NastavNovyPrehlad gives the copied column
        ' profile this same Oid.
        Oid = Guid.NewGuid
        SQLview = True
    End Sub

    Public Overrides Function Kopia() As XPObjectObneDor
        ' The base copy carries over the stored values. The steps below give it its own number,
        ' description, file names and column profile.
        Dim nova As tBiPrehlad = CType(MyBase.Kopia(), tBiPrehlad)
        ' The number is set before NastavNovyPrehlad because the file names are built from
        ' BIcislo, for example "BI-13 <name>.xlsx" for the copy of report 12.
        nova.NastavMaxCislo()
        nova.Popis = String.Format(My.Resources.Resources.BiKopiaPopisu, nova.Popis)
        Dim vybrany As New VybranyBiPrehlad
        vybrany.Tabulka = Tabulka
        vybrany.Typ = Typ
        ' This passes the original profile's Oid, so NastavNovyPrehlad finds it and attaches a
        ' copy to the new report.
        vybrany.ZoznamStlpcov = ZoznamStlpcov.Oid.ToString
        ' kopia = True keeps the Typ, Tabulka and edited Popis already copied, and only rebuilds
        ' the file names and the profile.
        NastavNovyPrehlad(vybrany, nova, True)
        If File.Exists(ExcelSubor) Then
            If File.Exists(nova.ExcelSubor) Then
                ' If a workbook with the copy's name already exists, it is first saved as
                ' "<name>.bak", overwriting any earlier backup.
                File.Copy(nova.ExcelSubor, nova.ExcelSubor & ".bak", True)
            End If
            File.Copy(ExcelSubor, nova.ExcelSubor, True)
        End If
        ' Settings folders are keyed by BiPostfixDir, for example BI_User_12 to BI_User_13, so
        ' each user's saved layouts follow the copy.
        prelozAdresare(BiPostfixDir, nova.BiPostfixDir)
        Return nova
    End Function


    Public Sub UrobZalohuDoAdresara(ByVal kamzaloha As String)
        Dim odkial_BI As String = BiPostfixDir
        Dim kam_BI As String = odkial_BI
        ' With no target given, the backup goes to a fresh GUID-named folder under the temp path.
        If kamzaloha.IsEmpty Then kamzaloha = AplikaciaDataEcoSun.Cesty.TempNewGuid
        ' Source and target postfix are the same, so only the location changes. The current user's
        ' folders are copied first, then the shared ones.
        urobAdresare(odkial_BI, kam_BI, False, AplikaciaDataEcoSun.AktualnyUzivatel.LoginMeno, kamzaloha)
        urobAdresare(odkial_BI, kam_BI, True, String.Empty, kamzaloha)
    End Sub


    ''' <summary>
    ''' Skopiruje adresare s nastaveniami prehladu pre vsetkych platnych uzivatelov a pre zdielane nastavenia.
    ''' </summary>
    ''' <param name="Odkial_BI">Postfix adresara, z ktoreho sa kopiruje</param>
    ''' <param name="Kam_BI">Postfix adresara, do ktoreho sa kopiruje; pri kopirovani prehladu je to postfix noveho prehladu</param>
    Public Sub prelozAdresare(ByVal Odkial_BI As String, ByVal Kam_BI As String)
        ' najprv si prejdem vsetky adresare..
        Dim prelozeneUzivatelia = (From Cenniky In New XPQuery(Of tUzivatel)(Uow) Where Cenniky.Neplatny = False Select Cenniky.LoginMeno).ToList
        ' Prelozim prehlady pre jednotlivych userov
        For Each uzivatel As String In prelozeneUzivatelia
            ' An empty lkam makes poriesAdresar copy inside the normal user tree, not into a
            ' backup location.
            urobAdresare(Odkial_BI, Kam_BI, False, uzivatel, String.Empty)
        Next
        ' Prelozim zdielane ekrany BI/All
        urobAdresare(Odkial_BI, Kam_BI, True, String.Empty, String.Empty)
    End Sub

    ''' <summary>
    ''' Each report has four kinds of settings folder (dashboard, report, pivot and file), and each
    ''' may hold a Spravca_*.XML whose stored paths must be rewritten.
    ''' </summary>
    Private Sub urobAdresare(ByVal odkial_BI As String, ByVal kam_BI As String, ByVal AllDir As Boolean, ByVal loginmeno As String, ByVal lkam As String)
        poriesAdresar("DashPreview_", "Dashboard", odkial_BI, kam_BI, AllDir, loginmeno, lkam)
        poriesAdresar("frmReportPreview_", "Report", odkial_BI, kam_BI, AllDir, loginmeno, lkam)
        poriesAdresar("PivotForm_", "Pivot", odkial_BI, kam_BI, AllDir, loginmeno, lkam)
        poriesAdresar("PrehladExcel_", "File", odkial_BI, kam_BI, AllDir, loginmeno, lkam)
    End Sub

    ''' <param name="FormDir">Konecny nazov adresara napr. DashPreview_</param>
    ''' <param name="lspravca">Spravca UserSettings pre xml v adresari</param>
    ''' <param name="odkial_BI">Klasicky postfix napr. BI_typ_cislo</param>
    ''' <param name="kam_BI">Postfix cieloveho adresara</param>
    Private Sub poriesAdresar(ByVal FormDir As String, ByVal lspravca As String, ByVal odkial_BI As String, ByVal kam_BI As String, ByVal AllDir As Boolean, ByVal loginmeno As String, ByVal lkam As String)
        ' The last argument differs from the target lookup below (True here, False there), so
        ' source and target paths are resolved differently.
        Dim lodDir As String = AplikaciaDataEcoSun.Cesty.UsersDir(FormDir & odkial_BI, AllDir, loginmeno, "BI", True)
        Dim lkamDir As String = String.Empty
        Dim lodDirInfo As New System.IO.DirectoryInfo(lodDir)
        If lodDirInfo.Exists Then
            ' lkam selects the mode. Empty means copying between report postfixes for the same
            ' user. Otherwise it is a backup into lkam under the fixed user folder User99.
            If lkam.IsEmpty Then
                lkamDir = AplikaciaDataEcoSun.Cesty.UsersDir(FormDir & kam_BI, AllDir, loginmeno, "BI", False)
            Else
                lkamDir = AplikaciaDataEcoSun.Cesty.CustomDir(lkam, FormDir & kam_BI, AllDir, "User99", False)
            End If
            Dim lkamDirInfo As New System.IO.DirectoryInfo(lodDir)
            ' A folder that exists but is empty is left alone, and then no target folder or XML is
            ' touched.
            If lkamDirInfo.GetFileSystemInfos.Length > 0 Then
                ' mam co kopirovat
                Subory.CopyDirectory(lodDir, lkamDir)
                ' teraz vyporiesam XML ktore obsahuje path v texte client objects a zmenim to
                Dim fileclienstate As String = Retazce.AddBs(lkamDir) & "Spravca_" & lspravca & ".XML"
                ' The settings XML keeps folder paths inside VybranaHodnota, so after a copy they
                ' would still point to the old folder unless rewritten.
                Dim oclienstate As New FileInfo(fileclienstate)
                If oclienstate.Exists Then
                    ' vyporiadam sa s tym...
                    Dim xxospr As New OdkladaciObjektOkna
                    xxospr.Subor = oclienstate.FullName
                    xxospr.Nacitaj()
                    If lkam.IsEmpty Then
                        ' For example, "\DashPreview_BI_User_12\" becomes
                        ' "\DashPreview_BI_User_13\".
                        xxospr.VybranaHodnota = xxospr.VybranaHodnota.Replace("\" & FormDir & odkial_BI & "\", "\" & FormDir & kam_BI & "\")
                    Else
                        ' In backup mode the postfix stays the same and only the user segment
                        ' changes, for example "BI\jan\" becomes "BI\User99\".
                        xxospr.VybranaHodnota = xxospr.VybranaHodnota.Replace("BI\" & loginmeno & "\", "BI\User99\")
                    End If
                    xxospr.Uloz()
                    xxospr.Dispose()
                End If
            End If
        End If
    End Sub

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        ' The profile is deleted before the reference is cleared, because clearing it first would
        ' leave the profile without an owner.
        ZoznamStlpcov?.Delete()
        ZoznamStlpcov = Nothing
    End Sub

    Public ReadOnly Property Definicia() As BiPrehladDefinicia
        Get
            ' Resolved once per instance from Typ through BiHelperData. Later reads return the
            ' same object.
            If _Definicia Is Nothing Then
                _Definicia = BiHelperData.DajBiPrehlad(Typ, Me)
            End If
            Return _Definicia
        End Get
    End Property

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' When application logic is switched off, for example during imports, Aplikacia is not
        ' derived from the definition.
        If AplikacnaLogikaVypnuta Then Return
        If propertyName = NameOf(Typ) Then
            ' A type change brings the definition's application along, so Aplikacia always follows
            ' Typ while logic is on.
            Aplikacia = Definicia.Aplikacia
            EndEdit()
        End If
    End Sub

    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Return
        End If
        MyBase.OnSaving()
        ' Aplikacia is set again on every save, after the base handler runs, so a stored record
        ' never disagrees with its definition.
        Aplikacia = Definicia.Aplikacia
    End Sub

    Public Function MamOpravnenieSpustat() As Boolean
        ' Nothing or an empty string means anyone may run the report. Otherwise the current user's
        ' Oid text must appear somewhere in the stored string.
        If UzivateliaPristup Is Nothing Then Return True
        If UzivateliaPristup.IsEmpty Or UzivateliaPristup.Contains(AplikaciaDataEcoSun.AktualnyUzivatel.Oid.ToString) Then
            Return True
        Else
            Return False
        End If
    End Function

#Region "Pomocne pre vystupy"
    ''' <summary>
    ''' najde posledne cislo a nastavi o jedno vyssie
    ''' </summary>
    Public Sub NastavMaxCislo()
        Dim highcislo As Integer = 0
        ' A separate unit of work is used so the query sees committed numbers, not this session's
        ' uncommitted objects.
        Using Uow = New UnitOfWorkEcoSun(oAplikaciaData)
            ' Max over an empty table comes back as Nothing, which CInt turns into 0. So the first
            ' report gets 1, and a table whose highest number is 41 gives 42.
            highcislo = CInt(Uow.Evaluate(Of tBiPrehlad)(CriteriaOperator.Parse(String.Format("Max({0})", NameOf(Cislo))), Nothing))
            If highcislo = 0 Then
                highcislo = 1
            Else
                highcislo += 1
            End If
        End Using

        Cislo = highcislo
    End Sub

    Public Function DajTypTabulky() As Type
        Return DajClassInfoTabulky()?.ClassType
    End Function

    Public Function DajClassInfoTabulky() As DevExpress.Xpo.Metadata.XPClassInfo
        ' An empty Tabulka gives Nothing, and DajTypTabulky and DajNazovTabulky then also return
        ' Nothing through "?.".
        If Tabulka.IsEmpty Then
            Return Nothing
        Else
            Dim nazovAssembly As String = My.Application.Info.AssemblyName
            ' Tabulka holds a class name that is looked up in this application's own assembly.
            Return Uow.GetClassInfo(nazovAssembly, Tabulka)
        End If
    End Function

    Public Function DajNazovTabulky() As String
        Return DajClassInfoTabulky()?.TableName
    End Function

#End Region

    ''' <summary>
    ''' Postfix pre export, posledna cast je cislo typu BI
    ''' </summary>
    ReadOnly Property Postfix As String
        Get
            ' Uses the numeric value of Typ, so Typ 5 gives "BI-5". The profile copy is tagged
            ' with this value.
            Return "BI-" & CInt(Typ).ToString
        End Get
    End Property
    ''' <summary>
    ''' v exceli BI prehlady su BI-typprehladu
    ''' BI-typprehladu-nazovTabulky pre univerzalne prehlady
    ''' </summary>
    ReadOnly Property BIExcelKod As String
        Get
            Dim cislo As String = Postfix
            If Typ = eBiPrehladTyp.User Then
                ' Generic User reports add the last dotted segment of the class name, for example
                ' "Ns.tFaktura" gives "BI-<n>-tFaktura".
                cislo &= "-" & Tabulka.Split("."c).Last
            End If
            Return cislo
        End Get
    End Property


    ''' <summary>
    ''' BI-Poradove Cislo.
    ''' pozor to je vecne cislo Bi prehladu, ktore ide od jednotky navzdy....
    ''' </summary>
    ReadOnly Property BIcislo As String
        Get
            ' Built from Cislo, not Typ, so Cislo 12 gives "BI-12".
            Return "BI-" & Cislo.ToString
        End Get
    End Property

    ReadOnly Property CisloPopis As String
        Get
            Return String.Concat(BIcislo, " ", Popis)
        End Get
    End Property
#Region "end export"

    ''' <summary>
    ''' Vracia korektný nazov ktory sa moze použit napr pre priponu adresara alebo cokolvek ine..
    ''' </summary>
    ''' <returns>String korektny</returns>
    ReadOnly Property BiPostfixDir As String
        Get
            ' Uses the enum name, so Typ User and Cislo 12 give "BI_User_12". This also names the
            ' database view and the settings folders.
            Return "BI_" & Typ.ToString & "_" & Cislo.ToString
        End Get
    End Property

    ''' <summary>
    ''' Nazov ktory sa pouziva v dashboarde v gride
    ''' </summary>
    ReadOnly Property BiNazovPreDashboard As String
        Get
            Return String.Concat(BIcislo, " ", Definicia.Nazov)
        End Get
    End Property

    Public ReadOnly Property ViewName As String
        Get
            Return BiPostfixDir
        End Get
    End Property

    Public ReadOnly Property BiPostfixFile As String
        Get
            ' Names are per type rather than per report number. User reports add the short class
            ' name, for example "BI_User_tFaktura".
            If Typ = eBiPrehladTyp.User Then
                Return "BI_" & Typ.ToString & "_" & Tabulka.Split("."c).Last
            Else
                Return "BI_" & Typ.ToString
            End If
        End Get
    End Property

    ''' <summary>
    ''' Vracia korektny nazov od Popisu pouzitelny napr pre nazvy suborov.
    ''' </summary>
    ReadOnly Property PopisKorektny As String
        Get
            Return Retazce.KorektnyNazovSuboru(Popis)
        End Get
    End Property

#End Region

#Region "Novy prehlad"

    Public Function DajExcelSuborNazov() As String
        ' The export name uses the report number and the definition's name, for example BIDir plus
        ' "BI-12 <name>.xlsx". The CSV and XML variants differ only in extension.
        Return String.Format("{0}{1} {2}.xlsx", oAplikaciaData.Cesty.BIDir, BIcislo, Definicia.Nazov)
    End Function

    Public Function DajCsvSuborNazov() As String
        Return String.Format("{0}{1} {2}.csv", oAplikaciaData.Cesty.BIDir, BIcislo, Definicia.Nazov)
    End Function

    Public Function DajXmlSuborNazov() As String
        Return String.Format("{0}{1} {2}.xml", oAplikaciaData.Cesty.BIDir, BIcislo, Definicia.Nazov)
    End Function

    Public Shared Sub NastavNovyPrehlad(ByVal VybranyPrehlad As VybranyBiPrehlad, ByVal prehlad As tBiPrehlad, Optional kopia As Boolean = False)
        ' For a new report, Typ is set first because the Definicia read on the next lines depends
        ' on it.
        If kopia = False Then
            prehlad.Typ = VybranyPrehlad.Typ
            prehlad.Tabulka = VybranyPrehlad.Tabulka
            prehlad.Popis = prehlad.Definicia.NazovPreZobrazenie
        End If
        ' Combined (Zdruzeny) reports get no export files and no column profile.
        If prehlad.Typ <> eBiPrehladTyp.Zdruzeny Then
            prehlad.ExcelSubor = prehlad.DajExcelSuborNazov
            prehlad.CsvSubor = prehlad.DajCsvSuborNazov
            prehlad.XmlSubor = prehlad.DajXmlSuborNazov
            If Not VybranyPrehlad.ZoznamStlpcov.IsEmpty Then  'stlpce podla profilu
                ' The profile is looked up by Oid text. If nothing is found, the report keeps
                ' whatever profile it already had.
                Dim profil As tZoznamStlpcov = prehlad.Uow.FindObject(Of tZoznamStlpcov)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), VybranyPrehlad.ZoznamStlpcov))
                If Not profil Is Nothing Then
                    prehlad.ZoznamStlpcov = CType(profil.Kopia(), tZoznamStlpcov)
                    ' The copy is marked as not preset, takes the report's Oid, and is tagged with
                    ' Postfix, so it is separate from the source profile.
                    prehlad.ZoznamStlpcov.Prednastaveny = 0
                    prehlad.ZoznamStlpcov.Oid = prehlad.Oid
                    prehlad.ZoznamStlpcov.StlpcePostFix = prehlad.Postfix
                End If
            End If
        End If
    End Sub

    Function PorovnajHashKod() As Boolean
        ' Returns True only when the SQL hash changed, and stores the new hash at the same time.
        ' HelperSqlHash is only filled by DajSQLCommandInternal, so that must run first.
        If HelperSqlHash = HashSql Then
            Return False
        Else
            HashSql = HelperSqlHash
            Return True
        End If
    End Function

    Public Overrides Sub Prepocet()
        MyBase.Prepocet()
        ' Only stamps the change date when the flag was set by code that edited the collections.
        If ZmenenaCollection Then LogDatumZmeny = Now
    End Sub

    Private HelperSqlHash As Integer
    Private StlpcePreXML As Boolean = False
    Public Function DajSQLCommand(Optional Fake As Boolean = False) As String
        ' The order is hand-written SQL first, then the saved view, then freshly generated SQL.
        ' Fake only matters for the last case.
        If EditSQL Then Return SQLvyraz
        If SQLview Then Return SelectViewCommand()
        Return DajSQLCommandInternal(Fake)
    End Function

    Public Function DajSQLCommandInternal(ByVal Fake As Boolean) As String
        Dim s As String
        Using SqlSel As New SqlSelectHelper(oAplikaciaData)
            SqlSel.StlpcePreXML = StlpcePreXML
            Dim t As Type = DajTypTabulky()
            s = SqlSel.SQLSelect(t, Stlpce, Criteria, Fake, True, True)
            ' Hashes the helper's HashString so PorovnajHashKod can detect changes in the
            ' generated statement.
            HelperSqlHash = SqlSel.HashString.GetHashCode
            ' Tables split by year get the statement expanded over the years listed in Roky.
            If AplikaciaDataEcoSun.SpolocneAppData.JeRocna(Uow.GetClassInfo(t)) Then
                s = SqlSel.SQLSelectZaRoky(s, Roky)
            End If
        End Using
        Return s
    End Function

    Public Function DajXpView() As XpViewSun
        Dim XpView As XpViewSun = Nothing
        Using SqlSel As New SqlSelectHelper(oAplikaciaData)
            SqlSel.StlpcePreXML = StlpcePreXML
            Dim t As Type = DajTypTabulky()
            ' Same inputs as the SQL generation, but this returns an XPO view instead of SQL text.
            XpView = SqlSel.GetXpView(t, Stlpce, Criteria, True)
        End Using
        Return XpView
    End Function

    Public Function DropViewCommand() As String
        Dim SQLCommandString As String = SqlDataHelper.GetDropView(oAplikaciaData, ViewName)
        Return SQLCommandString
    End Function

    Public Function CreateViewCommand() As String
        Dim SQLCommandString As String = SqlDataHelper.GetCreateView(oAplikaciaData, ViewName, DajSQLCommandInternal(False))
        Return SQLCommandString
    End Function

    Public Function SelectViewCommand() As String
        Dim SQLCommandString As String = SqlDataHelper.GetSelectView(oAplikaciaData, ViewName)
        Return SQLCommandString
    End Function


    Public Sub VykonajCreateView()
        ' Margins are recalculated before the view is rebuilt, so the view reads current values.
        If Typ = eBiPrehladTyp.Oasis2 AndAlso ParCheck3 Then NapocitajMarzeNorritec()

        Try
            ' Errors from the drop are swallowed, so a view that does not exist yet does not stop
            ' creation.
            Uow.ExecuteNonQuery(DropViewCommand)
        Catch ex As Exception
        End Try
        ' The view is always built from generated SQL, ignoring EditSQL and SQLview, which also
        ' refreshes HelperSqlHash.
        Dim res As Integer = Uow.ExecuteNonQuery(CreateViewCommand)
    End Sub

    Public Sub NapocitajMarzeNorritec()
        ' Items are filtered by date only, both bounds inclusive. ParDatum2 and ParDatum3 must
        ' therefore be set.
        Dim listMarza As List(Of tSaldoPol) = (From sp In New XPQuery(Of tSaldoPol)(Uow) Where sp.Datum >= ParDatum2.Date And sp.Datum <= ParDatum3.Date Select sp).ToList
        Dim Pocet As Integer = listMarza.Count
        AplikaciaWin.SplashInit(Pocet, My.Resources.Resources.BiNapocitanieMarzeNorritec, String.Empty, String.Empty, True, False)
        Dim beh As Integer = 1
        For Each sp As tSaldoPol In listMarza
            AplikaciaWin.SplashUpdate(String.Format(My.Resources.Resources.BiPolozkaNorritec, sp.Saldo?.CisloDokladu), String.Empty, beh, False)
            ' Only receivables are processed. Skipped items do not advance beh, so progress and
            ' commits count processed items only.
            If sp.Saldo?.Typ <> eTypNorritec.Pohľadávky Then Continue For
            Dim d As tDoklad = sp.Saldo?.Doklad
            If Not d Is Nothing Then
                If TypeOf d Is tDokladFS Then
                    With CType(d, tDokladFS)
                        ' The margin is copied only from FS documents with Tpoh VE that have the
                        ' FA flag set.
                        If .Tpoh = eTpoh.VE AndAlso .FA Then
                            sp.Saldo.MarzaDokladu = .MarzaFA
                        End If
                    End With
                End If
            End If
            ' Commits after every tenth processed item. Changes made after the last multiple of
            ' ten stay pending in Uow.
            If beh Mod 10 = 0 Then
                Uow.CommitChanges()
            End If
            beh += 1
        Next
        AplikaciaWin.SplashClose(False)
    End Sub

    Public Function DajSQLCommandFake() As String
        Return DajSQLCommand(True)
    End Function

    Public Function RawDataTable() As DataTable
        Dim rawData As RawDataHelper = GetRawEditData()
        ' The returned table is named after Tabulka, the class name, not the database table.
        rawData.oDataTable.TableName = Tabulka
        Return rawData.oDataTable
    End Function

    Private Function GetRawEditData() As RawDataHelper
        If SQLview Then
            ' With SQLview, the view is recreated before each read, so the select below sees the
            ' current definition.
            VykonajCreateView()
        End If
        Dim rawData As RawDataHelper = New RawDataHelper(oAplikaciaData, DajSQLCommand,
                                                         DajNazovTabulky, False)
        ' Sets the helper's range to all rows before the table is filled.
        rawData.rozsahVsetky = 1
        rawData.PripravDataTable()
        Return rawData
    End Function

    Public Function WriteDataTableToCSV(ByVal CSVsubor As String, Optional ByVal includeHeaders As Boolean = True, Optional ByVal separator As String = ";") As Boolean
        Dim rawData As RawDataHelper = GetRawEditData()
        rawData.WriteDataTableToCSV(CSVsubor, includeHeaders, separator)
        ' Returns True whenever the write completes. A failure surfaces as an exception, not as
        ' False.
        Return True
    End Function

    Public Function WriteDataTableToXML(ByVal XMLsubor As String, Optional ByVal includeHeaders As Boolean = True, Optional ByVal separator As String = ";") As Boolean
        ' The flag is read by SqlSelectHelper during SQL generation, including the view rebuild,
        ' so it must be set before GetRawEditData runs. It is reset afterwards so later exports
        ' use normal columns.
        StlpcePreXML = True
        Dim rawData As RawDataHelper = GetRawEditData()
        rawData.WriteDataTableToXML(XMLsubor, includeHeaders, separator)
        StlpcePreXML = False
        Return True
    End Function

    Public Function WriteDataTableToJSON(JSONsubor As String, Optional includeHeaders As Boolean = True, Optional separator As String = ";") As Boolean
        Dim rawData As RawDataHelper = GetRawEditData()
        rawData.WriteDataTableToJSON(JSONsubor, includeHeaders, separator)
        Return True
    End Function

#End Region

End Class
