' Exports a tPripad and the list of related records built for it into HTML files, along with their
' attachments, under an "HTML" folder in the ObneDor documents path. Inicializacia must run first:
' it sets Root, creates that folder and empties it. Export then loads the main record through the
' shared unit of work and builds the related list. For each entry it calls ExportCore, which picks
' a folder by level, saves attachments and generates the HTML through a grid panel and the print
' routine. Each step reports failure through the ByRef pChyba message and a False result, and the
' first failure stops the whole export.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports devEx = ObneDor.Fw.Win.Tlacac.DevExpressUtils

Public Class AldeRixExportHTML

    Private ReadOnly Property AWE As AplikaciaWinEcoSun
    Private ReadOnly Property ADE As AplikaciaDataEcosun
    ''' <summary>
    ''' Only Inicializacia assigns Root, so calling Export before it leaves Root as Nothing when
    ''' ExportCore builds paths.
    ''' </summary>
    Private ReadOnly Property Root As IO.DirectoryInfo
    ''' <summary>
    ''' A single unit of work is created in the constructor and used both for the Oid lookups and
    ''' for the collection passed to the grid.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun

    Public Sub New(pAplikaciaWin As AplikaciaWinEcoSun)
        _AWE = pAplikaciaWin
        _ADE = AWE.AplikaciaDataEcoSun
        Uow = New UnitOfWorkEcoSun(ADE)
    End Sub

    Public Function Inicializacia(ByRef pChyba As String) As Boolean

        pChyba = String.Empty

        Me._Root = New IO.DirectoryInfo(IO.Path.Combine(ADE.Cesty.MojeDokumentyObneDor, "HTML"))
        If Not Subory.AdresarKontrolaVytvor(Root.FullName, True) Then
            pChyba = String.Format(My.Resources.Pro_AldeRixExportHTML_NieJeMozneVytvoritAdresarPreExportovanieHTMLSuborov0,
                                   vbNewLine,
                                   Root.FullName)
            Return False
        End If

        ' Only the folder's contents are removed, so files from an earlier export do not mix with
        ' the new ones.
        Subory.AdresarVymazatLenObsah(Root.FullName)

        Return True
    End Function

    Public Function Export(pPripadOid As Guid, ByRef pChyba As String) As Boolean

        pChyba = String.Empty

        '-------------------------------------------------------------------------------------------
        Dim wNosicHlavny = Uow.FindObjectByOid(Of tPripad)(pPripadOid, False)
        If wNosicHlavny Is Nothing Then
            pChyba = String.Format("Neexistuje nosič s Oid = ""{0}""!", pPripadOid)
            Return False
        End If

        '-------------------------------------------------------------------------------------------
        AldeRixData.ZoznamSuvisiacich = AldeRixData.VratUplnyZoznamNosicov(New List(Of tPripad) From {wNosicHlavny}, True)

        '-------------------------------------------------------------------------------------------
        Dim wNosic As tPripad

        For Each w In AldeRixData.ZoznamSuvisiacich
            wNosic = Uow.FindObjectByOid(Of tPripad)(w.Item1, False)
            ' An Oid that the unit of work cannot find is skipped silently instead of failing the
            ' export.
            If wNosic Is Nothing Then Continue For
            ' The level must be written onto the object before ExportCore, because ExportCore
            ' reads it to choose the target folder.
            wNosic.AldeRixUroven = w.Item3
            If Not ExportCore(wNosicHlavny, wNosic, pChyba) Then Return False
        Next

        ' OK
        Return True
    End Function

    Private Function ExportCore(pNosicHlavny As tPripad, pNosic As tPripad, ByRef pChyba As String) As Boolean

        Dim wAdresar As IO.DirectoryInfo

        ' Level 0 writes straight into Root, while any other level goes into a subfolder named
        ' after the main record. For example, the main record at level 0 lands in Root, and a
        ' related record at level 1 lands in Root\<main CisloPopisKorektny>.
        If pNosic.AldeRixUroven = 0 Then
            wAdresar = New IO.DirectoryInfo(Root.FullName)
        Else
            wAdresar = New IO.DirectoryInfo(IO.Path.Combine(Root.FullName, pNosicHlavny.CisloPopisKorektny))
        End If
        If Not Subory.AdresarKontrolaVytvor(wAdresar.FullName, True) Then
            pChyba = String.Format(My.Resources.Pro_AldeRixExportHTML_NieJeMozneVytvoritAdresarPreExportovanieHTMLSuborov0,
                                   vbNewLine,
                                   wAdresar.FullName)
            Return False
        End If

        ' Export príloh
        If Not ExportUlozPrilohy(pNosic, wAdresar, pChyba) Then Return False

        ' Export formulára HTML
        If Not ExportGenerujHTML(pNosic, wAdresar, pChyba) Then Return False

        ' OK
        Return True
    End Function

    Private Function ExportUlozPrilohy(pNosic As tPripad, pAdresar As IO.DirectoryInfo, ByRef pChyba As String) As Boolean

        ' Attachments go into a further subfolder named after this record's own
        ' CisloPopisKorektny, inside the folder chosen by ExportCore.
        Dim wAdresarPrilohNosica = New IO.DirectoryInfo(IO.Path.Combine(pAdresar.FullName, pNosic.CisloPopisKorektny))
        If Not Subory.AdresarKontrolaVytvor(wAdresarPrilohNosica.FullName, True) Then
            pChyba = $"Nie je možné vytvoriť adresár pre prílohy nosiča!{vbNewLine}Adresár: {wAdresarPrilohNosica.FullName}"
            Return False
        End If

        Dim wFileInfo As IO.FileInfo

        ' When the record has no attachments, the loop does nothing, the empty folder remains and
        ' the method returns True.
        For Each wPriloha In pNosic.PrilohyAll

            If Not Retazce.JeKorektnyNazovSuboru(wAdresarPrilohNosica.FullName, True) Then
                pChyba = String.Format(My.Resources.Pro_AldeRixExportHTML_NieJeMozneUlozitPrilohuCestaObsahujeNeplatneZnaky0,
                                       vbNewLine,
                                       wAdresarPrilohNosica.FullName)
                Return False
            End If
            ' Both the folder path and the attachment name are checked before writing, and the
            ' first invalid one aborts the export with its own message.
            If Not Retazce.JeKorektnyNazovSuboru(wPriloha.NazovSuboruUnique40, False) Then
                pChyba = String.Format(My.Resources.Pro_AldeRixExportHTML_NieJeMozneUlozitPrilohuNazovSuboruObsahujeNeplatneZnaky,
                                       vbNewLine,
                                       wPriloha.NazovSuboruUnique40)
                Return False
            End If
            wFileInfo = New IO.FileInfo(IO.Path.Combine(wAdresarPrilohNosica.FullName, wPriloha.NazovSuboruUnique40))
            If Not Subory.StrToFile(wPriloha.Data, wFileInfo.FullName, False) Then
                pChyba = $"Nie je možné vytvoriť prílohu nosiča!{vbNewLine}Súbor: {wFileInfo.FullName}"
                Return False
            End If
        Next

        Return True
    End Function

    Private Function ExportGenerujHTML(pNosic As tPripad, pAdresar As IO.DirectoryInfo, ByRef pChyba As String) As Boolean

        Dim wColl As Fw.Data.XPCollectionSun
        ' The collection holds only this one record, so the grid and the export cover just this
        ' record.
        wColl = New Fw.Data.XPCollectionSun(Uow, GetType(tPripad), False)
        wColl.Add(pNosic)

        Dim wPrehlad = New uPanelGridProjekt
        wPrehlad.InitAsParent(wColl, Nothing, AWE, False, False, Nothing)
        Dim wParamPreTlacak As New paramPreTlacak
        wParamPreTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.VsetkyOkremTlacak
        wParamPreTlacak.coRobit = eTypCoTlacak.ExportDoHTML
        wParamPreTlacak.NazovSuboru = pNosic.CisloPopisKorektny
        wParamPreTlacak.Adresar = pAdresar.FullName

        Try
            AWE.SpustiTlacakCrm(AWE,
                                8507,
                                wPrehlad,
                                wParamPreTlacak,
                                True)
        Catch ex As Exception
            ' Exceptions from the print routine are not rethrown; their message becomes the error
            ' text instead.
            pChyba = ex.Message
        End Try

        ' Success depends only on pChyba being empty. This holds because Export clears it at the
        ' start and every earlier step returns before reaching this point when it sets a message.
        Return pChyba.IsEmpty
    End Function

End Class
