' Exports a document's items that have a GTIN to a semicolon-separated CSV file. The form is built
' from a panel and a document. It first loads the output path remembered for that kind of document
' and the truncate-GTIN flag from a per-user XML settings file. On OK it validates the path,
' builds the whole CSV in memory and writes it. It saves the settings only after a successful
' write, then closes. Cancel closes without saving anything.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class ExportBartenderUDI
    Inherits bXtraForm

    ''' <summary>
    ''' Settings holder that is read and written through the inherited Subor, Nacitaj and Uloz
    ''' members. It keeps one path per document kind, so each kind of document reopens with its own
    ''' last file.
    ''' </summary>
    Private Class clsZapametanieSubor
        Inherits Nastavenia

        ''' <summary>
        ''' An empty default means the edit box starts blank until a path has been saved once.
        ''' </summary>
        Private _suborVE As String = String.Empty
        Public Property SuborVE() As String
            Get
                Return _suborVE
            End Get
            Set(ByVal value As String)
                _suborVE = value
            End Set
        End Property

        Private _suborPE As String = String.Empty
        Public Property SuborPE() As String
            Get
                Return _suborPE
            End Get
            Set(ByVal value As String)
                _suborPE = value
            End Set
        End Property

        Private _suborVI As String = String.Empty
        Public Property SuborVI() As String
            Get
                Return _suborVI
            End Get
            Set(ByVal value As String)
                _suborVI = value
            End Set
        End Property

        Private _suborPI As String = String.Empty
        Public Property SuborPI() As String
            Get
                Return _suborPI
            End Get
            Set(ByVal value As String)
                _suborPI = value
            End Set
        End Property

        Private _suborINV As String = String.Empty
        Public Property SuborINV() As String
            Get
                Return _suborINV
            End Get
            Set(ByVal value As String)
                _suborINV = value
            End Set
        End Property

        ''' <summary>
        ''' A single flag shared by all document kinds, unlike the per-kind paths above.
        ''' </summary>
        Private _orezatGTIN As Boolean = False
        Public Property OrezatGTIN() As Boolean
            Get
                Return _orezatGTIN
            End Get
            Set(ByVal value As Boolean)
                _orezatGTIN = value
            End Set
        End Property
    End Class

    Private ReadOnly ADE As AplikaciaDataEcosun
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly Panel As uPanelGrid
    Private ReadOnly Doklad As tDoklad
    ''' <summary>
    ''' Not ReadOnly because NastaveniaNacitaj creates it. NastaveniaUloz needs that instance to
    ''' already exist.
    ''' </summary>
    Private UkladacCesty As clsZapametanieSubor

    ''' <summary>
    ''' Used by the designer; Panel, Doklad and UkladacCesty stay Nothing, so only the other
    ''' constructor prepares the dialog for export.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Settings are loaded last because choosing which remembered path to show depends on Doklad.
    ''' </summary>
    Public Sub New(pParentPanel As uPanelGrid, pDoklad As tDoklad)
        MyBase.New(pParentPanel.oAplikaciaWin)
        InitializeComponent()
        Panel = pParentPanel
        Doklad = pDoklad
        ADE = Doklad.AplikaciaDataEcoSun
        Uow = Doklad.Uow
        Me.Icon = Panel.FindForm().Icon
        NastaveniaNacitaj()
    End Sub

    Private Sub NastaveniaNacitaj()
        UkladacCesty = New clsZapametanieSubor()
        ' The format puts the user id before the control name, so user 7 gets
        ' hodnoty_7\BButtonEditSubor.xml under the layout folder.
        UkladacCesty.Subor = System.IO.Path.Combine(Me.LayNew.Cesta, String.Format("hodnoty_{1}\{0}.xml", BButtonEditSubor.Name, AplikaciaData.IDAktUzivatel))
        UkladacCesty.Nacitaj()

        ' Documents of any other type show an empty path.
        If TypeOf (Doklad) Is tDokladVE Then
            BButtonEditSubor.EditValue = UkladacCesty.SuborVE
        ElseIf TypeOf (Doklad) Is tDokladPE Then
            BButtonEditSubor.EditValue = UkladacCesty.SuborPE
        ElseIf TypeOf (Doklad) Is tDokladVI Then
            BButtonEditSubor.EditValue = UkladacCesty.SuborVI
        ElseIf TypeOf (Doklad) Is tDokladPI Then
            BButtonEditSubor.EditValue = UkladacCesty.SuborPI
        ElseIf TypeOf (Doklad) Is tDokladInventura Then
            BButtonEditSubor.EditValue = UkladacCesty.SuborINV
        Else
            BButtonEditSubor.EditValue = String.Empty
        End If

        BCheckEditOrezatUDI.Checked = UkladacCesty.OrezatGTIN
    End Sub

    ''' <summary>
    ''' Mirrors NastaveniaNacitaj; for an unlisted document type no path is stored, but the flag is
    ''' still saved. It runs only after validation, so EditValue is not Nothing here.
    ''' </summary>
    Private Sub NastaveniaUloz()
        If TypeOf (Doklad) Is tDokladVE Then
            UkladacCesty.SuborVE = BButtonEditSubor.EditValue.ToString()
        ElseIf TypeOf (Doklad) Is tDokladPE Then
            UkladacCesty.SuborPE = BButtonEditSubor.EditValue.ToString()
        ElseIf TypeOf (Doklad) Is tDokladVI Then
            UkladacCesty.SuborVI = BButtonEditSubor.EditValue.ToString()
        ElseIf TypeOf (Doklad) Is tDokladPI Then
            UkladacCesty.SuborPI = BButtonEditSubor.EditValue.ToString()
        ElseIf TypeOf (Doklad) Is tDokladInventura Then
            UkladacCesty.SuborINV = BButtonEditSubor.EditValue.ToString()
        End If

        UkladacCesty.OrezatGTIN = BCheckEditOrezatUDI.Checked
        UkladacCesty.Uloz()
    End Sub

    Private Function Validacia() As Boolean
        ' The null-conditional guards an edit box that was never filled; Nothing and an empty
        ' value both fail the next check.
        Dim pomStr As String = BButtonEditSubor.EditValue?.ToString()

        If String.IsNullOrEmpty(pomStr) Then
            Info.Vystraha("Súbor CSV nie je zadaný!")
            Return False
        End If

        If Not Subory.JeKorektnaCestaNazovSuboru(pomStr) Then
            Info.Vystraha("Zadaná cesta k CSV súboru nie je korektná!")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns False, keeping the dialog open, when nothing is exportable or the write fails. Rows
    ''' are concatenated into one string and written in a single call.
    ''' </summary>
    Private Function GenerovanieCSV() As Boolean
        Dim pomStr As String = String.Empty
        Dim suborInfo As System.IO.FileInfo = New System.IO.FileInfo(BButtonEditSubor.EditValue.ToString())

        For Each pom1 As tPol In Doklad.PolozkyBase
            ' Items without a stock card or catalogue entry are skipped instead of failing on the
            ' member accesses below.
            If pom1.SkladKarta?.Katalog Is Nothing Then
                Continue For
            End If

            If Not pom1.SkladKarta.Katalog.GTIN.IsEmpty() Then
                ' Only tPolFS items produce rows; other item types with a GTIN are passed over
                ' without notice.
                If (TypeOf (pom1) Is tPolFS) Then
                    pomStr = String.Format("{0}{1}", pomStr, GenerovanieCSVRiadok(pom1))
                End If
            End If
        Next

        ' No file is written when no row was produced.
        If pomStr.IsEmpty() Then
            Info.Vystraha("Žiadna skladová karta na položke dokladu nemá priradené GTIN!")
            Return False
        End If

        ' The eight header columns follow the field order written by GenerovanieCSVRiadok.
        pomStr = String.Format("GTIN;EAN;Číslo;Názov;Šarža;Exspirácia;Výroba;Dodávateľ{0}{1}", vbCrLf, pomStr)

        If Subory.StrToFile(pomStr, suborInfo.FullName, False, "") Then
            Info.Oznam(String.Format("Súbor: ""{0}"" bol vygenerovaný.", suborInfo.FullName))
            Return True
        Else
            Info.Zakaz(String.Format("Nie je možné uložiť súbor: ""{0}""!", suborInfo.FullName))
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns one CRLF-terminated row per batch, or one row when the item has none. Each row has
    ''' eight fields; the supplier is last with no trailing separator. Missing text values become
    ''' empty fields.
    ''' </summary>
    Private Function GenerovanieCSVRiadok(pPol As tPolFS) As String
        Dim pom As String = String.Empty
        Dim pomGTIN As String = pPol.SkladKarta.Katalog.GTIN.Trim()

        ' When checked, only the first 13 characters are kept, so a 14-digit value
        ' "01234567890128" becomes "0123456789012"; a shorter value is unchanged.
        pomGTIN = If(BCheckEditOrezatUDI.Checked, Microsoft.VisualBasic.Left(pomGTIN, 13), pomGTIN)

        Dim pomEAN As String = (If(Not pPol.SkladKarta.Katalog.EAN Is Nothing, pPol.SkladKarta.Katalog.EAN.Trim(), String.Empty))
        Dim pomCislo As String = (If(Not pPol.SkladKarta.Katalog.Cislo Is Nothing, pPol.SkladKarta.Katalog.Cislo.Trim(), String.Empty))
        Dim pomNazov As String = (If(Not pPol.SkladKarta.Katalog.Nazov Is Nothing, pPol.SkladKarta.Katalog.Nazov.Trim(), String.Empty))
        Dim pomSarza As String
        ' A missing main supplier or organisation anywhere in the chain yields an empty supplier
        ' column.
        Dim pomDodavatel As String = (If(pPol.SkladKarta.Katalog.HlavnyDodavatel?.Organizacia?.Nazov IsNot Nothing, pPol.SkladKarta.Katalog.HlavnyDodavatel.Organizacia.Nazov.Trim(), String.Empty))

        If pPol.Sarze.Count > 0 Then

            For Each pomSarzovanie As tPolFsSarza In pPol.Sarze

                pomSarza = If(pomSarzovanie.Sarza IsNot Nothing, pomSarzovanie.Sarza.Trim(), String.Empty)

                pom = String.Format("{0}{1};", pom, pomGTIN)                                    ' kod GTIN vrátane EAN-kódu výrobku
                pom = String.Format("{0}{1};", pom, pomEAN)                                     ' EAN
                pom = String.Format("{0}{1};", pom, pomCislo)                                   ' Číslo vrátane firma
                pom = String.Format("{0}{1};", pom, pomNazov)                                   ' Názov výrobku
                pom = String.Format("{0}{1};", pom, pomSarza)                                   ' Výrobné alebo rozpoznávacie ID
                ' Dates are written as two-digit year, month and day with no separators.
                pom = String.Format("{0}{1:yyMMdd};", pom, pomSarzovanie.Exspiracia)            ' Datum Expirácie výroby
                pom = String.Format("{0}{1:yyMMdd};", pom, pomSarzovanie.DatumVyroby)           ' Datum výroby
                pom = String.Format("{0}{1}{2}", pom, pomDodavatel, vbCrLf)
            Next
        Else
            pom = String.Format("{0}{1};", pom, pomGTIN)                                    ' kod GTIN vrátane EAN-kódu výrobku
            pom = String.Format("{0}{1};", pom, pomEAN)                                     ' EAN
            pom = String.Format("{0}{1};", pom, pomCislo)                                   ' Číslo vrátane firma
            pom = String.Format("{0}{1};", pom, pomNazov)                                   ' Názov výrobku
            pom = String.Format("{0};", pom)                                                ' Výrobné alebo rozpoznávacie ID
            pom = String.Format("{0};", pom)                                                ' Datum Expirácie výroby
            pom = String.Format("{0};", pom)                                                ' Datum výroby
            pom = String.Format("{0}{1}{2}", pom, pomDodavatel, vbCrLf)
        End If

        Return pom
    End Function

    ''' <summary>
    ''' Returns early in the designer; at run time the handler does nothing further.
    ''' </summary>
    Private Sub ExportBartenderUDI_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then
            Return
        End If
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        ' Delegates layout upgrades to the inherited reset handler.
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        ' CheckFileExists is False so a new, not yet existing file name can be chosen for the
        ' export.
        Dim dialog = New OpenFileDialog() With {.Filter = "CSV súbory (*.csv)|*.csv|Všetky súbory (*.*)|*.*", .CheckFileExists = False}

        If dialog.ShowDialog() = DialogResult.OK Then
            BButtonEditSubor.EditValue = dialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' The order is validate, then generate, then save settings, so only a path that produced a
    ''' file is remembered. DialogResult OK tells the caller the export succeeded.
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Not Validacia() Then
            Exit Sub
        End If

        If Not GenerovanieCSV() Then
            Exit Sub
        End If

        NastaveniaUloz()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving settings or setting DialogResult.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub
End Class
End Namespace
