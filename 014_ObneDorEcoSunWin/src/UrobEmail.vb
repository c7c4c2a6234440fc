' Prepares and shows an outgoing e-mail: the constructor resolves an organisation from the object
' passed as lkomu, cleans the subject and opens a unit of work. PripravEmail then builds a tEmail
' in that unit of work, hands it to a modal EmailForm and records whether it was sent. Koniec must
' come last, since it disposes the unit of work that owns the tEmail. Each NajdiOrg overload
' follows one record type's links to an organisation, and FevaPrilohy can add ATEST attachments
' from a tDokladVE's catalogue entries, zipping them when the total is too large. Option Compare
' Text makes string = comparisons here case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports DevExpress.Compression
Imports DevExpress.Data.Filtering
Public Class UrobEmail
    Public otEmail As tEmail
    Private oaplikaciawin As AplikaciaWin
    Private organizacia As tOrganizacia
    ''' <summary>
    ''' Both are filled by the constructor through NajdiOrg; prevadzka is written only by the
    ''' tDoklad overload, so for every other lkomu it stays Nothing when EmailForm receives it.
    ''' </summary>
    Private prevadzka As tPrevadzka
    Public Event PredShowFormMail()
    Private uow As UnitOfWorkEcoSun
    Private lEmailForm As EmailForm
    Private listek As List(Of String)
    Private predmet As String
    Private telo As String
    Private Prilohy As List(Of FileInfo)
    Private formatMailu As eMailyFormatTela
    ''' <summary>
    ''' Stays False until PripravEmail copies the form's result after the dialog closes.
    ''' </summary>
    Public poslalSom As Boolean = False
    Sub New(ByVal lapwin As AplikaciaWin, ByVal lpredmet As String, ByVal ltelo As String, ByVal lkomu As Object, ByVal lListek As List(Of String), ByVal lPrilohy As List(Of FileInfo), ByVal lformatMailu As eMailyFormatTela)
        ' lkomu is typed Object, so the NajdiOrg overload is chosen from its runtime type; the
        ' result is cast to tOrganizacia, and a Nothing lkomu leaves organizacia Nothing.
        If lkomu IsNot Nothing Then organizacia = CType(NajdiOrg(lkomu), tOrganizacia)
        oaplikaciawin = lapwin
        ' The current user's mail settings are read before the caller sets a sender of its own (NastavOdosielatela) and
        ' EmailForm sends, as 041 AplikaciaDataEcosun.PosliMail reads them before each send (s22d).
        MailyEcoSun.Start(CType(lapwin.AplikaciaData, AplikaciaDataEcosun))
        listek = lListek
        ' Control characters are removed once here, so PripravEmail can copy predmet unchanged.
        predmet = IbaPovoleneZnakyPredmetu(lpredmet)
        formatMailu = lformatMailu
        telo = ltelo
        Prilohy = lPrilohy
        uow = New UnitOfWorkEcoSun(oaplikaciawin.AplikaciaData)

    End Sub
    ''' <summary>
    ''' Must follow the constructor, since it relies on uow and the stored subject, body and
    ''' attachments. ShowDialog blocks until the form closes, so poslalSom is read only after that.
    ''' </summary>
    Sub PripravEmail(ByVal textOkna As String, ByVal obj As System.Boolean, Optional DodatocnePrilohy As List(Of FileInfo) = Nothing)
        otEmail = New tEmail(uow)
        otEmail.Predmet = predmet
        otEmail.listek = listek
        otEmail.PoznamkaText = telo
        otEmail.Prilohy = Prilohy
        otEmail.formatMailu = formatMailu
        ' Extra files are added to the Prilohy field itself, so they stay in it for any later call
        ' on this instance.
        If DodatocnePrilohy IsNot Nothing Then
            Prilohy.AddRange(DodatocnePrilohy)
        End If
        lEmailForm = New EmailForm(oaplikaciawin, otEmail, organizacia, prevadzka, textOkna, obj)
        lEmailForm.ShowDialog()
        poslalSom = lEmailForm.poslalSom
    End Sub

    Private Sub FevaPrilohy()
        ' All three conditions must hold: the Feva setting of the shared application data, at
        ' least one existing attachment, and the PribalitInuPrilohu switch of the window settings.
        Dim fevaPrilohaNavrh As Boolean = CBool((CType(uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun, SpolocneAppDataEcoSun).Feva) AndAlso (Prilohy IsNot Nothing) AndAlso (Prilohy.Count > 0) AndAlso (oaplikaciawin?.SpolocneAppWin?.PribalitInuPrilohu))

        If fevaPrilohaNavrh Then
            ' 15 * 1024 * 1024 = 15,728,640, the limit the summed size is compared against.
            Dim maximalnaVelkost As Long = 15 * 1024 * 1024 'max velkost v MB x 1024 x 1024 

            ' The document is looked up by the number Retazce.IbaCisla and ToInteger derive from
            ' the first attachment's file name; if no tDokladVE has that CisloFa, nothing is
            ' added.
            Dim cisloFa As Integer = Retazce.IbaCisla(otEmail.Prilohy(0).Name).ToInteger
            Dim doklad As tDokladVE = CType(uow.FindObject(GetType(tDokladVE), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDokladVE.CisloFa)), cisloFa)), tDokladVE)
            If doklad IsNot Nothing Then
                ' Starts from the first attachment's Length and adds Velkost of each ATEST
                ' attachment over all items. Example: 10,000,000 plus two of 3,000,000 gives
                ' 16,000,000, above 15,728,640, so the zip branch runs.
                Dim zipVelkost As Long = otEmail.Prilohy(0).Length
                For Each pol As tPolFS In doklad.Polozky
                    ' A missing Katalog makes the condition Nothing, which If treats as false, so
                    ' the item is skipped; a missing Kategoria likewise skips that attachment.
                    If pol.Katalog?.Prilohy.Count > 0 Then
                        For Each prilohaNova As tPrilohaRocna In pol.Katalog.Prilohy
                            If prilohaNova.Kategoria?.Nazov.ToUpper = "ATEST" Then
                                zipVelkost = zipVelkost + prilohaNova.Velkost
                            End If
                        Next
                    End If
                Next
                If zipVelkost > maximalnaVelkost Then
                    ' All ATEST files go into one Atest.zip in the first attachment's folder,
                    ' which is then added as a single attachment.
                    Dim newAtestZip As String = Path.Combine(Prilohy(0).DirectoryName, "Atest.zip")
                    Dim arch As ZipArchive = New ZipArchive
                    For Each pol As tPolFS In doklad.Polozky
                        If pol.Katalog?.Prilohy.Count > 0 Then
                            For Each prilohaNova As tPrilohaRocna In pol.Katalog.Prilohy
                                If prilohaNova.Kategoria?.Nazov.ToUpper = "ATEST" Then
                                    ' Each file's stored data is written to a path made of
                                    ' Cesty.TempNewGuid followed by the original file name,
                                    ' because the archive takes its entries from files on disk.
                                    Dim pathTmp As String = oaplikaciawin.AplikaciaData.Cesty.TempNewGuid
                                    Dim prFile As New FileInfo(prilohaNova.NazovSuboru)
                                    Dim pathTmpFile As String = pathTmp & prFile.Name
                                    Subory.StrToFile(prilohaNova.Data, pathTmpFile)
                                    arch.AddFile(pathTmpFile)
                                End If
                            Next
                        End If
                    Next
                    ' Save must run before Dispose, and the FileInfo is built afterwards so it
                    ' refers to the finished archive.
                    arch.Save(newAtestZip)
                    arch.Dispose()
                    Dim fi As New FileInfo(newAtestZip)
                    Prilohy.Add(fi)
                Else
                    ' Under the limit, every ATEST file is written out the same way and attached
                    ' on its own.
                    For Each pol As tPolFS In doklad.Polozky
                        If pol.Katalog?.Prilohy.Count > 0 Then
                            For Each prilohaNova As tPrilohaRocna In pol.Katalog.Prilohy
                                If prilohaNova.Kategoria?.Nazov.ToUpper = "ATEST" Then
                                    Dim pathTmp As String = oaplikaciawin.AplikaciaData.Cesty.TempNewGuid
                                    Dim prFile As New FileInfo(prilohaNova.NazovSuboru)
                                    Dim pathTmpFile As String = pathTmp & prFile.Name
                                    Subory.StrToFile(prilohaNova.Data, pathTmpFile)
                                    Dim fi As New FileInfo(pathTmpFile)
                                    Prilohy.Add(fi)
                                End If
                            Next
                        End If
                    Next
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Call after PripravEmail: disposing uow ends the unit of work in which otEmail was created,
    ''' and the reference is dropped with it.
    ''' </summary>
    Sub Koniec()
        If uow IsNot Nothing Then uow.Dispose()
        If otEmail IsNot Nothing Then otEmail = Nothing
    End Sub

    ''' <summary>
    ''' Keeps only characters whose code is 32 or above, dropping control characters such as tab, CR
    ''' and LF; for example "Faktura", CR, LF, "15" becomes "Faktura15".
    ''' </summary>
    Private Function IbaPovoleneZnakyPredmetu(ByVal pText As String) As String
        Dim result As String = String.Empty
        For Each c As Char In pText.Where(Function(x) Asc(x) >= 32)
            result &= c.ToString()
        Next
        Return result
    End Function

#Region "funkcie na nahradu kvoli tomu aby sa nemuselo v tej funkcii ktora to preberie pretypovavat objekt a skusat ci dany objekt ma metodu"
    ''' <summary>
    ''' Receives objects of the base type that match no narrower overload: only a tZapocet yields
    ''' its Organizacia, anything else gives Nothing.
    ''' </summary>
    Function NajdiOrg(ByVal priloha As XPObjectObneDor) As XPObjectObneDor
        If TypeOf priloha Is tZapocet Then
            Return CType(priloha, tZapocet).Organizacia
        End If
        Return Nothing
    End Function
    Function NajdiOrg(ByVal doklad As tDoklad) As XPObjectObneDor
        ' The record must be a tDokladFenrevelShop, otherwise the cast throws. prevadzka is only set
        ' when an organisation exists.
        If CType(doklad, tDokladFenrevelShop).Organizacia Is Nothing Then Return Nothing
        prevadzka = doklad.AdresaDorucenia?.Prevadzka
        Return CType(doklad, tDokladFenrevelShop).Organizacia
    End Function
    ''' <summary>
    ''' Links are tried in a fixed order; once Pripad is set its Organizacia is returned even if
    ''' Nothing, so Uloha is consulted only when there is no Pripad.
    ''' </summary>
    Function NajdiOrg(ByVal priloha As tPriloha) As XPObjectObneDor
        If priloha.Organizacia IsNot Nothing Then
            Return priloha.Organizacia
        ElseIf priloha.Prevadzka IsNot Nothing AndAlso priloha.Prevadzka.Organizacia IsNot Nothing Then
            Return priloha.Prevadzka.Organizacia
        ElseIf priloha.Osoba?.Organizacia IsNot Nothing Then
            Return priloha.Osoba.Organizacia
        ElseIf priloha.Osoba?.Prevadzka IsNot Nothing Then
            Return priloha.Osoba.Prevadzka.Organizacia
        ElseIf priloha.Pripad IsNot Nothing Then
            Return priloha.Pripad.Organizacia
        ElseIf priloha.Uloha?.Organizacia IsNot Nothing Then
            Return priloha.Uloha.Organizacia
        ElseIf priloha.Uloha?.Pripad?.Organizacia IsNot Nothing Then
            Return priloha.Uloha?.Pripad.Organizacia
        End If
        Return Nothing
    End Function

    Function NajdiOrg(ByVal organizacia As tOrganizacia) As XPObjectObneDor
        If organizacia IsNot Nothing Then Return organizacia
        Return Nothing
    End Function

    Function NajdiOrg(ByVal prevadzka As tPrevadzka) As XPObjectObneDor
        If prevadzka.Organizacia IsNot Nothing Then Return prevadzka.Organizacia
        Return Nothing
    End Function


    ''' <summary>
    ''' Prevadzka takes precedence: if it is set, its Organizacia is returned even when Nothing, and
    ''' the tOsoba's own Organizacia is not checked.
    ''' </summary>
    Function NajdiOrg(ByVal osoba As tOsoba) As XPObjectObneDor
        If osoba.Prevadzka IsNot Nothing Then Return osoba.Prevadzka.Organizacia
        If osoba.Organizacia IsNot Nothing Then Return osoba.Organizacia
        Return Nothing
    End Function


    Function NajdiOrg(ByVal pripad As tPripad) As XPObjectObneDor
        If (pripad.Organizacia IsNot Nothing) Then Return pripad.Organizacia
        Return Nothing
    End Function

    ''' <summary>
    ''' Order: the Pripad's Organizacia first, then the tUloha's own, then the Zariadenie's.
    ''' </summary>
    Function NajdiOrg(ByVal uloha As tUloha) As XPObjectObneDor
        If uloha.Pripad?.Organizacia IsNot Nothing Then Return uloha.Pripad.Organizacia
        If uloha.Organizacia IsNot Nothing Then Return uloha.Organizacia
        If uloha.Zariadenie?.Organizacia IsNot Nothing Then Return uloha.Zariadenie.Organizacia
        Return Nothing
    End Function


    Function NajdiOrg(ByVal Zariadenie As tZariadenie) As XPObjectObneDor
        If Zariadenie.Organizacia IsNot Nothing Then Return Zariadenie.Organizacia
        Return Nothing
    End Function
    ''' <summary>
    ''' The organisation is reached only through the participant's Osoba; without one the result is
    ''' Nothing.
    ''' </summary>
    Function NajdiOrg(ByVal Ucastnik As tUcastnik) As XPObjectObneDor
        If Ucastnik.Osoba?.Organizacia IsNot Nothing Then Return Ucastnik.Osoba?.Organizacia
        Return Nothing
    End Function
    Function NajdiOrg(ByVal SuvisiacaOrganizacia As tSuvisiacaOrganizacia) As XPObjectObneDor
        If SuvisiacaOrganizacia.Organizacia IsNot Nothing Then Return SuvisiacaOrganizacia.Organizacia
        Return Nothing
    End Function

#End Region


End Class
