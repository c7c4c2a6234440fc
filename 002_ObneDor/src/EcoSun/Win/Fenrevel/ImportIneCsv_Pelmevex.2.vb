' Runs a form that imports CSV files from a chosen directory, with lookups for a warehouse and for
' document types picked by an origin code passed to the constructor. The constructor stores that
' code, then InitValues binds the lookups by movement-type code, and the directory box defaults to
' a configured path plus "\out". ImportSpusti scans the directory's top level for *.csv files,
' makes sure a "Zaloha" subfolder exists, and hands each file to ImportSplatnost or ImportCSV
' depending on opravaSplatnost, collecting per-file messages and a success count. Option Compare
' Text makes comparisons such as lOdkialVECP = "CP" case-insensitive.
Option Compare Text

#Region " Imports "
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
#End Region

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneCsv_Pelmevex
    Inherits ObneDor.Fw.Win.bXtraForm

#Region " Konstruktory "
    ''' <summary>
    ''' Designer-only constructor: it skips InitValues, so the lookups stay unbound and no origin
    ''' code is set.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' odkial is the origin code ("CP", "VE", "VI" or "PE") that decides which document types
    ''' InitValues offers.
    ''' </summary>
    Public Sub New(lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, odkial As String,
                   Optional objektImportu As ObneDor.Fw.Data.XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        Me.opakovane = odkial
        lOdkialVECP = odkial
        ZatazenkyCisla = ""
        lObjektImportu = objektImportu

        ' Must run after lOdkialVECP is assigned, because InitValues reads it to choose labels,
        ' visibility and lookup filters.
        Call InitValues()
        If AplikaciaWin.MainForm IsNot Nothing Then Me.Icon = AplikaciaWin.MainForm.Icon
        ' Adr.
        Dim luow As New UnitOfWorkEcoSun(Me.AplikaciaData)
        ' Default import directory is the configured path with "\out" appended; the user can still
        ' change it before Validator checks it.
        Me.BButtonEditAdresar.Text = luow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZatazenkaCesta & "\out"

        If lOdkialVECP = "CP" Then
        Else
        End If
    End Sub
#End Region

#Region " Deklaracie "
    Private opravaSplatnost As Boolean = False
    Private _paramSkladOid As Guid
    ''' <summary>
    ''' Cached after the first non-empty read, so changing the warehouse lookup later does not
    ''' change the value returned here. A warehouse must be selected before the first read.
    ''' </summary>
    Private ReadOnly Property ParamSkladOid As Guid
        Get
            If _paramSkladOid.IsEmpty Then
                _paramSkladOid = CType(BLookUpEditSklad.EditValue, tSklad).Oid
            End If
            Return _paramSkladOid
        End Get
    End Property

    Private _paramSklad As tSklad
    ''' <summary>
    ''' The cached object belongs to the unit of work passed on the first call; later calls with
    ''' another unit of work get that same object back. If the selected Oid is not found, it falls
    ''' back to the warehouse whose Cislo is "00".
    ''' </summary>
    Private ReadOnly Property ParamSklad(luow As UnitOfWorkSun) As tSklad
        Get
            If _paramSklad Is Nothing Then
                _paramSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), ParamSkladOid))
                If _paramSklad Is Nothing Then _paramSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), "00"))
            End If
            Return _paramSklad
        End Get
    End Property
    ''' <summary>
    ''' Only true for the "VE" origin, because InitValues hides layDobropisy otherwise. For example,
    ''' with origin "VI" and the box checked, this returns False.
    ''' </summary>
    Private ReadOnly Property ParamDobropisy As Boolean
        Get
            Return BCheckEditDobropisy.Checked AndAlso layDobropisy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End Get
    End Property

    Private ReadOnly Property ParamImportV2 As Boolean
        Get
            Return BCheckEditImportV2.Checked
        End Get
    End Property
#End Region

    Private Sub InitValues()

        Dim luow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim lXpcSklady As XPCollectionSun = New XPCollectionSun(luow, GetType(tSklad))
        SpolFun.BindXpoLookup(Me.BLookUpEditSklad, NameOf(tSklad.Cislo), lXpcSklady, "Oid", New String() {NameOf(tSklad.Cislo), NameOf(tSklad.Nazov)}, Nothing, 0)

        ' The credit-note option is shown only for the "VE" origin.
        Dim lIsVE As Boolean = Me.lOdkialVECP = "VE"

        Me.layDobropisy.SetVisibility(lIsVE, lIsVE)

        ' For a price offer the domestic and EU type lookups are disabled. They are still bound
        ' below through the final Else branch, to codes 200 and 215.
        If lOdkialVECP = "CP" Then  ' Cenova ponuka
            Me.BLayoutControlItemTypDokladu.Enabled = False
            Me.BLayoutControlItemTypDokladuEU.Enabled = False
        Else
            Me.BLayoutControlItemTypDokladu.Enabled = True
            Me.BLayoutControlItemTypDokladuEU.Enabled = True
        End If

        ' Pokladna
        Me.BLayoutControlItemTypDokladuPokladna.ContentVisible = True

        ' "VI" hides the cash-register lookup content. The lookup is still bound later through the
        ' final Else branch, to code 204.
        If lOdkialVECP = "VI" Then  ' VI
            Me.BLayoutControlItemTypDokladuPokladna.ContentVisible = False
        End If

        Me.BLayoutControlItemTypDokladu.Text = "Tuzemsko"
        Me.BLayoutControlItemTypDokladuEU.Text = "Typ EÚ"

        ' ------------------------------------------------------------------------------------
        '        Typy dokladov
        ' ------------------------------------------------------------------------------------
        Dim lXpcVyberVychTyp As XPCollectionSun
        Dim lXpcVyberVychTypEU As XPCollectionSun

        ' Each origin filters document types by movement code: "PE" uses 100 and 115, "VI" uses
        ' 250 and 253, and any other code (including "CP" and "VE") uses 200 and 215.
        If lOdkialVECP = "PE" Then
            lXpcVyberVychTyp = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 100"), New SortProperty() {})
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, NameOf(tDokladTyp.Kod), lXpcVyberVychTyp, "Oid", New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)

            lXpcVyberVychTypEU = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 115"), New SortProperty() {})
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuEU, NameOf(tDokladTyp.Kod), lXpcVyberVychTypEU, "Oid", New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)

        ElseIf lOdkialVECP = "VI" Then  ' VI
            Me.BLayoutControlItemTypDokladu.Text = "VI spotreba"
            lXpcVyberVychTyp = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 250"), New SortProperty() {})
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, NameOf(tDokladTyp.Kod), lXpcVyberVychTyp, "Oid", New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)

            Me.BLayoutControlItemTypDokladuEU.Text = "VI/PI prevod"
            lXpcVyberVychTypEU = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 253"), New SortProperty() {})
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuEU, NameOf(tDokladTyp.Kod), lXpcVyberVychTypEU, "Oid", New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)
        Else  ' VE
            lXpcVyberVychTyp = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"), New SortProperty() {})
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, NameOf(tDokladTyp.Kod), lXpcVyberVychTyp, "Oid", New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)

            lXpcVyberVychTypEU = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"), New SortProperty() {})
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuEU, NameOf(tDokladTyp.Kod), lXpcVyberVychTypEU, "Oid", New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)
        End If

        ' The third lookup uses 500 for "CP", 151 for "PE" and 204 for every other origin, with
        ' the label changed to match.
        Dim lXpcVyberTypDokladuPokladna As XPCollectionSun

        If lOdkialVECP = "CP" Then  ' Cenova ponuka
            Me.BLayoutControlItemTypDokladuPokladna.Text = "Cenová ponuka"

            lXpcVyberTypDokladuPokladna = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 500"), New SortProperty() {})
        ElseIf lOdkialVECP = "PE" Then  ' Interny prijem
            Me.BLayoutControlItemTypDokladuPokladna.Text = "Interný príjem"

            lXpcVyberTypDokladuPokladna = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 151"), New SortProperty() {})
        Else  ' Pokladnicna uzaverka
            Me.BLayoutControlItemTypDokladuPokladna.Text = "Uzávierka SHOP"

            lXpcVyberTypDokladuPokladna = New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 204"), New SortProperty() {})
        End If
        SpolFun.BindXpoLookup(BLookUpEditTypDokladuPokladna, NameOf(tDokladTyp.Kod), lXpcVyberTypDokladuPokladna, "Oid", New String() {NameOf(tDokladTyp.Kod), NameOf(tDokladTyp.Nazov)}, Nothing, 0)
    End Sub
    ''' <summary>
    ''' Shows a blocking message and returns focus to the directory box when the path is empty or
    ''' does not exist. ImportSpusti does not call this itself.
    ''' </summary>
    Private Function Validator() As Boolean
        If Me.BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(Me.BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            Me.BButtonEditAdresar.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Works on pAdresar rather than the text box. It returns False as soon as the directory is
    ''' missing, the backup folder cannot be created, or no CSV exists; otherwise it returns False
    ''' if any file failed.
    ''' </summary>
    Public Function ImportSpusti(pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lUspech As Boolean = True
        Dim lTextNavrat As String = String.Empty
        Dim dirPath As System.IO.DirectoryInfo
        Dim dirPathZaloha As System.IO.DirectoryInfo

        pTextNavrat = String.Empty

        dirPath = New System.IO.DirectoryInfo(pAdresar)
        ' The backup folder sits inside the source directory. Because files are listed with
        ' TopDirectoryOnly, anything moved there is not picked up again on the next run.
        dirPathZaloha = New System.IO.DirectoryInfo(System.IO.Path.Combine(dirPath.FullName, "Zaloha"))

        ' ADR. kontrola
        If ObneDor.Fw.Base.Subory.AdresarKontrola(dirPath.FullName) = False Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", dirPath.FullName)
            Return False
        End If

        ' Zaloha
        If ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(dirPathZaloha.FullName, True) = False Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", dirPathZaloha.FullName)
            Return False
        End If

        ' Subory
        Dim lNazvySuborov() As System.IO.FileInfo = dirPath.GetFiles("*.csv", System.IO.SearchOption.TopDirectoryOnly)

        ' An empty directory is reported as an error, not as zero imported files.
        If lNazvySuborov.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne CSV súbory!", dirPath.FullName)
            Return False
        End If

        Dim lImportPocet As Integer

        For Each lSubor As System.IO.FileInfo In lNazvySuborov
            ' Reset for each file so that a failure message only ever carries that file's own
            ' text.
            lTextNavrat = String.Empty

            If opravaSplatnost Then
                If Not ImportSplatnost(lSubor, dirPath, dirPathZaloha, lTextNavrat) Then
                    ' Each failure appends its message plus a line break, and the loop keeps
                    ' going, so one bad file does not stop the rest.
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextNavrat, vbCrLf)
                    lUspech = False
                Else
                    lImportPocet += 1
                End If
            Else
                If Not ImportCSV(lSubor, dirPath, dirPathZaloha, lTextNavrat) Then
                    pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextNavrat, vbCrLf)
                    lUspech = False
                Else
                    lImportPocet += 1
                End If
            End If
        Next

        ' With 3 files and no failures, the text is vbCrLf followed by "Počet naimportovaných
        ' súborov: 3.". The Trim below strips the leading CR/LF, leaving only the count line.
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbCrLf, lImportPocet)
        ' This Trim removes only CR/LF characters at either end; line breaks between failure
        ' messages remain.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray)

        Return lUspech
    End Function

End Class
End Namespace
