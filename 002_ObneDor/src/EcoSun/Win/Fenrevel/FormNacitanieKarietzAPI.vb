' Downloads catalog cards from the API and creates or updates the matching local catalog records,
' with a progress dialog, a log file and the last sync time. A click on the load button checks the
' connection setting, then ImportVsetkychKariet fetches the cards changed since the stored sync
' time and passes them to DoImportKatalogov. That method calls AktualizujKatalog once per card.
' The settings object GlobalOasis is shared by all steps: it holds the connection, and it holds
' the sync time that the date editor shows, the download reads and a successful import overwrites.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Fenrevel
Public Class FormNacitanieKarietzAPI
    Inherits ObneDor.Fw.Win.bXtraForm
    ''' <summary>
    ''' InitializeComponent must run first, because InitProperties binds a control that the designer
    ''' code creates.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        'nacitanie designeru na formular
        Me.InitializeComponent()
        Me.InitProperties()
    End Sub

    Private Sub InitProperties()
        Dim lAppData As AplikaciaDataEcosun = CType(Me.AplikaciaData, AplikaciaDataEcosun)
        ' With OnValidation, a date typed by the user is written into the setting when the editor
        ' validates. The next download then starts from that date, so moving it back fetches older
        ' cards again.
        SpolFun.BindXpoDateEdit(Me.BDateEditPoslednaSynchronizacia, "ApiPoslednaSynchronizaciaKatalogu", lAppData.Nastavenia.GlobalOasis, Nothing, DataSourceUpdateMode.OnValidation)
    End Sub

    Private Sub OnCancelClicked(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub OnNacitatClicked(sender As Object, e As EventArgs) Handles btnNacitat.Click
        ' The button stays disabled while the import runs, so a second click cannot start a
        ' parallel import; it is enabled again only when an error is reported, so the user can
        ' retry.
        Me.btnNacitat.Enabled = False
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ApiPripojenie.IsEmpty Then
            Info.Vystraha("Nie je definované pripojenie na API.")
            Exit Sub
        End If

        Dim lResult As Result = Me.ImportVsetkychKariet()
        If lResult.HaveError Then
            Info.Vystraha(lResult.ErrorMessage)
            Me.btnNacitat.Enabled = True
        ElseIf lResult.Status Then
            Me.Close()
        End If
    End Sub

    Private Function ImportVsetkychKariet() As Result
        Using lProgress As New ProgressDialog("Import všetkych kariet")
            lProgress.ShowDescription("Načítanie dát kariet z API servera.")
            Dim lApiClient As New API.ApiClient(CType(Me.AplikaciaData, AplikaciaDataEcosun))
            ' The request is filtered by the current user's Oid and the stored sync time.
            Dim lResultDownload = lApiClient.GetKatalogy(Me.AplikaciaData.AktualnyUzivatel.Oid.ToString(), CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ApiPoslednaSynchronizaciaKatalogu)
            Dim lResultVysledok = Result.Create(lResultDownload)

            If lResultVysledok.Status Then
                Dim lKartyData = lResultDownload.Data
                Dim lPocetKaret = lKartyData.Count
                Dim lPokrok As String = $"Načítaných {lPocetKaret} položiek."
                ' The count becomes the progress maximum; UpdateProgress in the loop then advances
                ' it from 1 to that count.
                lProgress.ShowProgress(lPokrok, lPocetKaret)
                lResultVysledok = Me.DoImportKatalogov(lKartyData, lProgress)
                If lResultVysledok.Status Then
                    ' The sync time moves forward only after every card was processed without an
                    ' exception, so a failed run fetches the same range again next time.
                    CType(Me.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ApiPoslednaSynchronizaciaKatalogu = DateTime.Now
                End If
            End If
            Return lResultVysledok
        End Using
    End Function

    ''' <summary>
    ''' All cards share one unit of work. Each AktualizujKatalog call commits its card, so cards
    ''' processed before an exception stay saved.
    ''' </summary>
    Private Function DoImportKatalogov(data As List(Of API.Katalog), progress As ProgressDialog) As Result
        Dim xpoDataEcosun = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim pokrok As Integer = 1
        Dim pocet As Integer = 0
        Dim irkList As New List(Of String)
        Dim fileResult As String = String.Empty
        Dim vysledok As Result
        Using logInfo As ObneDor.EcoSun.Data.IFileLogger = Logger.GetLogger(Me.AplikaciaData, "API", True, True, True, "txt", "")
            Try
                For Each katalog In data
                    Dim xrefIrz As String = katalog.Cislo
                    Dim novaKarta As Boolean = False
                    ' An existing card is found by its number; a missing one is created and
                    ' committed at once, before its fields are filled.
                    Dim karta = (From x In New XPQuery(Of tKatalog)(xpoDataEcosun) Where x.Cislo.Equals(xrefIrz)).FirstOrDefault
                    progress.UpdateProgress($"{xrefIrz} - {katalog.Nazov}", pokrok)
                    pokrok += 1
                    If karta Is Nothing Then
                        karta = New tKatalog(xpoDataEcosun) With {
                            .Cislo = katalog.Cislo
                        }
                        novaKarta = True
                        pocet += 1
                        xpoDataEcosun.CommitChanges()
                    End If
                    irkList.Add(xrefIrz)
                    AktualizujKatalog(karta, katalog, novaKarta, xpoDataEcosun)
                    If karta.MJ IsNot Nothing Then
                        ' This comparison ignores case. After the update it logs cards whose unit
                        ' code differs from the code the API sent.
                        If String.Compare(karta.MJ.Kod, katalog.MJ, True) <> 0 Then
                            logInfo.ReportInfo($"Iná hlavná MJ pre kartu {xrefIrz}: {karta.MJ.Kod} | {katalog.MJ}")
                        End If
                    End If
                Next
                vysledok = Result.Create(True)
            Catch ex As Exception
                logInfo.ReportError(ex)
                vysledok = Result.CreateWithErrorMessage(ex.Message)
            End Try
            Dim pocetKariet As Integer = data.Count()
            ' Updated cards are the total minus the new ones: 120 cards from the API with 15
            ' created gives 105 updated.
            logInfo.ReportInfo($"Počet kariet z API: {pocetKariet}, z toho novo vytvorených kariet v EcoSun: {pocet}, aktualizovaných kariet {pocetKariet - pocet}")
            ' The path is read before the logger is disposed. The file is opened in the viewer
            ' only after the Using block ends.
            fileResult = logInfo.FilePathName
        End Using
        If Not String.IsNullOrEmpty(fileResult) Then
            Using dialog = New DialogEditSubor()
                Dim suborInfo = New FileInfo(fileResult)
                If suborInfo.Exists Then
                    dialog.UkazOkno(suborInfo, 10)
                    dialog.Text = $"Prezeranie: {suborInfo.Name}"
                    dialog.ShowDialog()
                End If
            End Using
        End If

        Return vysledok
    End Function

    ''' <summary>
    ''' Copies one API card onto a local card. Related groups, tariffs and units are found, or
    ''' created, in the same unit of work, and everything is committed at the end.
    ''' </summary>
    Public Shared Sub AktualizujKatalog(katalog As tKatalog, kat As API.Katalog, ByVal novyKatalog As Boolean, uow As UnitOfWorkEcoSun)
        katalog.Nazov = kat.Nazov
        katalog.EAN = kat.EAN
#Region "Karta skupina"
        If kat.KartaSkupina IsNot Nothing Then
            ' A group matches on either its code or its name. A new group takes both from the API,
            ' and a card without a group loses its current one.
            Dim ksa = (From x In New XPQuery(Of tKartaSkupina)(uow) Where x.Skupina.Equals(kat.KartaSkupina.Kod) OrElse x.Nazov.Equals(kat.KartaSkupina.Nazov)).FirstOrDefault
            If ksa Is Nothing Then
                ksa = New tKartaSkupina(uow) With {
                    .Skupina = kat.KartaSkupina.Kod,
                    .Nazov = kat.KartaSkupina.Nazov
                }
            End If
            katalog.KartaSkupina = ksa
        Else
            katalog.KartaSkupina = Nothing
        End If
#End Region

        Dim csa = (From x In New XPQuery(Of tColnySadzobnik)(uow) Where x.Kod.Equals(kat.ColnySadzobnik)).FirstOrDefault
        If csa Is Nothing Then
            csa = New tColnySadzobnik(uow) With {
                .Kod = kat.ColnySadzobnik
            }
        End If
        katalog.ColnySadzobnik = csa
        Dim mja = (From x In New XPQuery(Of tMJ)(uow) Where x.Kod.Equals(kat.MJ)).FirstOrDefault
        ' A unit is created only for a non-empty code; otherwise the card's unit becomes Nothing.
        If mja Is Nothing AndAlso kat.MJ.IsNotEmpty Then
            mja = New tMJ(uow) With {
                .Kod = kat.MJ
            }
        End If
        katalog.MJ = mja


        ' The VAT rate is matched on its exact percentage; if no rate matches, the card gets
        ' Nothing.
        Dim dsa = (From x In New XPQuery(Of tDphSadzba)(uow) Where x.Percento = kat.DPH).FirstOrDefault
        katalog.DphSadzba = dsa
        ' With Sollabex, the rate found by percentage is replaced by another rate of the same type:
        ' for PD, one other than 23 that is valid in the current year; for RS, one other than 19
        ' at level 1.
        If katalog.Uow.AplikaciaDataEcoSun.SpolocneAppData.Sollabex Then
            If dsa.TypDph = eDphTyp.Základná Then
                dsa = (From x In New XPQuery(Of tDphSadzba)(uow) Where x.Percento <> 23 And x.TypDph = eDphTyp.Základná And x.PlatnostOd.Year <= CInt(uow.AplikaciaDataEcoSun.Rok()) And CInt(uow.AplikaciaDataEcoSun.Rok()) <= x.PlatnostDo.Year).FirstOrDefault
            ElseIf dsa.TypDph = eDphTyp.Znížená Then
                dsa = (From x In New XPQuery(Of tDphSadzba)(uow) Where x.Percento <> 19 And x.TypDph = eDphTyp.Znížená And x.Uroven = 1).FirstOrDefault
            End If
            katalog.DphSadzba = dsa
        End If

        katalog.Objem = kat.Objem
        katalog.Hmotnost = kat.Hmotnost
        katalog.Nazov2 = kat.Nazov2
        If katalog.Uow.AplikaciaDataEcoSun.SpolocneAppData.Sollabex Then
            katalog.Nazov3 = kat.Nazov3
        End If
        katalog.KatalogoveCislo = kat.KatalogoveCislo
        katalog.NieZlavy = kat.NeuplatnovatZlavy
#Region "Organizacia - Dodavatelia"
        Dim dodavatel As tOrganizaciaRelacia = Nothing
        ' The supplier is found by its ICO. The relation is looked up by both the supplier's and
        ' the card's Oid, so re-importing reuses it instead of adding a duplicate.
        Dim organizacia = (From x In New XPQuery(Of tOrganizacia)(uow) Where x.ICO = kat.HlavnyDodavatel).FirstOrDefault
        If organizacia IsNot Nothing Then
            dodavatel = uow.FindObject(Of tOrganizaciaRelacia)(CriteriaOperator.Parse(String.Format("{0}.Oid = ? And {1}.Oid = ?", "Organizacia", "Katalog"), organizacia.Oid, katalog.Oid))
            If dodavatel Is Nothing Then
                dodavatel = New tOrganizaciaRelacia(uow) With {
                    .Organizacia = organizacia,
                    .Katalog = katalog,
                    .KatalogoveCislo = kat.Cislo
                }
            End If
            katalog.HlavnyDodavatel = dodavatel
        Else
            katalog.HlavnyDodavatel = Nothing
        End If
#End Region

        Dim mjaEvidencne = (From x In New XPQuery(Of tMJ)(uow) Where x.Kod.Equals(kat.HlavnaMJ)).FirstOrDefault
        ' The lookup uses HlavnaMJ, but a created unit takes its code from ReferencnaMJ, and only
        ' when that code is not empty.
        If mjaEvidencne Is Nothing AndAlso kat.ReferencnaMJ.IsNotEmpty Then
            mjaEvidencne = New tMJ(uow) With {
                .Kod = kat.ReferencnaMJ
            }
        End If
        katalog.MJPreTlacStitkov = mjaEvidencne
        katalog.PocetJednPreTlacStitkov = kat.PocetJednotiekMJ

        'Ceny
        If novyKatalog OrElse (katalog.CenaBezDph1 = 0 Or katalog.CenaDph1 = 0) Then
            katalog.CenaBezDph1 = If(kat.KartaCena IsNot Nothing, kat.KartaCena.CenaBezDPH, 0)
            katalog.CenaDph1 = If(kat.KartaCena IsNot Nothing, kat.KartaCena.CenaDPH, 0)
            katalog.DatumPlatnostiCeny = If(kat.KartaCena IsNot Nothing, kat.KartaCena.DatumPlatnosti, Date.MinValue)
        End If
        If katalog.Uow.AplikaciaDataEcoSun.SpolocneAppData.Sollabex Then
            If novyKatalog OrElse (katalog.CenaBezDph4 = 0 Or katalog.CenaDph4 = 0) Then
                katalog.CenaBezDph4 = If(kat.KartaCena IsNot Nothing, kat.KartaCena.CenaBezDPH4, 0)
                ' The gross price is the net price times 1.21: a net of 100 gives 121.
                katalog.CenaDph4 = If(kat.KartaCena IsNot Nothing, kat.KartaCena.CenaBezDPH4 * 1.21D, 0)
            End If
            If novyKatalog OrElse (katalog.CenaBezDph5 = 0 Or katalog.CenaDph5 = 0) Then
                katalog.CenaBezDph5 = If(kat.KartaCena IsNot Nothing, kat.KartaCena.CenaBezDPH5, 0)
                katalog.CenaDph5 = If(kat.KartaCena IsNot Nothing, kat.KartaCena.CenaBezDPH5 * 1.21D, 0)
            End If
        End If
        ' Every imported card is allowed into the warehouses, whether it is new or updated.
        katalog.PovolitZavedKartuDoSkladov = True
        ' This commit saves the card fields together with any group, tariff, unit or supplier
        ' relation created above.
        uow.CommitChanges()
    End Sub

End Class
End Namespace
