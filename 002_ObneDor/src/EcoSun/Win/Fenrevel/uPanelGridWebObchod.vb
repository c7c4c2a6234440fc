' Manages the grid of web shop definitions: toolbar buttons run an export or import for the
' focused definition, write an INI file for an unattended run, or send a test HTTP request. The
' run and INI actions both take the focused record from VratWebObchod, refuse REST API
' definitions, and call DajVyber, which writes the user's card selection onto that same record.
' The run action then forwards the processing object's events to the main window's progress
' display. Option Compare Text makes every string comparison here case-insensitive, including the
' Select Case in DajVyber.
Option Compare Text

Imports System.Net
Imports DevExpress.XtraEditors
Imports Microsoft.Win32
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridWebObchod
    ''' <summary>
    ''' DirectCast throws InvalidCastException if the application data is not the EcoSun-specific
    ''' type.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return DirectCast(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Reads the focused row through the LINQ data helper when the grid is LINQ-bound, otherwise
    ''' through the focused view's focused row handle. Callers treat Nothing as no selection and
    ''' stop.
    ''' </summary>
    Private Function VratWebObchod() As Data.tWebObchod
        Dim WebZaznam As Data.tWebObchod = Nothing

        If IsLinqDatasource Then
            WebZaznam = CType(Me.Data.GetFocusedDataObject(GridView), Data.tWebObchod)
        Else
            WebZaznam = CType(GridControl.FocusedView.GetRow(DirectCast(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), Data.tWebObchod)
        End If

        Return WebZaznam
    End Function

    Private Sub SuborINI()
        Dim WebZaznam As Data.tWebObchod = VratWebObchod()
        If WebZaznam Is Nothing Then Exit Sub

        ' INI-driven automation covers only file imports and exports, so REST API definitions are
        ' rejected with a message.
        If WebZaznam.JeRestApi Then
            Info.Zakaz({"Automatizované spracovanie je určené len pre importy a exporty súborov.", "Pre API nie je toto nastavenie možné."})
            Exit Sub
        Else
            ' Passing True means a Google Merchant Center definition skips the named-list dialog
            ' and goes to the FormVyberZGridu dialog instead.
            If Not DajVyber(WebZaznam, "OK", True) Then Exit Sub

            ' The file name comes from the trimmed code. For example, a Kod of "SHOP1 " gives
            ' WebObchod_SHOP1.ini in the INI subfolder of the application directory.
            Dim Subor As String = $"WebObchod_{WebZaznam.Kod.Trim}.ini"

            Dim fi As New IO.FileInfo(IO.Path.Combine(oAplikaciaData.Cesty.Adresar, "INI", Subor))
            If Not Subory.AdresarKontrolaVytvor(fi.DirectoryName, True) Then Info.Zakaz({$"Nie je možné vytvoriť adresár: ""{fi.DirectoryName}""!"}) : Exit Sub

            ' Deleting the old file first means the existence check below reports only a file that
            ' Uloz has written.
            Subory.SuborVymaz(fi.FullName)

            Using oIniWebObchod As New IniWebObchod
                oIniWebObchod.Subor = fi.FullName
                oIniWebObchod.Typ = "WebObchod"
                oIniWebObchod.DatoveProstredie = oAplikaciaData.AktualneSDatoveProstredie.Nazov
                oIniWebObchod.Uzivatel = oAplikaciaData.AktualnyUzivatel.LoginMeno

                ' The selection that DajVyber just set on the record is saved with the code, so a
                ' later run repeats the same card choice.
                oIniWebObchod.WebObchodKody = WebZaznam.Kod
                oIniWebObchod.Vyber = WebZaznam.KartyVyber
                oIniWebObchod.VyberPopis = WebZaznam.KartyVyberPopis

                oIniWebObchod.Uloz()
            End Using

            If fi.Exists Then
                ' The command line names the file without its extension, for example "EcoSun.exe
                ' -INI WebObchod_SHOP1".
                Dim cmdLine As String = "EcoSun.exe -INI " & IO.Path.GetFileNameWithoutExtension(fi.Name)
                Info.Oznam({"INI súbor bol uložený.", fi.FullName, "", "Automatický export spustíte príkazom:", cmdLine})
            Else
                Info.Zakaz({"Nie je možné uložiť súbor!", fi.FullName})
            End If
        End If
    End Sub

    Private Sub SpustitVsetko()
        Dim WebZaznam As Data.tWebObchod = VratWebObchod()
        If WebZaznam Is Nothing Then Exit Sub

        If WebZaznam.JeRestApi Then
            Info.Zakaz({"Táto definícia je určená pre REST API službu.", "Spracovanie nie je možné."})
            Exit Sub
        Else
            If Not DajVyber(WebZaznam, "Export") Then Exit Sub

            Dim WoSpracovanie As New WebObchodSpracovanie(ADE)

            ' Handlers are attached only for the duration of SpracujWebObchod, which routes its
            ' start, progress, import and end events to this panel.
            AddHandler WoSpracovanie.PriebehImp, AddressOf InformujPriImporte
            AddHandler WoSpracovanie.Zaciatok, AddressOf WebZaciatok
            AddHandler WoSpracovanie.Priebeh, AddressOf WebPriebeh
            AddHandler WoSpracovanie.Koniec, AddressOf WebKoniec

            WoSpracovanie.SpracujWebObchod(WebZaznam)

            RemoveHandler WoSpracovanie.PriebehImp, AddressOf InformujPriImporte
            RemoveHandler WoSpracovanie.Zaciatok, AddressOf WebZaciatok
            RemoveHandler WoSpracovanie.Priebeh, AddressOf WebPriebeh
            RemoveHandler WoSpracovanie.Koniec, AddressOf WebKoniec

            ' Called with False after processing; InformujPriImporte calls the same routine with
            ' True while an import runs.
            Call SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)

            ' Google Merchant Center API runs show no message either way. For other types, success
            ' offers to open the communication folder, and failure shows Odpoved as an error.
            If WebZaznam.Typ <> tWebObchod.eTyp.GoogleMerchantCenterApi AndAlso Not WoSpracovanie.BolaChyba Then
                If Info.Yn({WoSpracovanie.Odpoved, "Otvoriť priečinok so súbormi?"}) Then
                    Systemove.OtvorPriecinok(WebZaznam.KomunikacnyAdresar, ProcessWindowStyle.Normal)
                End If
            Else
                If WebZaznam.Typ <> tWebObchod.eTyp.GoogleMerchantCenterApi Then Info.Zakaz({WoSpracovanie.Odpoved})
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when the user cancels. A type or processing mode outside Google Shopping
    ''' or Merchant Center with XML_CSV returns True without a dialog and leaves the record's
    ''' selection unchanged.
    ''' </summary>
    Private Function DajVyber(WebZaznam As Data.tWebObchod, TlacitkoCaption As String, Optional spusteneCezIniNamiestoManualne As Boolean = False) As Boolean
        If {tWebObchod.eTyp.GoogleShopping, tWebObchod.eTyp.GoogleMerchantCenter}.Contains(WebZaznam.Typ) AndAlso WebZaznam.TypSpracovania = tWebObchod.eTypSpracovania.XML_CSV Then
            If WebZaznam.Typ = tWebObchod.eTyp.GoogleMerchantCenter AndAlso Not spusteneCezIniNamiestoManualne Then
                ' The four fixed choices are followed by one entry for each open stock-card or
                ' catalogue grid window, labelled with the window's title and sorted. "Všetky
                ' karty" is preselected.
                Dim vyber = Info.VyberStringHodnotu("Výber kariet na export", "Spôsob výberu",
                                        {"Zmenené karty", "Katalógové karty označené X", "Skladové karty označené X", "Všetky karty"}.Concat(Application.OpenForms.Cast(Of Object).Where(Function(f) TypeOf f Is GridKartaSkladova OrElse TypeOf f Is GridKatalog).Select(Function(f) "Označené záznamy v okne " & DirectCast(f, bXtraForm).Text).ToList.OrderBy(Function(f) f)),
                                        "Všetky karty")

                If vyber.Item1 Then
                    WebZaznam.KartyVyberPopis = vyber.Item2
                    ' KartyVyberV2 gets the class name of the window whose label matches the
                    ' choice, or Nothing for a fixed choice. When a window entry is picked, no
                    ' Case matches, so KartyVyber keeps its previous value.
                    WebZaznam.KartyVyberV2 = Application.OpenForms.Cast(Of Object).Where(Function(f) (TypeOf f Is GridKartaSkladova OrElse TypeOf f Is GridKatalog) AndAlso "Označené záznamy v okne " & DirectCast(f, bXtraForm).Text = vyber.Item2).Select(Function(f) f.GetType.Name).FirstOrDefault
                    Select Case vyber.Item2
                        Case "Zmenené karty" : WebZaznam.KartyVyber = eTypVyberu.Zmenene
                        Case "Katalógové karty označené X" : WebZaznam.KartyVyber = eTypVyberu.Katalogove
                        Case "Skladové karty označené X" : WebZaznam.KartyVyber = eTypVyberu.Skladove
                        Case "Všetky karty" : WebZaznam.KartyVyber = eTypVyberu.Vsetko
                    End Select
                Else
                    ' On cancel, the selection is reset to all cards and the window name and
                    ' description are cleared before returning False.
                    WebZaznam.KartyVyber = eTypVyberu.Vsetko
                    WebZaznam.KartyVyberV2 = String.Empty
                    WebZaznam.KartyVyberPopis = String.Empty
                    Return False
                End If
            Else
                ' The dialog starts on the stock-card selection type. Two extra types are added
                ' and all four are renamed to the same labels as the list-based dialog.
                Dim f As New FormVyberZGridu(oAplikaciaWin, Me.FindForm, "Výber kariet na export", TlacitkoCaption, False, False, False, False, eTypVyberu.Skladove)
                f.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Vsetko)
                f.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Zmenene)
                f.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.Zmenene}, "Zmenené karty")
                f.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.Katalogove}, "Katalógové karty označené X")
                f.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.Skladove}, "Skladové karty označené X")
                f.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.Vsetko}, "Všetky karty")

                If WebZaznam.Typ = tWebObchod.eTyp.GoogleMerchantCenter Then
                    f.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Vsetko)
                    f.BLookUpEditTypVyberu.PremenujItem({eTypVyberu.Vsetko}, "Všetky karty")
                End If

                ' Whatever the type, the dialog opens with all cards selected.
                f.BLookUpEditTypVyberu.EditValue = eTypVyberu.Vsetko

                If f.ShowDialogSun(Me) = DialogResult.Cancel Then Return False
                ' Both the chosen type and its displayed label are stored on the record.
                WebZaznam.KartyVyber = f.BLookUpEditTypVyberu.EditValue
                WebZaznam.KartyVyberPopis = f.BLookUpEditTypVyberu.Text
            End If
        End If

        Return True
    End Function

    Private Sub InformujPriImporte(Text As String)
        Call SpolFun.WaitForStartApp(True, "Prebieha import web XML...", Text, AplikaciaWin.MainForm, Nothing, False)
    End Sub

    ''' <summary>
    ''' Start, step and end all use AktualizujProgress and differ by its fourth argument. The start
    ''' passes -1 with the total as text, each step passes the current position, and the end passes
    ''' -3.
    ''' </summary>
    Private Sub WebZaciatok(pCelkom As Integer)
        AplikaciaWin.AktualizujProgress("Generovanie webového obchodu", String.Empty, pCelkom.ToString, -1, False, False)
    End Sub

    Private Sub WebPriebeh(pText As String, pAktualny As Integer)
        AplikaciaWin.AktualizujProgress(pText, String.Empty, String.Empty, pAktualny, False, False)
    End Sub

    Private Sub WebKoniec()
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    Private Sub InicializaciaDesign()
        ' Puts the run button into the main bar at index 8, showing both caption and glyph.
        itemLink = Me.BarHlavny.ItemLinks.Insert(8, Me.BarButtonItemRunWebObch)
        itemLink.UserPaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    End Sub

    Private Sub uPanelGridWebObchod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer so that the toolbar is changed only at run time.
        If Not Systemove.IsDesignMode Then InicializaciaDesign()
    End Sub

    Private Sub BarButtonItemSpustit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSpustit.ItemClick
        SpustitVsetko()
    End Sub

    Private Sub BarButtonItemSuborINI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSuborINI.ItemClick
        SuborINI()
    End Sub

    ''' <summary>
    ''' This button and BarButtonItemSpustit both lead to the same SpustitVsetko run.
    ''' </summary>
    Private Sub BarButtonItemRunWebObch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRunWebObch.ItemClick
        SpustitVsetko()
    End Sub

    ''' <summary>
    ''' Prompts for a URL, sends a request to it, and shows either the status and body or the error
    ''' text and any error body.
    ''' </summary>
    Private Sub BarButtonItemTestEcoSunRAS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTestEcoSunRAS.ItemClick
        Dim args As New XtraInputBoxArgs
        args.Caption = "Test EcoSun.RAS"
        args.Prompt = "Request URL"
        args.DefaultButtonIndex = 0

        ' initialize a TextEdit and specify it as the input control
        Dim editor As New TextEdit
        args.Editor = editor
        ' initialize a default value to be shown in the input control
        Dim value As String = Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaWin.AplikaciaData), "TestRAS", "http://localhost/EcoSunRAS/api/1/test")
        args.DefaultResponse = value
        ' show the input box
        value = XtraInputBox.Show(args)?.ToString
        If value.IsEmpty Then Exit Sub

        ' The registry is written only after the empty-input check, so the next prompt offers the
        ' last URL used.
        Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaWin.AplikaciaData), "TestRAS", value)

        ' process the input...
        Dim request As WebRequest = WebRequest.Create(value)

        Dim sBuilder As New System.Text.StringBuilder

        Try
            Dim response As WebResponse = request.GetResponse()
            ' The status description is appended before the body. The cast assumes the URL
            ' returned an HTTP response.
            sBuilder.AppendLine(CType(response, HttpWebResponse).StatusDescription)

            ' Get the stream containing content returned by the server.  
            Dim dataStream As IO.Stream = response.GetResponseStream()
            Dim reader As New IO.StreamReader(dataStream)

            Dim responseFromServer As String = reader.ReadToEnd()
            sBuilder.AppendLine(responseFromServer)

            ' Clean up stream and the response.  
            reader.Close()
            response.Close()
        Catch ex As WebException
            sBuilder.AppendLine(ex.Message)
            ' A server error response, such as a 404 page, still carries a body, which is appended
            ' after the exception message.
            If ex.Response IsNot Nothing Then
                Dim responseStream As IO.Stream = ex.Response.GetResponseStream()
                Dim reader As New IO.StreamReader(responseStream)

                Dim responseFromServer As String = reader.ReadToEnd()
                sBuilder.AppendLine(responseFromServer)

                reader.Close()
            End If
        End Try

        XtraMessageBox.Show(sBuilder.ToString, "Výsledok")
    End Sub
End Class
End Namespace
