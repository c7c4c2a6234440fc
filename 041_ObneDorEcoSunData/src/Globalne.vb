' Loads and saves encrypted SMS gateway settings kept in the single global settings record,
' detects demo modules from "*.demo" files in the program folder, and attaches files to data
' records. SmsBulkGateUlozisko reads through Nacitaj or ZoZaznamu, which both decrypt in the
' private constructor; Prirad writes back in the opposite direction after a rights check.
' PridavaniePriloh builds a new attachment from a FileInfo in the target record's own session and
' adds it to that record's Prilohy collection.
Imports System.IO
Imports System.Collections.ObjectModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

''' <summary>
''' Instances come only from Nacitaj or ZoZaznamu because the constructor is private, so Hodnoty is
''' always set once at creation.
''' </summary>
Public NotInheritable Class SmsBulkGateUlozisko

    Public ReadOnly Property Hodnoty As SmsBulkGateNastavenia

    ''' <summary>
    ''' A null record gives default settings; bytes that fail to decrypt give
    ''' SmsBulkGateNastavenia.Neplatne instead of an exception, so callers can tell missing settings
    ''' from unreadable ones. Exceptions other than CryptographicException still propagate.
    ''' </summary>
    Private Sub New(pSifrovanyZaznam As Byte())
        If pSifrovanyZaznam Is Nothing Then
            Hodnoty = New SmsBulkGateNastavenia()
        Else
            Try
                Hodnoty = SmsBulkGateNastavenia.ZoZaznamu(New Encryption().Decrypt(pSifrovanyZaznam))
            Catch ex As Security.Cryptography.CryptographicException
                Hodnoty = SmsBulkGateNastavenia.Neplatne
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fetches only the encrypted column through an XPView instead of loading whole objects. Zero
    ''' rows means nothing is stored yet, one row is decrypted, and two or more rows throw because
    ''' only one global record may exist.
    ''' </summary>
    Public Shared Function Nacitaj(pADE As AplikaciaDataEcosun) As SmsBulkGateUlozisko
        Using uow As New UnitOfWorkEcoSun(pADE)
            Using obj As New XPView(uow, GetType(tNastaveniaEcoSunGlobal))
                Dim sHodnoty As String = NameOf(tNastaveniaEcoSunGlobal.SmsBulkGateZaznam)
                obj.Properties.Add(New ViewProperty(sHodnoty, SortDirection.None, sHodnoty, False, True))
                If obj.Count = 0 Then
                    Return New SmsBulkGateUlozisko(Nothing)
                ElseIf obj.Count = 1 Then
                    ' TryCast gives Nothing when the value is not a byte array, which falls back
                    ' to default settings.
                    Return New SmsBulkGateUlozisko(TryCast(obj(0)(sHodnoty), Byte()))
                Else
                    Throw New InvalidOperationException("Databáza obsahuje viac záznamov globálnych nastavení.")
                End If
            End Using
        End Using
    End Function

    Public Shared Function ZoZaznamu(pGlobalne As tNastaveniaEcoSunGlobal) As SmsBulkGateUlozisko
        Return New SmsBulkGateUlozisko(pGlobalne.SmsBulkGateZaznam)
    End Function

    ''' <summary>
    ''' Rejects a null or faulty proposal, then requires the current user to have edit access to
    ''' "HlavneNastavenia". It only sets the property on the record; the caller's unit of work must
    ''' commit it.
    ''' </summary>
    Public Shared Sub Prirad(pGlobalne As tNastaveniaEcoSunGlobal, pNavrh As SmsBulkGateNastavenia)
        If pNavrh Is Nothing OrElse pNavrh.Chybne Then
            Throw New ArgumentException("Zadajte platné nastavenie BulkGate.", NameOf(pNavrh))
        End If
        ' If the session has no AplikaciaData, the user is Nothing and the access check below
        ' throws.
        Dim oUzivatel As tUzivatel = pGlobalne.Uow.AplikaciaData?.AktualnyUzivatel
        If oUzivatel Is Nothing OrElse oUzivatel.Pristup("HlavneNastavenia") <> ePristup.K_uprave Then
            Throw New UnauthorizedAccessException("Na uloženie sú potrebné práva na úpravu nastavení aplikácie.")
        End If
        pGlobalne.SmsBulkGateZaznam = (New Encryption()).Encrypt(pNavrh.Serializuj())
    End Sub

End Class

''' <summary>
''' Each flag turns True when a matching demo file is present at construction time; the flags do not
''' change later.
''' </summary>
Public Class PovoleneModuly
    Implements IDisposable

    Public ReadOnly Property Pocet As Integer = 0

    Public ReadOnly Property Fenrevel As Boolean = False
    Public ReadOnly Property Pu As Boolean = False
    Public ReadOnly Property Ju As Boolean = False
    Public ReadOnly Property Pam As Boolean = False
    Public ReadOnly Property Esc As Boolean = False
    Public ReadOnly Property Crm As Boolean = False
    Public ReadOnly Property Vtz As Boolean = False
    Public ReadOnly Property Utz As Boolean = False
    Public ReadOnly Property Pro As Boolean = False
    Public ReadOnly Property Cmms As Boolean = False
    Private disposedValue As Boolean

    Public Sub New()

        ' Only the top level of the startup folder is searched. Pocet counts every "*.demo" file,
        ' including names that match no module.
        Dim lDemoList As ReadOnlyCollection(Of String) = FastDirectoryEnumerator.GetFiles(System.Windows.Forms.Application.StartupPath, FileIO.SearchOption.SearchTopLevelOnly, "*.demo")
        _Pocet = lDemoList.Count
        _Fenrevel = False
        _Pu = False
        _Ju = False
        _Pam = False
        _Esc = False
        _Crm = False
        _Vtz = False
        _Utz = False
        _Pro = False
        _Cmms = False

        If Pocet > 0 Then
            Dim fileInfo As System.IO.FileInfo
            For i As Integer = 0 To lDemoList.Count - 1
                fileInfo = My.Computer.FileSystem.GetFileInfo(lDemoList(i))
                ' Exists is checked again because a file may disappear between listing and
                ' reading.
                If fileInfo.Exists Then
                    ' Names are lowercased first, so "CRM.demo" also enables Crm.
                    Select Case fileInfo.Name.ToLower
                        Case "fenrevel.demo"
                            _Fenrevel = True
                        Case "pu.demo"
                            _Pu = True
                        Case "ju.demo"
                            _Ju = True
                        Case "pam.demo"
                            _Pam = True
                        Case "esc.demo"
                            _Esc = True
                        Case "crm.demo"
                            _Crm = True
                        Case "vtz.demo"
                            _Vtz = True
                        Case "utz.demo"
                            _Utz = True
                        Case "pro.demo"
                            _Pro = True
                        Case "cmms.demo"
                            _Cmms = True
                        Case Else
                    End Select
                Else
                End If
            Next
        Else
        End If


    End Sub

    ''' <summary>
    ''' Holds nothing to release; disposing only sets the flag so repeated calls do nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
            End If

            disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(disposing:=True)
        GC.SuppressFinalize(Me)
    End Sub

End Class

Public Class PridavaniePriloh
    Private oaplikaciadata As AplikaciaDataEcosun

    Public NoHash As Boolean = False  ' pri stiahnuti docu s pohony sa negeneruje HASH pre porovnanie priloh ktore su uz v DB

    Public Sub New(laplikaciadata As AplikaciaDataEcosun)
        Me.oaplikaciadata = laplikaciadata
    End Sub

    ''' <summary>
    ''' Name and description are cut to the column sizes from the data model; for example, with a
    ''' limit of 50, a 60-character name keeps its first 50 characters. The file bytes are always
    ''' read, but the hash is read only when NoHash is False.
    ''' </summary>
    Private Sub NaplnPrilohuZoSuboru(cOpenFileName As String, lPopis As String, OrigDatum As Date, JeToSablona As Boolean, oPriloha As tPrilohaBase, fInfo As IO.FileInfo, lAplikaciaData As AplikaciaData)
        oPriloha.DatumOriginalu = OrigDatum
        oPriloha.NazovSuboru = Left(fInfo.Name, lAplikaciaData.GetMaxPropertySize(GetType(tPrilohaBase), "NazovSuboru", False))
        oPriloha.Pripona = fInfo.Extension
        oPriloha.DatumPridania = Now()
        oPriloha.DatumUlozenia = fInfo.LastWriteTime
        oPriloha.PovodnaCesta = fInfo.DirectoryName  'povodna cesta k suboru
        oPriloha.Velkost = fInfo.Length
        If Not NoHash Then 'pri uprave ticketu sa to rozbija pri casti 1 pretoze po container Open sa vymazu vsetky objekty  (asi ide o to, ze sa vytvori novy container)
            ' a teda ani priloha nebude existovat a vyvoreny objekt nebude existovat   na ktory by ukazoval result.tag co sa vrati z funkcie  open  
            oPriloha.HashCode = Subory.Hash(cOpenFileName)  'podla tohoto sa detekuje ci to uz pocas docu vyvtvorenia neexistuje v systeme co sa uklada....
        End If
        oPriloha.Popis = Left(lPopis, lAplikaciaData.GetMaxPropertySize(GetType(tPrilohaBase), "Popis", False))
        oPriloha.JeSablona = JeToSablona
        oPriloha.Data = Subory.FileToByte(cOpenFileName)
    End Sub

    ''' <summary>
    ''' Does nothing unless the file exists and zaznam is set. The session is taken from zaznam, so
    ''' the attachment belongs to the same unit of work as the record, and the passed uow is
    ''' replaced. The file's CreationTime becomes the original date, and the attachment is never a
    ''' template. With noCommit the caller can add several attachments and commit once.
    ''' </summary>
    Public Function NajdiaVyrobZapis(NadpisPrilohy As String, fInfo As IO.FileInfo, zaznam As Object, uow As UnitOfWorkEcoSun, noCommit As Boolean) As Boolean
        If fInfo.Exists = True Then
            If zaznam IsNot Nothing Then
                uow = CType(CType(zaznam, ObneDor.Fw.Data.XPObjectObneDor).Session, UnitOfWorkEcoSun)
                Dim nova_priloha As New tPriloha(uow)
                NaplnPrilohuZoSuboru(fInfo.FullName, NadpisPrilohy, fInfo.CreationTime, False, nova_priloha, fInfo, oaplikaciadata)
                ' The collection is read by member name to check its type, and the attachment is
                ' added only when it is an XPCollectionSun.
                Dim prilohy As XPCollectionSun = CType(CType(zaznam, ObneDor.Fw.Data.XPObjectObneDor).GetMemberValue("Prilohy"), ObneDor.Fw.Data.XPCollectionSun)
                If prilohy IsNot Nothing Then ' nie je nothing iba ak to nie je XPcollectionAny 
                    zaznam.Prilohy.Add(nova_priloha)
                End If
                If Not noCommit Then
                    uow.CommitChanges()
                End If
            Else

            End If
        End If
    End Function
End Class


Public Class SpravaParametrovEcosun

    Public oAplikaciaData As AplikaciaData

    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

End Class

''' <summary>
''' Application-wide shared value, starting as Ziadny until something sets it.
''' </summary>
Public Class StatickeGlobalnePremenne
    Public Shared Property DemoDefaultModul As eAplikaciaTyp = eAplikaciaTyp.Ziadny
End Class
