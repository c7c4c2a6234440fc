' Imports a semicolon-separated file of payroll deviations and absences into the payroll period
' that is current when the form is created. The file-picker handler keeps the chosen file in fi
' and saves its folder to a per-user settings file. The Import handler first checks that an import
' type is chosen. It can then delete records already imported for that type in the current month
' and year, and feeds each line of the file to ZapisRiadku. ZapisRiadku finds the employment by
' the number in the first field and writes records according to the chosen import type. Every step
' runs through the single unit of work uow, and ZapisRiadku commits after each row it writes.
Option Strict On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Pam
''' <summary>
''' Window that holds the chosen file and the current period; its Import handler calls ZapisRiadku
''' once for every line of the file.
''' </summary>
Public Class ImportOdchylokCSV

    ''' <summary>
    ''' Settings object, stored as a per-user XML file, that remembers the folder of the last picked
    ''' CSV; Subor must be set before Nacitaj or Uloz is called.
    ''' </summary>
    Private Class NastaveniaPoslednyAdresar
        Inherits Fw.Base.Nastavenia

        ''' <summary>
        ''' Holds FileInfo.DirectoryName as saved; when read back it is used as stored, without
        ''' passing through AddBs as the other two start folders do.
        ''' </summary>
        Property PoslednyAdresar As String
    End Class

    ''' <summary>
    ''' Casts AplikaciaData to AplikaciaDataSelnerix, so it throws InvalidCastException if the
    ''' application data is of another type.
    ''' </summary>
    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            Return CType(Me.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam
        End Get
    End Property

    ''' <summary>
    ''' The field initializers below run after MyBase.New returns, so uow and the period fields read
    ''' AplikaciaData only once the base constructor has set it up.
    ''' </summary>
    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Starts empty; when it is set, it takes priority over the remembered folder as the dialog's
    ''' start folder.
    ''' </summary>
    Private DefaultAdresar As String = String.Empty
    ''' <summary>
    ''' Set by the file picker and read by the Import handler and by ZapisRiadku for the note text;
    ''' stays Nothing until a file is picked and keeps the previous pick if a later dialog is
    ''' cancelled.
    ''' </summary>
    Private fi As FileInfo = Nothing
    ''' <summary>
    ''' One unit of work shared by the deletion, the lookups and all writes; each CommitChanges
    ''' persists everything pending in it.
    ''' </summary>
    Private uow As New UnitOfWorkSelneRix(Me.AplikaciaData)
    ''' <summary>
    ''' Year and month are captured once at construction, so every deletion and import in this form
    ''' targets that period even if ROT changes afterwards.
    ''' </summary>
    Private lAktualnyRok As Integer = CType(Me.AplikaciaData.ROT.AppRok.Rok, Integer)
    Private lAktualnyMesiac As Integer = Me.AplikaciaData.ROT.Obdobie

    ''' <summary>
    ''' Fills the type lookup from enumTypImportovanehoCSV; the value chosen there drives both the
    ''' deletion filter and the branch taken in ZapisRiadku.
    ''' </summary>
    Private Sub ImportOdchylokCSV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BEnumGridLookUpEditTypCSV.SetParams(Nothing, Nothing, GetType(enumTypImportovanehoCSV), False)
    End Sub

    ''' <summary>
    ''' Lets the user pick one CSV file, remembers it in fi and shows its name in the editor; the
    ''' file itself is read only when Import is clicked.
    ''' </summary>
    Private Sub BButtonEditImportovanySubor_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditImportovanySubor.ButtonClick
        Dim openCSV As New OpenFileDialog
        Dim lMenoSuboru As String
        Dim lMenaTemplate As String
        Dim lSettingsVyberuCSV As New NastaveniaPoslednyAdresar
        ' The settings file lives in the current login's settings folder, so each user keeps their
        ' own last folder.
        lSettingsVyberuCSV.Subor = Path.Combine(AplikaciaData.Cesty.SettingsUzivatel(AplikaciaData.AktualnyUzivatel.LoginMeno), "VyberCSV.xml")
        lSettingsVyberuCSV.Nacitaj()

        ' Start folder priority: DefaultAdresar first, then the remembered folder, then My
        ' Documents.
        If Not String.IsNullOrEmpty(Me.DefaultAdresar) Then
            lMenaTemplate = Fw.Base.Retazce.AddBs(Me.DefaultAdresar)
        ElseIf Not String.IsNullOrEmpty(lSettingsVyberuCSV.PoslednyAdresar) Then
            lMenaTemplate = lSettingsVyberuCSV.PoslednyAdresar
        Else
            lMenaTemplate = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        openCSV.InitialDirectory = lMenaTemplate
        openCSV.Filter = "CSV súbor (*.csv)|*.csv"
        openCSV.FilterIndex = 1
        ' RestoreDirectory puts the process working directory back after the dialog closes; the
        ' folder is remembered through the settings file instead.
        openCSV.RestoreDirectory = True
        openCSV.Multiselect = False

        ' With Multiselect off, an OK result yields exactly one file name, so the count check
        ' passes whenever a file was chosen.
        If openCSV.ShowDialog() = DialogResult.OK Then
            Dim fileCount As Integer
            fileCount = openCSV.FileNames.Length

            If fileCount = 1 Then
                Dim myStream As Stream
                ' OpenFile opens the file read-only only to confirm that it can be opened; the
                ' stream is closed straight away.
                myStream = openCSV.OpenFile()

                If Not (myStream Is Nothing) Then
                    lMenoSuboru = openCSV.FileName
                    fi = New FileInfo(lMenoSuboru)
                    Me.BButtonEditImportovanySubor.Text = fi.Name
                    myStream.Close()
                    myStream.Dispose()
                End If
            End If

            ' Saves the folder of whichever file fi now holds, which after a cancelled dialog is
            ' still the previously picked one.
            If Not (fi Is Nothing) Then
                lSettingsVyberuCSV.PoslednyAdresar = fi.DirectoryName
                lSettingsVyberuCSV.Uloz()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Closes the form on any change of the check state, whether it is checked or unchecked.
    ''' </summary>
    Private Sub BCheckButtonKoniec_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckButtonKoniec.CheckedChanged
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the import on CheckedChanged: validate the type, optionally delete earlier imports,
    ''' check the file, read it line by line, then close the form.
    ''' </summary>
    Private Sub BCheckButtonImport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckButtonImport.CheckedChanged
        Dim reader As StreamReader
        Dim lRiadok As String
        Dim lPolozky() As String
        Dim lIsfi As FileInfo
        Dim lCounterRiadkov As Integer

        ' Without a chosen import type, nothing is deleted or read.
        If Not Fw.Data.DataSpolFun.MaHodnotu(Me.BEnumGridLookUpEditTypCSV.EditValue) Then
            Fw.Win.Info.Vystraha("Chýba výber typu importováneho súboru!")
            Exit Sub
        End If

        If Me.BCheckEditZmazatUzImportovane.Checked Then
            ' The automatic type updates existing rows in place inside ZapisRiadku, so no deletion
            ' is done for it.
            If CType(Me.BEnumGridLookUpEditTypCSV.EditValue, Integer) <> CType(enumTypImportovanehoCSV.VysluchyPlatnychOliatnikovAutomaticky, Integer) Then
                ' Records are first copied into a list and deleted afterwards, so the XPCollection
                ' is not changed while it is being enumerated.
                Dim lColOdch As List(Of tPamOdchylky) = New List(Of tPamOdchylky)
                ' Matches deviations whose SposobZadania equals the numeric value of the chosen
                ' import type, in the captured month and year.
                Dim lXpcOdch As New XPCollectionSun(uow, GetType(tPamOdchylky), CriteriaOperator.Parse("SposobZadania=? And Mesiac=? And Rok=?", Me.BEnumGridLookUpEditTypCSV.EditValue, lAktualnyMesiac, lAktualnyRok))
                If Not (lXpcOdch Is Nothing) Then
                    For Each xx As tPamOdchylky In lXpcOdch
                        lColOdch.Add(xx)
                    Next
                    For Each xx As tPamOdchylky In lColOdch
                        xx.Delete()
                    Next
                    ' Commits the deletions before any row is imported.
                    uow.CommitChanges()
                End If

                Dim lColNep As List(Of tPamNepritomnost) = New List(Of tPamNepritomnost)
                ' Absences are matched on MesiacZadania and RokZadania, the entry-period fields
                ' that ZapisRiadku sets on every absence it writes.
                Dim lXpcNep As New XPCollectionSun(uow, GetType(tPamNepritomnost), CriteriaOperator.Parse("SposobZadania=? And MesiacZadania=? And RokZadania=?", Me.BEnumGridLookUpEditTypCSV.EditValue, lAktualnyMesiac, lAktualnyRok))
                If Not (lXpcNep Is Nothing) Then
                    For Each xx As tPamNepritomnost In lXpcNep
                        lColNep.Add(xx)
                    Next
                    For Each xx As tPamNepritomnost In lColNep
                        xx.Delete()
                    Next
                    uow.CommitChanges()
                End If
            End If
        End If

        ' With no file picked, the handler stops here, after any deletion has already been
        ' committed.
        If fi Is Nothing Then
            Exit Sub
        End If

        ' A fresh FileInfo checks at click time that the file still exists, since it could have
        ' moved after it was picked.
        lIsfi = New FileInfo(fi.FullName)
        If Not lIsfi.Exists Then
            Exit Sub
        End If

        reader = My.Computer.FileSystem.OpenTextFileReader(fi.FullName)

        ' Every line, including headers and blank lines, is passed on; ZapisRiadku silently drops
        ' rows whose first field is not an integer.
        Do
            lRiadok = reader.ReadLine
            lCounterRiadkov += 1
            If lRiadok IsNot Nothing Then
                ' Splits on every semicolon with no quote handling, e.g. "123;9;8;1" becomes
                ' {"123","9","8","1"}; String.Split never returns Nothing, so each line reaches
                ' ZapisRiadku.
                lPolozky = lRiadok.Split(CChar(";"))
                If Not lPolozky Is Nothing Then
                    Me.ZapisRiadku(lPolozky, CType(CType(Me.BEnumGridLookUpEditTypCSV.EditValue, Integer), enumTypImportovanehoCSV))
                End If
            Else
                Exit Do
            End If
        Loop

        ' The reader is closed and the form is closed only after the last line has been handled.
        reader.Close()

        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes one CSV row for the given import type; field 0 is always the employment number, and
    ''' rows with a non-integer number or no matching tPamPracovnyPomer are skipped.
    ''' </summary>
    Private Sub ZapisRiadku(ByVal inPolozky As String(), ByVal inDruhImportu As enumTypImportovanehoCSV)
        Dim lCislo As Integer
        If Not Integer.TryParse(inPolozky(0), lCislo) Then
            Exit Sub
        Else
            ' The employment is looked up by its Cislo within uow.
            Dim zam As tPamPracovnyPomer = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", CType(inPolozky(0), Integer)))
            If zam Is Nothing Then
                Exit Sub
            End If

            Select Case inDruhImportu
                ' Expected layout: number;code;Hodnota1;Hodnota2. At least four fields are
                ' required and Hodnota1 must be non-zero, e.g. "123;9;8;" gives four fields, code
                ' "9", Hodnota1 8 and Hodnota2 0.
                Case enumTypImportovanehoCSV.VysluchyPlatnychOliatnikov
                    If inPolozky.Count < 4 Then
                        Exit Sub
                    ElseIf String.IsNullOrEmpty(inPolozky(2)) Then
                        Exit Sub
                    ElseIf CType(inPolozky(2), Decimal) = 0 Then
                        Exit Sub
                    Else
                        Dim lNepritomnost As tPamNepritomnost = Nothing
                        Dim lOdchylka As tPamOdchylky = Nothing

                        Dim lHodnota1 As Decimal = CType(inPolozky(2), Decimal)
                        Dim lHodnota2 As Decimal = 0
                        ' An empty fourth field leaves Hodnota2 at 0.
                        If Not String.IsNullOrEmpty(inPolozky(3)) Then
                            lHodnota2 = CType(inPolozky(3), Decimal)
                        End If
                        ' The note records the imported file's name on every absence created from
                        ' this row.
                        Dim lPoznamka As String = String.Format("Import zo súboru {0}", fi.Name)

                        ' Each known code maps to an absence kind and a label through
                        ' GetLMzdovaPolozkaOdchylka, with lNepritomnost passed in as Nothing. For
                        ' most pairs such as 9 and 1009, the 1000-offset code differs only by
                        ' passing True as the last argument. Codes 1002 to 1005 pass False, like
                        ' their base codes.
                        Select Case inPolozky(1)
                            Case "9"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Riadna_Dovolenka, lHodnota1, lHodnota2, zam, lNepritomnost, "Riadna dovolenka", lPoznamka, False)
                            Case "1009"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Riadna_Dovolenka, lHodnota1, lHodnota2, zam, lNepritomnost, "Riadna dovolenka", lPoznamka, True)

                            Case "10"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Zakonne_volno_platene, lHodnota1, lHodnota2, zam, lNepritomnost, "Zákonné voľno platené", lPoznamka, False)
                            Case "1010"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Zakonne_volno_platene, lHodnota1, lHodnota2, zam, lNepritomnost, "Zákonné voľno platené", lPoznamka, True)

                            Case "2", "1002"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Nemoc, lHodnota1, lHodnota2, zam, lNepritomnost, "Nemoc", lPoznamka, False)

                            Case "3", "1003"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Osetrovne, lHodnota1, lHodnota2, zam, lNepritomnost, "Ošetrovné", lPoznamka, False)
                            Case "514"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Ochorenie_Osetrovne_dni_2, lHodnota1, lHodnota2, zam, lNepritomnost, "Ošetrovné 14 dní", lPoznamka, False)
                            Case "590"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Ochorenie_Osetrovne_dni_90, lHodnota1, lHodnota2, zam, lNepritomnost, "Ošetrovné 90 dní", lPoznamka, False)
                            Case "73"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Osetrovne, lHodnota1, lHodnota2, zam, lNepritomnost, "Ošetrovné od 11 dňa", lPoznamka, False)
                            Case "4", "1004"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Pracovny_uraz, lHodnota1, lHodnota2, zam, lNepritomnost, "Nepracovný úraz", lPoznamka, False)
                            Case "5", "1005"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Nepracovny_uraz, lHodnota1, lHodnota2, zam, lNepritomnost, "Pracovný úraz", lPoznamka, False)
                            Case "6"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Materske, lHodnota1, lHodnota2, zam, lNepritomnost, "Materské", lPoznamka, False)

                            Case "16"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.PV_s_nahradou_nesledovana, lHodnota1, lHodnota2, zam, lNepritomnost, "PV s náhradou nesledované", lPoznamka, False)
                            Case "1016"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.PV_s_nahradou_nesledovana, lHodnota1, lHodnota2, zam, lNepritomnost, "PV s náhradou nesledované", lPoznamka, True)
                            Case "19"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.PV_odbory__zamestnanecke_rady, lHodnota1, lHodnota2, zam, lNepritomnost, "PV odbory, zamestnanecká Rada", lPoznamka, False)
                            Case "1019"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.PV_odbory__zamestnanecke_rady, lHodnota1, lHodnota2, zam, lNepritomnost, "PV odbory, zamestnanecká Rada", lPoznamka, True)

                            Case "17"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Pracovne_volno_bez_nahrady_NS, lHodnota1, lHodnota2, zam, lNepritomnost, "Pracovné voľno bez náhrady", lPoznamka, False)
                            Case "1017"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Pracovne_volno_bez_nahrady_NS, lHodnota1, lHodnota2, zam, lNepritomnost, "Pracovné voľno bez náhrady", lPoznamka, True)
                            Case "18"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Sprevadzanie_clena_rodiny, lHodnota1, lHodnota2, zam, lNepritomnost, "Sprevádzanie člena rodiny", lPoznamka, False)
                            Case "1018"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Sprevadzanie_clena_rodiny, lHodnota1, lHodnota2, zam, lNepritomnost, "Sprevádzanie člena rodiny", lPoznamka, True)
                            Case "1418"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Sprevadzanie_clena_rodiny, lHodnota1, lHodnota2, zam, lNepritomnost, "Sprevádzanie člena rodiny", lPoznamka, True)

                            Case "11"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Nahradne_volno_1011, lHodnota1, lHodnota2, zam, lNepritomnost, "Náhradné voľno", lPoznamka, False)
                            Case "1011"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Nahradne_volno_1011, lHodnota1, lHodnota2, zam, lNepritomnost, "Náhradné voľno", lPoznamka, True)
                            Case "12"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Skolske_volno, lHodnota1, lHodnota2, zam, lNepritomnost, "Školské voľno", lPoznamka, False)
                            Case "1012"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Skolske_volno, lHodnota1, lHodnota2, zam, lNepritomnost, "Školské voľno", lPoznamka, True)
                            Case "13"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Neplatene_volno_13, lHodnota1, lHodnota2, zam, lNepritomnost, "Neplatené voľno", lPoznamka, False)
                            Case "14"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Neplatene_volno_14, lHodnota1, lHodnota2, zam, lNepritomnost, "Neplatené voľno", lPoznamka, False)
                            Case "1014"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Neplatene_volno_14, lHodnota1, lHodnota2, zam, lNepritomnost, "Neplatené voľno", lPoznamka, True)
                            Case "15"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Absencia, lHodnota1, lHodnota2, zam, lNepritomnost, "Absencia", lPoznamka, False)
                            Case "1015"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Absencia, lHodnota1, lHodnota2, zam, lNepritomnost, "Absencia", lPoznamka, True)
                            Case "1511"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Absencia_bez_kratenia_dovolenky_17, lHodnota1, lHodnota2, zam, lNepritomnost, "Absencia bez krátenia dovolenky", lPoznamka, False)
                            Case "1512"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Absencia_kratenie_dovolenky_2_dni_18, lHodnota1, lHodnota2, zam, lNepritomnost, "Absencia krátenie dovolenky 2 dni", lPoznamka, False)

                            Case "26"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Nariadene_volno_60_zamestnavatelom, lHodnota1, lHodnota2, zam, lNepritomnost, "Nariadené voľno 60% zamestnávateľom", lPoznamka, False)
                            Case "1026"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Nariadene_volno_60_zamestnavatelom, lHodnota1, lHodnota2, zam, lNepritomnost, "Nariadené voľno 60% zamestnávateľom", lPoznamka, True)

                            Case "2026"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Nariadene_volno_60_zamestnavatelom_1980, lHodnota1, lHodnota2, zam, lNepritomnost, "Nariadené voľno 60% zamestnávateľom", lPoznamka, True)

                            Case "2036"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Nariadene_volno_60_zamestnavatelom_1980_II, lHodnota1, lHodnota2, zam, lNepritomnost, "Nariadené voľno 60% zamestnávateľom", lPoznamka, True)

                            Case "86"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Stratk, lHodnota1, lHodnota2, zam, lNepritomnost, "Štrajk", lPoznamka, False)
                            Case "1086"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Stratk, lHodnota1, lHodnota2, zam, lNepritomnost, "Štrajk", lPoznamka, True)

                            Case "211"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Nahradne_volno_bez_nahrady_211, lHodnota1, lHodnota2, zam, lNepritomnost, "Náhradné voľno bez náhrady", lPoznamka, False)

                            Case "36"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Poveternostne_vplyvy, lHodnota1, lHodnota2, zam, lNepritomnost, "Poveternostné vplyvy", lPoznamka, False)
                            Case "1036"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Poveternostne_vplyvy, lHodnota1, lHodnota2, zam, lNepritomnost, "Poveternostné vplyvy", lPoznamka, True)

                            Case "61"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Vykon_funkcie, lHodnota1, lHodnota2, zam, lNepritomnost, "Výkon funkcie", lPoznamka, False)

                            Case "72"
                                lNepritomnost = DatoveFunkciePAM.GetLMzdovaPolozkaOdchylka(uow, lAktualnyRok, lAktualnyMesiac, enumDruhNepritomnosti.Zanik_podpornej_doby, lHodnota1, lHodnota2, zam, lNepritomnost, "Zánik podporného obdobia", lPoznamka, False)

                            ' Code 27 writes nothing; the row only reaches the commit below with
                            ' nothing new from it.
                            Case "27"

                            ' Any other code is looked up as a payroll item definition by Kod;
                            ' unknown codes are skipped, and known ones become a new tPamOdchylky
                            ' tagged Import_Win_PAM.
                            Case Else
                                Dim lDefMzdovaPol As tDefiniciaMzdovaPolozka
                                lDefMzdovaPol = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", inPolozky(1)))
                                If Not lDefMzdovaPol Is Nothing Then
                                    lOdchylka = New tPamOdchylky(uow)
                                    lOdchylka.Odchylka = lDefMzdovaPol
                                    lOdchylka.PracPomer = zam
                                    With lOdchylka
                                        .Mesiac = lAktualnyMesiac
                                        .Rok = lAktualnyRok
                                        .Hodnota1 = lHodnota1
                                        .Hodnota2 = lHodnota2
                                        .GenerovanaProgramom = False
                                        .ImportWinPAM = True
                                        .ImportDochadzky = False
                                        .SposobZadania = enumSposobZadania.Import_Win_PAM
                                    End With
                                    lOdchylka.Save()
                                End If
                        End Select

                        ' Stamps the returned absence with the entry period and origin; the entry
                        ' period is what the Import handler's deletion filters on.
                        If Not (lNepritomnost Is Nothing) Then
                            lNepritomnost.MesiacZadania = lAktualnyMesiac
                            lNepritomnost.RokZadania = lAktualnyRok
                            lNepritomnost.SposobZadania = enumSposobZadania.Import_Win_PAM
                            lNepritomnost.Save()
                        End If

                        ' Commits once per row, so rows already written stay saved if a later row
                        ' throws.
                        uow.CommitChanges()
                    End If

                ' Expected layout: number;Hodnota1;Hodnota2, written to the fixed payroll item
                ' with Kod 2972. A row with Hodnota1 of 0 is skipped, and field 2 must hold a
                ' number.
                Case enumTypImportovanehoCSV.KongresProgramPestovania
                    If inPolozky.Count < 3 Then
                        Exit Sub
                    Else
                        Dim lDefMzdovaPol As tDefiniciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=2972"))
                        If Not lDefMzdovaPol Is Nothing Then
                            ' Hodnota1 is parsed twice, once for the zero check and once for the
                            ' assignment, so a bad value throws before anything is created.
                            If CType(inPolozky(1), Decimal) <> 0 Then
                                Dim lOdchylka As New tPamOdchylky(uow)
                                lOdchylka.PracPomer = zam
                                lOdchylka.Hodnota1 = CType(inPolozky(1), Decimal)
                                lOdchylka.Hodnota2 = CType(inPolozky(2), Decimal)
                                lOdchylka.Mesiac = lAktualnyMesiac
                                lOdchylka.Rok = lAktualnyRok
                                lOdchylka.Odchylka = lDefMzdovaPol
                                lOdchylka.SposobZadania = enumSposobZadania.Import_Win_PAM
                                lOdchylka.Save()
                                uow.CommitChanges()
                            End If
                        End If
                    End If

                ' Expected layout: number;value. Writes one deviation on item 313 per employment,
                ' origin, month and year, creating it on first import and overwriting Hodnota1 on
                ' later ones.
                Case enumTypImportovanehoCSV.VysluchyPlatnychOliatnikovAutomaticky
                    If inPolozky.Count < 2 Then
                        Exit Sub
                    ElseIf CType(inPolozky(1), Decimal) = 0 Then
                        Exit Sub
                    Else
                        ' Without an item definition with Kod "313", every row of this type is
                        ' skipped.
                        Dim lDefMzdovaPol As tDefiniciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", "313"))
                        If lDefMzdovaPol Is Nothing Then
                            Exit Sub
                        End If

                        ' The formatted criterion reads "PracPomer.Oid=? And Odchylka.Kod=? And
                        ' SposobZadania=? And Mesiac=? And Rok=?", matched against the
                        ' employment's Oid, "313", the automatic origin and the captured period.
                        Dim lOdchylka As tPamOdchylky = uow.FindObject(Of tPamOdchylky)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3}=? And {4}=? And {5}=? And {6}=?", "PracPomer", "Oid", "Odchylka", "Kod", "SposobZadania", "Mesiac", "Rok"), CType(zam, XPObjectBase).Oid, "313", enumSposobZadania.Vysluchy_platnych_oliatnikov_Auto, lAktualnyMesiac, lAktualnyRok))
                        ' Only a new record gets its employment, item, origin and period set; a
                        ' found one keeps them, and its Hodnota2 is left unchanged.
                        If lOdchylka Is Nothing Then
                            lOdchylka = New tPamOdchylky(uow)
                            lOdchylka.PracPomer = zam
                            lOdchylka.Odchylka = lDefMzdovaPol
                            lOdchylka.SposobZadania = enumSposobZadania.Vysluchy_platnych_oliatnikov_Auto
                            lOdchylka.Mesiac = lAktualnyMesiac
                            lOdchylka.Rok = lAktualnyRok
                        End If

                        ' Both new and existing records take the value from field 1, so importing
                        ' the same file twice leaves a single record with that value rather than
                        ' two.
                        lOdchylka.Hodnota1 = CType(inPolozky(1), Decimal)

                        ' The commit persists the new or changed deviation for this row before the
                        ' next line is read.
                        uow.CommitChanges()
                    End If
            End Select
        End If

    End Sub
End Class
End Namespace
