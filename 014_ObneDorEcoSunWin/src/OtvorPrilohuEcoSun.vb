' OtvorPrilohuEcoSun extends OtvorPrilohu for a uPanelGridFile and always works from that panel's
' grid. It acts on the focused row and, for e-mail, on all selected rows. SpravSablonuMerge and
' PosliMailMergeMailom load an RTF template and run a DevExpress mail merge whose data source
' holds only the focused tPriloha, so the merge fields are filled from that record.
' PosliPrilohuMailom checks the focused row's type and hands off to one of two routines that
' follow the same steps. Each routine writes the selected attachments to temporary files, finds
' the recipient from the focused row, and then opens the CRM window or sends through MailyEcoSun.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraRichEdit
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Tato trieda vykona mailMerge pre ecoSun default sablonu,
''' aby mohol vznikat vyplneny dokument napr. protokol o fakturacii
''' </summary>
''' <remarks></remarks>
Public Class OtvorPrilohuEcoSun
    Inherits OtvorPrilohu

    ''' <summary>
    ''' Keeps the panel in the base class; every method here reads PanelGridFile.GridView, so the
    ''' panel must have its grid ready before any call.
    ''' </summary>
    Sub New(uPanelGridFile As uPanelGridFile)
        MyBase.New(uPanelGridFile)

    End Sub

    ''' <summary>
    ''' Merges the file Subor in place: the RTF is loaded, its merge fields are bound to a
    ''' one-record source, and the result is saved over the same path. The focused row is assumed to
    ''' be a tPriloha.
    ''' </summary>
    Public Overrides Sub SpravSablonuMerge(Subor As String)
        Dim Priloha As tPriloha
        Dim data As Fw.Data.XPCollectionSun
        Dim Dokument As New RichEditDocumentServer()

        Priloha = PanelGridFile.GridView.GetRow(PanelGridFile.GridView.FocusedRowHandle)
        ' The collection uses the attachment's own session and holds only this row, so the merge
        ' yields exactly one record.
        data = New Fw.Data.XPCollectionSun(Priloha.Session, GetType(tPriloha), False)
        data.Add(Priloha)
        Dokument.LoadDocument(Subor, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        Dokument.Options.MailMerge.DataSource = data
        ' ViewMergedData makes the fields show the data-source values before the document is
        ' written back over Subor.
        Dokument.Options.MailMerge.ViewMergedData = True
        Dokument.Document.SaveDocument(Subor, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        ' The base handling runs only after the merged content has been saved to Subor.
        MyBase.SpravSablonuMerge(Subor)
    End Sub

    ''' <summary>
    ''' Odosle pripojeny subor mailom. Bud obycajnym mailom cez Outlook alebo novy email cez CrmOknom
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub PosliPrilohuMailom(ByVal SkrytaKopia As Boolean, ByVal CrmOknom As Boolean)
        ' GetRow returns an Object. Its runtime type picks the routine, and any other type, or
        ' Nothing, sends nothing.
        Dim Riadok = PanelGridFile.GridView.GetRow(PanelGridFile.GridView.FocusedRowHandle)

        If TypeOf Riadok Is tPriloha Then
            PosliPrilohuMailomPriloha(SkrytaKopia, CrmOknom)
        ElseIf TypeOf Riadok Is tPrilohaRocna Then
            PosliPrilohuMailomPrilohaRocna(SkrytaKopia, CrmOknom)
        End If
    End Sub

    ''' <summary>
    ''' Odosle pripojeny subor mailom. Ak je activovane CrmOknom, tak pouzije to.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PosliPrilohuMailomPriloha(ByVal SkrytaKopia As Boolean, ByVal CrmOknom As Boolean)
        Dim Prilohas As tPriloha
        Dim Posielam As Boolean
        Dim NaKoho As String = String.Empty

        ' The focused row supplies the recipient and the record passed to the CRM window. The
        ' selected rows supply the files.
        Prilohas = PanelGridFile.GridView.GetRow(PanelGridFile.GridView.FocusedRowHandle)
        If Prilohas Is Nothing Then
            Return
        End If
        Dim Kurzor = Cursor.Current

        Dim Text = String.Empty
        Dim TempInfoSubor As List(Of System.IO.FileInfo) = New List(Of System.IO.FileInfo)
        ' The subject comes from the first selected row that yields text. For example, with a row
        ' without Popis named a.pdf followed by a row with Popis "Zmluva", Text becomes "Súbor:
        ' a.pdf" and stays that way.
        For Each row As Int32 In PanelGridFile.GridView.GetSelectedRows()
            Dim Priloha As tPriloha = PanelGridFile.GridView.GetRow(row)
            If String.IsNullOrEmpty(Text) Then
                If Not String.IsNullOrEmpty(Priloha.Popis) Then
                    Text = Priloha.Popis
                Else
                    Text = String.Format(MLString.ml_string(2375, "Súbor: {0}"), Priloha.NazovSuboru)
                End If
            End If

            ' Each attachment is written to a temporary file. A row that gives Nothing is left out
            ' of the e-mail instead of stopping the send.
            Dim infoSubor = PrilohaTempSubor(PanelGridFile.oAplikaciaData, Priloha, "")
            If Not infoSubor Is Nothing Then TempInfoSubor.Add(infoSubor)
        Next

        ' MailyEcoSun.Posli takes an array, so the list is copied into one. The CRM path passes
        ' the list itself.
        Dim SubryForEmail(TempInfoSubor.Count) As System.IO.FileInfo
        TempInfoSubor.CopyTo(SubryForEmail)
        NaKoho = HlavnyMail.NajdiHlavnyMail(Prilohas, False)

        ' The CRM path passes the found address to the CRM window even when it is empty. There is
        ' no prompt and no success or failure message.
        If CrmOknom Then
            Dim IdTickets = String.Empty
            Cursor.Current = Kurzor
            Dim Adresy As New List(Of String)
            Adresy.Add(NaKoho)
            PanelGridFile.oAplikaciaWin.SpolocneAppWin.posielanieEmailuCrmOknom(Prilohas, String.Empty, String.Empty, Adresy, TempInfoSubor, String.Empty, eMailyFormatTela.HtmlText, IdTickets)
        Else

            If String.IsNullOrEmpty(NaKoho) Then
                ' With no address found, the user is asked for one. Cancelling the dialog ends the
                ' routine without sending.
                If Not Info.ZadajText(MLString.ml_string(2376, "Odoslanie emailu"), MLString.ml_string(2157, "Adresa:"), NaKoho, "", False) Then
                    Return
                End If
            End If

            ' A dialog confirmed with an empty address also ends the routine without sending and
            ' without a warning.
            If String.IsNullOrEmpty(NaKoho) Then
                Return
            End If

            ' SkrytaKopia only moves the address from the first recipient slot to the third one.
            ' Subject, body format, the OutlookMAPI method and the files stay the same.
            If SkrytaKopia = False Then
                ' Bezna kopia emailu ---------------------------------------------
                Posielam = MailyEcoSun.Posli(NaKoho, String.Empty, String.Empty,
                                    Text,
                                    String.Empty, eMailyFormatTela.HtmlText, eMailySposobOdoslania.OutlookMAPI, SubryForEmail)
            Else
                ' Skryta kopia emailu -------------------------------------------
                Posielam = MailyEcoSun.Posli(String.Empty, String.Empty, NaKoho,
                                    Text,
                                    String.Empty, eMailyFormatTela.HtmlText, eMailySposobOdoslania.OutlookMAPI, SubryForEmail)
            End If

            ' Posli's Boolean result chooses between a warning and a notice that names the
            ' address.
            If Posielam = False Then
                Info.Vystraha(MLString.ml_string(2377, "Prílohu nie je možné odoslať!"))
            Else
                Info.Oznam(String.Format(My.Resources.Pro_OtvorPrilohuEcoSun_PrilohaBolaOdoslanaNaAdresu0, NaKoho))
            End If
            Cursor.Current = Kurzor
        End If
    End Sub

    ''' <summary>
    ''' Odosle pripojeny subor mailom. Ak je activovane CrmOknom, tak pouzije to.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PosliPrilohuMailomPrilohaRocna(ByVal SkrytaKopia As Boolean, ByVal CrmOknom As Boolean)
        ' Follows the same steps as PosliPrilohuMailomPriloha, but for tPrilohaRocna rows. The
        ' only difference is that the address comes from NajdiHlavnyMailPrilohaRocna.
        Dim Prilohas As tPrilohaRocna
        Dim Posielam As Boolean
        Dim NaKoho As String = String.Empty

        Prilohas = PanelGridFile.GridView.GetRow(PanelGridFile.GridView.FocusedRowHandle)
        If Prilohas Is Nothing Then
            Return
        End If
        Dim Kurzor = Cursor.Current

        Dim Text = String.Empty
        Dim TempInfoSubor As List(Of System.IO.FileInfo) = New List(Of System.IO.FileInfo)
        For Each row As Int32 In PanelGridFile.GridView.GetSelectedRows()
            Dim Priloha As tPrilohaRocna = PanelGridFile.GridView.GetRow(row)
            If String.IsNullOrEmpty(Text) Then
                If Not String.IsNullOrEmpty(Priloha.Popis) Then
                    Text = Priloha.Popis
                Else
                    Text = String.Format(MLString.ml_string(2375, "Súbor: {0}"), Priloha.NazovSuboru)
                End If
            End If

            Dim infoSubor = PrilohaTempSubor(PanelGridFile.oAplikaciaData, Priloha, "")
            If Not infoSubor Is Nothing Then TempInfoSubor.Add(infoSubor)
        Next

        Dim SubryForEmail(TempInfoSubor.Count) As System.IO.FileInfo
        TempInfoSubor.CopyTo(SubryForEmail)
        NaKoho = HlavnyMail.NajdiHlavnyMailPrilohaRocna(Prilohas, False)

        If CrmOknom Then
            Dim IdTickets = String.Empty
            Cursor.Current = Kurzor
            Dim Adresy As New List(Of String)
            Adresy.Add(NaKoho)
            PanelGridFile.oAplikaciaWin.SpolocneAppWin.posielanieEmailuCrmOknom(Prilohas, String.Empty, String.Empty, Adresy, TempInfoSubor, String.Empty, eMailyFormatTela.HtmlText, IdTickets)
        Else

            If String.IsNullOrEmpty(NaKoho) Then
                If Not Info.ZadajText(MLString.ml_string(2376, "Odoslanie emailu"), MLString.ml_string(2157, "Adresa:"), NaKoho, "", False) Then
                    Return
                End If
            End If

            If String.IsNullOrEmpty(NaKoho) Then
                Return
            End If

            If SkrytaKopia = False Then
                ' Bezna kopia emailu ---------------------------------------------
                Posielam = MailyEcoSun.Posli(NaKoho, String.Empty, String.Empty,
                                    Text,
                                    String.Empty, eMailyFormatTela.HtmlText, eMailySposobOdoslania.OutlookMAPI, SubryForEmail)
            Else
                ' Skryta kopia emailu -------------------------------------------
                Posielam = MailyEcoSun.Posli(String.Empty, String.Empty, NaKoho,
                                    Text,
                                    String.Empty, eMailyFormatTela.HtmlText, eMailySposobOdoslania.OutlookMAPI, SubryForEmail)
            End If

            If Posielam = False Then
                Info.Vystraha(MLString.ml_string(2377, "Prílohu nie je možné odoslať!"))
            Else
                Info.Oznam(String.Format(My.Resources.Pro_OtvorPrilohuEcoSun_PrilohaBolaOdoslanaNaAdresu0, NaKoho))
            End If
            Cursor.Current = Kurzor
        End If
    End Sub

    ''' <summary>
    ''' Sends a filled copy of a template attachment. The stored data is written to a temporary
    ''' file, merged with the focused tPriloha, saved as a second temporary file, and that merged
    ''' file is sent as the only attachment.
    ''' </summary>
    Public Overrides Sub PosliMailMergeMailom(CrmOknom As Boolean)
        Dim Priloha As tPriloha, Zoznam As String
        Dim data As Fw.Data.XPCollectionSun
        Dim Dokument As RichEditDocumentServer
        Dim DocumentInfo As FileInfo
        Dim MergeInfo As System.IO.FileInfo
        Dim Vysledok As Boolean
        Dim Kurzor = Cursor.Current

        Priloha = PanelGridFile.GridView.GetRow(PanelGridFile.GridView.FocusedRowHandle)
        If Priloha Is Nothing Then
            Return
        End If

        ' Tu je cela magia -------------------------------------------------------------------------------------------------
        data = New Fw.Data.XPCollectionSun(Priloha.Session, GetType(tPriloha), False)
        Dokument = New RichEditDocumentServer()
        ' Both paths combine Cesty.TempNewGuid with the attachment's file name, so the raw and
        ' merged files have the same Name. The subject later uses that Name.
        DocumentInfo = New System.IO.FileInfo(System.IO.Path.Combine(PanelGridFile.oAplikaciaData.Cesty.TempNewGuid, Priloha.NazovSuboru))
        MergeInfo = New System.IO.FileInfo(System.IO.Path.Combine(PanelGridFile.oAplikaciaData.Cesty.TempNewGuid, Priloha.NazovSuboru))
        Zoznam = String.Empty

        If Priloha Is Nothing Then
            Return
        End If

        ' Only attachments marked JeSablona are merged. Any other attachment stops here with a
        ' warning.
        If Not Priloha.JeSablona Then
            Info.Vystraha(MLString.ml_string(2378, "Príloha nie je zo šablóny!"))
            Return
        End If

        ' Subor zo suboru ---------------
        If Subory.StrToFile(Priloha.Data, DocumentInfo.FullName, False) = False Then
            Cursor.Current = Kurzor
            Info.Vystraha(MLString.ml_string(2379, "Prílohu nie je možné zlúčiť a odoslať!"))
            Return
        End If

        data.Add(Priloha)
        Dokument.LoadDocument(DocumentInfo.FullName, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        Dokument.Options.MailMerge.DataSource = data
        Dokument.Options.MailMerge.ViewMergedData = True
        ' The merged result goes to MergeInfo, so the raw template file at DocumentInfo stays
        ' unchanged.
        Dokument.Document.SaveDocument(MergeInfo.FullName, DevExpress.XtraRichEdit.DocumentFormat.Rtf)

        ' Unlike the attachment routines, this one ignores the dialog result, so a cancelled or
        ' empty entry still goes on to Posli.
        Zoznam = HlavnyMail.NajdiHlavnyMail(Priloha, False)
        If String.IsNullOrEmpty(Zoznam) Then
            ' Upozorni uzivatela pokial adresat nie je najdeny ------------
            Info.ZadajText(MLString.ml_string(2376, "Odoslanie emailu"), MLString.ml_string(2157, "Adresa:"), Zoznam, "", False)
        End If

        ' The configured sending method is used only when JeNovyOutlook accepts it. In every other
        ' case it becomes EmailovyKlient.
        Dim Sposob = MailyEcoSun.VratSposobOdoslania(eMailySposobOdoslania.OutlookMAPI)
        If MailySposobOdoslaniaHelper.JeNovyOutlook(Sposob) = False Then
            Sposob = eMailySposobOdoslania.EmailovyKlient
        End If
        ' The subject is "Súbor: " plus the file name, the body format is plain Text, and the
        ' merged file is the only attachment.
        Vysledok = MailyEcoSun.Posli(Zoznam, String.Empty, String.Empty, String.Format(MLString.ml_string(2375, "Súbor: {0}"), DocumentInfo.Name), String.Empty, eMailyFormatTela.Text, Sposob, New System.IO.FileInfo() {MergeInfo})
        If Vysledok = False Then
            Info.Vystraha(MLString.ml_string(2377, "Prílohu nie je možné odoslať!"))
        End If

        Cursor.Current = Kurzor
    End Sub

End Class
