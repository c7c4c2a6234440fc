' Prepares XML exports. A source record and its session are chosen through one of the
' SetSourceObject overloads. InicializujParametre or InicializujParametreText then resolves the
' template folder and an output folder, picks a target name that does not clash with an existing
' file, and calls InitializeFiles or InitializeFilesText to copy the XSD and build the XMLHelper
' for the target. The source must be set before initialization, because the closing check flags a
' missing record and the session supplies the current period and year. Problems are stored as
' negative codes in ChybaPriTvorbeXML, and DajNazovChyby turns them into messages. Once the XML
' has been filled through lXml, PrelozDoCielovehoAdresare copies it to VyslednaCielovaCesta.
' Option Compare Text makes the string = comparisons here case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Imports DevExpress.DXperience.Demos
Imports DevExpress.Map
Imports DevExpress.Pdf
Imports DevExpress.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraSpellChecker
Imports System.Xml

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Public Class ExportToXML

    ''' <summary>
    ''' Final destination path that PrelozDoCielovehoAdresare copies the generated file to. The
    ''' value NeexistujeAdresar is treated as a marker that no destination folder exists, and that
    ''' check ignores letter case.
    ''' </summary>
    Public VyslednaCielovaCesta As String = String.Empty

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    Public oAplikaciaData As AplikaciaData

    ''' <summary>
    ''' Session of the source record, filled by SetSourceObject; when it is Nothing the period and
    ''' year are not read during initialization.
    ''' </summary>
    Public uow As UnitOfWorkSun
    Public originalXMLName As String
    Public originalXSDName As String
    Public targetXMLName As String
    Public targetXSDName As String
    Public showAfterCreate As Boolean
    Public MainCollection As XPCollectionSun

    Public lXml As XMLHelper
    Public sourcePanel As uPanelGrid
    Public sourceObject As XPObjectObneDor
    Public OdkialTlacim As Integer = 0
    Private lAktualnyMesiac As String
    Private lAktualnyRok As String
    Private lXmlIndex As Integer = 0
    ''' <summary>
    ''' Error code of the current export: 0 means no problem, -1 a missing template XML, -2 a target
    ''' XML that could not be prepared, -3 no source record. This class assigns only the negative
    ''' codes.
    ''' </summary>
    Public ChybaPriTvorbeXML As Integer

    ''' <summary>
    ''' Takes the first item of the collection as the source record. A Nothing or empty collection
    ''' is still stored, but uow and sourceObject keep their previous values.
    ''' </summary>
    Public Sub SetSourceObject(ByVal lMainCollection As XPCollectionSun)
        MainCollection = lMainCollection
        If MainCollection IsNot Nothing Then
            If MainCollection.Count > 0 Then
                uow = lMainCollection.Session
                sourceObject = MainCollection(0)

            End If
        End If
    End Sub

    ''' <summary>
    ''' A Nothing argument leaves uow and sourceObject unchanged.
    ''' </summary>
    Public Sub SetSourceObject(ByVal lMainobjectXpo As XPObjectObneDor)
        If lMainobjectXpo Is Nothing Then
        Else
            uow = lMainobjectXpo.Session
            sourceObject = lMainobjectXpo
        End If
    End Sub

    Public Sub SetSourceObject(ByVal lSourcePanel As uPanelGrid)
        If lSourcePanel Is Nothing Then
        Else
            sourcePanel = lSourcePanel
            If sourcePanel IsNot Nothing Then
                ' Uses the grid's focused row as the source record and reads its session from it,
                ' so a row object must be focused when this runs.
                sourceObject = sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle)
                uow = sourceObject.Session
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets code -3 and warns when no source record has been chosen; otherwise the current code is
    ''' left as it is.
    ''' </summary>
    Public Sub SkontrolujData()
        If (sourceObject Is Nothing) Then
            Info.Vystraha(My.Resources.Pro_ExportToXML_NeexistujeZiadnyZaznamNaSpracovanieXMLSuborNebolVytvoreny)

            ChybaPriTvorbeXML = -3
        End If
    End Sub

    Public Sub InicializujParametreText(lDirectoryName As String, tempUserDirectory As String, lOriginalXMLName As String, lOriginalXSDName As String,
                                    lTargetXMLName As String, lTargetXSDName As String, lAke As Integer, Optional lNeprepisuj As Boolean = True)

        ' Templates are read from the application's default export folder, while output goes to
        ' the folder resolved below.
        Dim defaultDir As String = oAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Exporty, EnumDefDir.DefaultDir)

        ' Without an explicit base folder, the per-user directory for lDirectoryName and the
        ' logged-in user is used; otherwise lDirectoryName becomes a subfolder of the given base.
        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = oAplikaciaData.Cesty.UsersDir(lDirectoryName, False, oAplikaciaData.AktualnyUzivatel.LoginMeno)
        Else
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        End If

        ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory)


        ' Appends a counter to the whole file name, extension included, until no file of that name
        ' exists. For example, with vystup.xml and vystup.xml (1) both present, the target becomes
        ' vystup.xml (2). Only the XML name is checked; the XSD name stays as given.
        If lNeprepisuj Then
            Dim ipricitadna As Integer = 0
            Dim lTargetXMLNameZhoda = lTargetXMLName
            While My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetXMLNameZhoda))
                ipricitadna = ipricitadna + 1
                lTargetXMLNameZhoda = lTargetXMLName & " (" & ipricitadna & ")"
            End While

            If ipricitadna > 0 Then
                lTargetXMLName = lTargetXMLNameZhoda
            End If
        End If

        ' The Text variant builds the helper through InitializeFilesText, which opens it over the
        ' target with the Windows-1250 encoding.
        Call InitializeFilesText(Path.Combine(defaultDir, lOriginalXMLName), Path.Combine(defaultDir, lOriginalXSDName),
                           Path.Combine(tempUserDirectory, lTargetXMLName), Path.Combine(tempUserDirectory, lTargetXSDName), True)

        ' Runs after file setup, so a missing source record is reported even when the files were
        ' prepared.
        VykonajKontroluPreTvorbou()

    End Sub

    Public Sub InicializujParametre(lDirectoryName As String, tempUserDirectory As String, lOriginalXMLName As String, lOriginalXSDName As String,
                                    lTargetXMLName As String, lTargetXSDName As String, lAke As Integer, Optional lNeprepisuj As Boolean = True)

        Dim defaultDir As String = oAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Exporty, EnumDefDir.DefaultDir)

        If String.IsNullOrEmpty(tempUserDirectory) Then
            tempUserDirectory = oAplikaciaData.Cesty.UsersDir(lDirectoryName, False, oAplikaciaData.AktualnyUzivatel.LoginMeno)
        Else
            tempUserDirectory = Path.Combine(tempUserDirectory, lDirectoryName)
        End If

        ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(tempUserDirectory)


        If lNeprepisuj Then
            Dim ipricitadna As Integer = 0
            Dim lTargetXMLNameZhoda = lTargetXMLName
            While My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetXMLNameZhoda))
                ipricitadna = ipricitadna + 1
                lTargetXMLNameZhoda = lTargetXMLName & " (" & ipricitadna & ")"
            End While

            If ipricitadna > 0 Then
                lTargetXMLName = lTargetXMLNameZhoda
            End If
        End If

        ' Same steps as InicializujParametreText, but the target is prepared through
        ' InitializeFiles, which hands both the template and the target path to XMLHelper.
        Call InitializeFiles(Path.Combine(defaultDir, lOriginalXMLName), Path.Combine(defaultDir, lOriginalXSDName),
                           Path.Combine(tempUserDirectory, lTargetXMLName), Path.Combine(tempUserDirectory, lTargetXSDName), True)

        VykonajKontroluPreTvorbou()

    End Sub

    ''' <summary>
    ''' Checks the source record, then shows the message for whatever code is set, including codes
    ''' -1 and -2 left by the file setup.
    ''' </summary>
    Private Sub VykonajKontroluPreTvorbou()

        SkontrolujData()

        If Me.ChybaPriTvorbeXML <> 0 Then
            Dim lmessage As String = DajNazovChyby(ChybaPriTvorbeXML)
            Info.Vystraha(lmessage)
            Exit Sub
        Else

        End If


    End Sub
    ''' <summary>
    ''' Copies the template XSD next to the target only when the template exists, a target name is
    ''' given and no XSD is there yet, so an existing target XSD is never overwritten.
    ''' </summary>
    Public Sub SkopirujXsd()
        If My.Computer.FileSystem.FileExists(originalXSDName) Then
            If Not String.IsNullOrEmpty(targetXSDName) AndAlso My.Computer.FileSystem.FileExists(targetXSDName) = False Then
                My.Computer.FileSystem.CopyFile(originalXSDName, targetXSDName)
            End If
        End If
    End Sub
    Public Sub InitializeFilesText(lOriginalXMLName As String, lOriginalXSDName As String,
                               lTargetXMLName As String, lTargetXSDName As String, lShowAfterCreate As Boolean)

        originalXMLName = lOriginalXMLName
        originalXSDName = lOriginalXSDName

        ' An empty target name falls back to the template path itself.
        If String.IsNullOrEmpty(lTargetXMLName) Then
            lTargetXMLName = originalXMLName
        End If

        targetXMLName = lTargetXMLName
        targetXSDName = lTargetXSDName
        showAfterCreate = lShowAfterCreate


        Call SkopirujXsd()

        ' Without the template, the method stops with code -1 before lXml is assigned, so lXml
        ' keeps any earlier value or stays Nothing.
        If My.Computer.FileSystem.FileExists(originalXMLName) = False Then
            ChybaPriTvorbeXML = -1
            Exit Sub
        End If

        ' Builds the helper over the target path with the Windows-1250 encoding; the template file
        ' is only checked for existence here.
        lXml = New XMLHelper(targetXMLName, System.Text.Encoding.GetEncoding("Windows-1250"), 99971, 0, 0)

        Dim fInfo As FileInfo = New FileInfo(targetXMLName)
        ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(fInfo.DirectoryName)

        ' Period and year come from the session's application data and are read only when a
        ' session was set.
        If uow IsNot Nothing Then
            lAktualnyMesiac = uow.AplikaciaData.ROT.Obdobie.ToString()
            lAktualnyRok = uow.AplikaciaData.ROT.AppRok.Rok
        End If

        ' A helper without a document counts as a failure only when the target file is also
        ' absent. In that case code -2 is set and the user is asked to check the attachment
        ' folder.
        If IsNothing(lXml?.xmlDoc) Then

            If My.Computer.FileSystem.FileExists(targetXMLName) = False Then
                ChybaPriTvorbeXML = -2
                ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_ExportToXML_PresvedciteSaCiNastavenyPriecinokPrePrilohyExistujeACi)
                Exit Sub

            End If
        Else

        End If

    End Sub

    Public Sub InitializeFiles(lOriginalXMLName As String, lOriginalXSDName As String,
                               lTargetXMLName As String, lTargetXSDName As String, lShowAfterCreate As Boolean)

        originalXMLName = lOriginalXMLName
        originalXSDName = lOriginalXSDName

        If String.IsNullOrEmpty(lTargetXMLName) Then
            lTargetXMLName = originalXMLName
        End If

        targetXMLName = lTargetXMLName
        targetXSDName = lTargetXSDName
        showAfterCreate = lShowAfterCreate


        Call SkopirujXsd()

        If My.Computer.FileSystem.FileExists(originalXMLName) = False Then
            ChybaPriTvorbeXML = -1
            Exit Sub
        End If

        ' Unlike InitializeFilesText, the helper receives both the template and the target path.
        lXml = New XMLHelper(originalXMLName, targetXMLName)

        Dim fInfo As FileInfo = New FileInfo(targetXMLName)
        ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(fInfo.DirectoryName)

        If uow IsNot Nothing Then
            lAktualnyMesiac = uow.AplikaciaData.ROT.Obdobie.ToString()
            lAktualnyRok = uow.AplikaciaData.ROT.AppRok.Rok
        End If

        If IsNothing(lXml?.xmlDoc) Then

            If My.Computer.FileSystem.FileExists(targetXMLName) = False Then
                ChybaPriTvorbeXML = -2
                ObneDor.Fw.Win.Info.Vystraha(My.Resources.Pro_ExportToXML_PresvedciteSaCiNastavenyPriecinokPrePrilohyExistujeACi)
                Exit Sub

            End If
        Else

        End If
    End Sub
#Region "helper fn"
    ''' <summary>
    ''' Maps codes -1 to -3 to user messages, inserting the template or target path where needed.
    ''' Any other code, including 0, yields an empty string.
    ''' </summary>
    Public Function DajNazovChyby(lChybaPriTvorbeXML As Integer) As String
        Dim lInfoChyba As String = String.Empty

        Select Case lChybaPriTvorbeXML
            Case -1
                lInfoChyba = String.Format(My.Resources.Pro_ExportToXML_PresvedcteSaCiExistujeVzorovyXML0, originalXMLName)
            Case -2
                lInfoChyba = String.Format(My.Resources.Pro_ExportToXML_PresvedcteSaCiCielovyPriecinokPreTotoXMLExistujeA, vbCrLf, targetXMLName)
            Case -3
                lInfoChyba = My.Resources.Pro_ExportToXML_NeexistujeZiadnyZaznamNaSpracovanieXMLSuborNebolVytvoreny
        End Select

        Return lInfoChyba

    End Function

    ''' <summary>
    ''' Removes slashes, then escapes XML special characters. The ampersand is handled before the
    ''' others, so the entities added afterwards are not escaped a second time.
    ''' </summary>
    Public Function SpecZnakyDoXML(lPovodneZnaky As String) As String
        Dim lNovaHodnota As String = String.Empty

        lNovaHodnota = lPovodneZnaky
        lNovaHodnota = ChrTran(lNovaHodnota, "/", "")
        lNovaHodnota = ChrTran(lNovaHodnota, "&", "&amp;")
        lNovaHodnota = ChrTran(lNovaHodnota, "<", "&lt;")
        lNovaHodnota = ChrTran(lNovaHodnota, ">", "&gt;")
        lNovaHodnota = ChrTran(lNovaHodnota, "'", "&apos;")

        Return lNovaHodnota
    End Function

    ''' <summary>
    ''' Stores a generated file as a tPriloha attachment of the given record; the parameter shadows
    ''' the sourceObject field. The Prilohy member is reached by name through late binding, and if
    ''' the record has none, nothing is created.
    ''' </summary>
    Public Sub VytvorPrilohuZoSuboruXML(ByVal adresar As String, ByVal nazovSuboru As String, ByVal sourceObject As XPObjectObneDor)
        Dim pripojovyXML As tPriloha

        Dim pathSuboru As String = Path.Combine(adresar, nazovSuboru)

        If sourceObject Is Nothing Then
            Exit Sub
        Else
            Dim poradoveCislo As String = "0"

            If sourceObject.GetMemberValue("Prilohy") IsNot Nothing Then
                ' The attachment number is the current count plus one, so a record with 2
                ' attachments gets number 3.
                poradoveCislo = (sourceObject.GetMemberValue("Prilohy").Count + 1).ToString()

            Else
                Exit Sub

            End If

            pripojovyXML = New tPriloha(sourceObject.Session)
            pripojovyXML.Cislo = poradoveCislo
            pripojovyXML.NazovSuboru = nazovSuboru
            ' File contents, size, dates, folder and hash are all read from the file on disk, so
            ' the file must exist at this point.
            pripojovyXML.Data = ObneDor.Fw.Base.Subory.FileToByte(pathSuboru)
            Dim pripojovyInfo As New IO.FileInfo(pathSuboru)
            pripojovyXML.Pripona = pripojovyInfo.Extension
            pripojovyXML.DatumPridania = Now
            pripojovyXML.DatumUlozenia = pripojovyInfo.LastWriteTime
            pripojovyXML.PovodnaCesta = pripojovyInfo.DirectoryName
            pripojovyXML.Velkost = pripojovyInfo.Length
            pripojovyXML.HashCode = ObneDor.Fw.Base.Subory.Hash(pathSuboru)
            pripojovyXML.Popis = "XML súbor vygenerovaný automatizovane cez 'Výstupy a tlače'"
            ' The attachment is committed first, then added to the record's collection, and then
            ' the record is committed, all in the record's session.
            pripojovyXML.SaveAndCommit()

            sourceObject.GetMemberValue("Prilohy").Add(pripojovyXML)
            sourceObject.SaveAndCommit()


        End If

    End Sub

#End Region

    ''' <summary>
    ''' Returns the value rounded half away from zero and always written with two decimals and a
    ''' dot. Nothing gives 0.00. For example, 2.345 becomes 2.35, and with lZaokrPocMiest 0, 2.5
    ''' becomes 3.00. A value that CDec cannot convert raises an exception.
    ''' </summary>
    Public Function Zaokruhli(lHodnotaObj As Object, Optional ByVal lZaokrPocMiest As Integer = 2) As String
        Dim lHodnota As Decimal = Nothing
        Dim lNovyVystup As String = "0.00"

        If lHodnotaObj IsNot Nothing Then
            lHodnota = CDec(lHodnotaObj)

        End If

        lHodnota = Math.Round(lHodnota, lZaokrPocMiest, MidpointRounding.AwayFromZero)
        lNovyVystup = lHodnota.ToString("0.00")
        ' ToString follows the current culture, so a decimal comma is replaced with a dot.
        lNovyVystup = lNovyVystup.Replace(",", ".")
        Return lNovyVystup
    End Function
    ''' <summary>
    ''' Like Zaokruhli, but a value that rounds to zero gives an empty string unless vypisNulu is
    ''' True. For example, 0.004 gives an empty string and 1.005 gives 1.01.
    ''' </summary>
    Public Function ZaokruhliNuly(lHodnotaObj As Object, Optional ByVal lZaokrPocMiest As Integer = 2, Optional vypisNulu As Boolean = False) As String
        Dim lHodnota As Decimal = Nothing
        Dim lNovyVystup As String = "0.00"
        If lHodnotaObj IsNot Nothing Then
            lHodnota = CDec(lHodnotaObj)

        End If

        lHodnota = Math.Round(lHodnota, lZaokrPocMiest, MidpointRounding.AwayFromZero)

        If lHodnota = 0 And vypisNulu = False Then
            lNovyVystup = ""
        Else
            lNovyVystup = lHodnota.ToString("0.00")
            lNovyVystup = lNovyVystup.Replace(",", ".")
        End If

        Return lNovyVystup
    End Function
    ''' <summary>
    ''' Rounds to lZaokrPocMiest places, then prints without decimals; a value that is zero after
    ''' rounding gives an empty string. For example, 0.004 gives an empty string and 12.4 gives 12.
    ''' </summary>
    Public Function ZaokruhliUctZavJU(lHodnotaObj As Object, Optional ByVal lZaokrPocMiest As Integer = 2) As String
        Dim lHodnota As Decimal = Nothing
        Dim lNovyVystup As String = "0.00"

        If lHodnotaObj IsNot Nothing Then
            lHodnota = CDec(lHodnotaObj)

        End If

        lHodnota = Math.Round(lHodnota, lZaokrPocMiest, MidpointRounding.AwayFromZero)

        If lHodnota = 0 Then
            lNovyVystup = ""

        Else
            lNovyVystup = lHodnota.ToString("0")
            lNovyVystup = lNovyVystup.Replace(",", ".")
        End If
        Return lNovyVystup
    End Function
    ''' <summary>
    ''' Splits a phone number in place into an area prefix and the remaining digits. Slashes are
    ''' removed and a leading +42, 0042 or ++42 is stripped. A number starting with 02 gets a
    ''' 2-character prefix, 09 a 4-character one, anything else 3, and the rest is cut to 8
    ''' characters. For example, 02/12345678 gives prefix 02 and number 12345678, and 0905123456
    ''' gives 0905 and 123456. A number shorter than the prefix length makes Substring throw.
    ''' </summary>
    Private Sub Predvolba(ByRef in_TelCislo As String, ByRef in_TelPredvolba As String)

        If String.IsNullOrEmpty(in_TelCislo) Then
            in_TelCislo = String.Empty
            in_TelPredvolba = String.Empty
        Else
            in_TelCislo = in_TelCislo.Replace("/", String.Empty)
            Dim dlzka As Integer = 0
            If in_TelCislo.StartsWith("+42") Then
                in_TelCislo = in_TelCislo.Substring(3)
            End If

            If in_TelCislo.StartsWith("0042") Or in_TelCislo.StartsWith("++42") Then
                in_TelCislo = in_TelCislo.Substring(4)
            End If

            If in_TelCislo.StartsWith("02") Then
                dlzka = 2
            ElseIf in_TelCislo.StartsWith("09") Then
                dlzka = 4
            Else
                dlzka = 3
            End If

            in_TelPredvolba = in_TelCislo.Substring(0, dlzka)
            in_TelCislo = in_TelCislo.Substring(dlzka)
            If in_TelCislo.Length > 8 Then
                in_TelCislo = in_TelCislo.Substring(0, 8)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Delegates to the helper, so initialization must have created lXml first.
    ''' </summary>
    Public Sub otvorTargetXml()

        lXml.otvorTargetXml()
    End Sub

    Public Function DajCielovySuborNazovXML() As String
        Return lXml.DajCielovySuborNazovXML()
    End Function

    ''' <summary>
    ''' Copies the generated XML to VyslednaCielovaCesta, first deleting any file already there,
    ''' because CopyFile without overwrite fails on an existing destination. A delete or copy error
    ''' is shown and ends the method. If the generated file does not exist, nothing is copied and no
    ''' message is shown.
    ''' </summary>
    Public Sub PrelozDoCielovehoAdresare(Optional ZobrazovatUmiestnenie As Boolean = True)

        If VyslednaCielovaCesta = "NeexistujeAdresar" Then
            Info.Vystraha(My.Resources.Pro_ExportToXML_NeexistujeAdresarPreUlozenieXMLSuboru)
            Exit Sub
        End If

        If My.Computer.FileSystem.FileExists(VyslednaCielovaCesta) Then
            Try
                My.Computer.FileSystem.DeleteFile(VyslednaCielovaCesta)
            Catch ex As Exception
                Info.Zakaz(String.Format(My.Resources.Pro_ExportToXML_NeboloMozneSkopirovatSuborDoCielovehoPriecinka0, VyslednaCielovaCesta),
                           String.Format(My.Resources.Pro_ExportToXML_Chyba0, ex.Message))
                Exit Sub
            End Try
        Else

        End If

        If My.Computer.FileSystem.FileExists(DajCielovySuborNazovXML()) Then
            Try
                My.Computer.FileSystem.CopyFile(DajCielovySuborNazovXML(), VyslednaCielovaCesta)
            Catch ex As Exception
                Info.Zakaz(String.Format(My.Resources.Pro_ExportToXML_NeboloMozneSkopirovatSuborDoCielovehoPriecinka0, VyslednaCielovaCesta),
                           String.Format(My.Resources.Pro_ExportToXML_Chyba0, ex.Message))

                Exit Sub
            End Try
            ' Optionally offers to open the destination folder; shell execute on the directory
            ' path opens it in the system file browser.
            If ZobrazovatUmiestnenie Then
                If Info.Yn(String.Format(My.Resources.Pro_ExportToXML_SuborBolUlozenyAko0, VyslednaCielovaCesta),
                           My.Resources.Pro_ExportToXML_OtvoritUmiestnenieSuboru) Then
                    Dim st As IO.FileInfo = New IO.FileInfo(VyslednaCielovaCesta)

                    Dim Proc As New System.Diagnostics.Process
                    Proc.StartInfo.UseShellExecute = True
                    Proc.StartInfo.FileName = st.DirectoryName

                    Proc.Start()


                End If
            End If

        End If
    End Sub


    Public Sub PohodaPrefix()

    End Sub


End Class
