' Imports supplier articles or their prices from a SelvaVanClient into catalog cards (tKatalog)
' and keeps a text log of the run. The user picks a supplier and a load type on bound editors. The
' load button sets the card prefixes, then runs one of four fetch methods. Each fetch wraps the
' client response in a Result and, on success, passes the list to DoImportKariet or
' DoImportCienKariet. All reads and writes go through the one UnitOfWorkEcoSun held by formData.
' Option Compare Text makes = and <> string comparisons in this file case-insensitive, including
' the unit-code check in DoImportKariet.
Option Compare Text

Imports System.Collections.Generic
Imports System.IO
Imports SelvaVan
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Enumy
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Enumy
Imports System.Linq
Imports ObneDor.EcoSun.Win.Pu
Imports IFileLogger = ObneDor.EcoSun.Data.IFileLogger

Namespace EcoSun.Win.Fenrevel
Public Class NacitanieKarietzOBRAREL
	''' <summary>
	''' Owns the form's data object and, through it, the unit of work used by the bindings, the
	''' lookups and every import.
	''' </summary>
	Private ReadOnly formData As DataNacitanieKarietzOBRAREL

	Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
		MyBase.New(lAplikaciaWin)


		' Created before InitializeComponent and InitProperties because InitProperties binds every
		' editor to this object.
		formData = New DataNacitanieKarietzOBRAREL(New UnitOfWorkEcoSun(Me.AplikaciaData))
		InitializeComponent()
		InitProperties()
	End Sub

	Public ReadOnly Property EditObject() As DataNacitanieKarietzOBRAREL
		Get
			Return formData
		End Get
	End Property

	Private Sub InitProperties()
		' The supplier lookup queries tOrganizacia in formData's own session, so the chosen
		' Dodavatel belongs to the unit of work the import writes through.
		Dim dodavatelQueryHeleper As New QueryHelper(New XPQuery(Of tOrganizacia)(formData.Session), Nothing, "New(Oid)", "", "")

		SpolFun.BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqDodavatel, "Nazov", dodavatelQueryHeleper, "Dodavatel", New String() {"Nazov"}, formData, 0, 750)
		SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditCenovaHladina, GetType(eCenoveHladiny), "CenovaHladina", formData, False)
		' With OnValidation, the date reaches formData only when the editor validates, not on each
		' keystroke.
		SpolFun.BindXpoDateEdit(BDateEditDatumPlatnosti, "DatumPlatnostiPredajnejCeny", formData, Nothing, DataSourceUpdateMode.OnValidation)
		SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTypNacitaniaKariet, GetType(eTypNacitaniaObrarelKariet), "TypNacitaniaKariet", formData, False)
		SpolFun.BindXpoTextEdit(BTextEditKodProduktu, "KodProduktu", formData, Nothing, True)
		
		SpolFun.BindXpoCheckEdit(BCheckEditPrepisovatNazov,  "PrepisovatNazov", formData)
		SpolFun.BindXpoCheckEdit(BCheckEditPrepisovatNazov2, "PrepisovatNazov2", formData)
		SpolFun.BindXpoCheckEdit(BCheckEditPrepisovatNazov3, "PrepisovatNazov3", formData)
		SpolFun.BindXpoCheckEdit(BCheckEditPrepisovatEAN, "PrepisovatEAN", formData)
		SpolFun.BindXpoCheckEdit(BCheckEditPrepisovatCenu, "PrepisovatCenu", formData)
		SpolFun.BindXpoCheckEdit(BCheckEditPrepisovatColSadz, "PrepisovatColnySadzobnik", formData)
		SpolFun.BindXpoCheckEdit(BCheckEditPrepisovatHmotnost, "PrepisovatHmotnost", formData)
		SpolFun.BindXpoCheckEdit(Me.BCheckEditApiSoftip, "UseSoftipAPI", formData)
	End Sub

	Private Sub OnDodavatelEditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqDodavatel.EditValueChanged
		' Loading is allowed only once formData reports a positive SupplierId.
		Me.btnNacitat.Enabled = formData.SupplierId > 0
	End Sub

	Private Sub OnTypNacitaniaKarietEditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypNacitaniaKariet.EditValueChanged
		Dim typNacitaniaKariet As eTypNacitaniaObrarelKariet = CType(BImageComboBoxEditTypNacitaniaKariet.EditValue, eTypNacitaniaObrarelKariet)
		Dim visBLayoutControlItemKodProduktu As Boolean

		' Single-card modes show the product-code field. BLayoutControlItem6 is shown exactly when
		' that field is hidden.
		Select Case typNacitaniaKariet
			Case eTypNacitaniaObrarelKariet.JednejKarty, eTypNacitaniaObrarelKariet.CenyJednejKarty
				visBLayoutControlItemKodProduktu = True
				' Clearing the delete-others box matters here. Otherwise a one-article import
				' would mark every other card of the supplier in DoImportKariet's deletion pass.
				BCheckEditVymazatOstatne.Checked = False
				Exit Select

			Case Else
				visBLayoutControlItemKodProduktu = False
				Exit Select
		End Select

		Me.BLayoutControlItemKodProduktu.Visibility = If(visBLayoutControlItemKodProduktu, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
		Me.BLayoutControlItem6.Visibility = If(visBLayoutControlItemKodProduktu, DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always)
	End Sub

	Private Sub OnCancelClicked(sender As Object, e As EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub

	''' <summary>
	''' For each article it finds the supplier's card by code. Cards with Priznak1 set are skipped,
	''' and missing cards are created only if KatalogKontrola accepts the number. It then commits
	''' and applies the update helpers. Any exception is logged and turned into an error Result.
	''' Either way, the summary line is written and the log file opens in a viewer.
	''' </summary>
	Private Function DoImportKariet(data As List(Of ArticleModel), progressDialog As ProgressDialog, Optional logImportStatus As Boolean = True) As Result
		Dim uow As UnitOfWorkEcoSun = formData.Session
		' Starts at 1 and advances after each report, so the n-th article is shown as progress
		' position n.
		Dim progressLine As Integer = 1
		Dim pocetNovychKariet As Integer = 0
		Dim pocetOstatychKariet As Integer = 0
		Dim kodyImportovanychKariet As New List(Of Guid)
		Dim kodyImportovanychArtiklov As New List(Of String)
		Dim dodavatel = formData.Dodavatel
		Dim dodavatelOid = dodavatel.Oid
		' Covers all relations whose organization is the chosen supplier. Only the delete-others
		' pass uses them.
		Dim stareVsetkyRelacie = New XPCollection(Of tOrganizaciaRelacia)(uow, CriteriaOperator.Parse($"{NameOf(tOrganizaciaRelacia.Organizacia)}.Oid = ?", dodavatelOid))
		' Despite its name, this variable ends up holding the log file path, read before the
		' logger is disposed.
		Dim preKatalogoveCislo As String = String.Empty
		Using myLogger As IFileLogger = Logger.GetLogger(Me.AplikaciaData, "OBRAREL", True, True, True, "txt", "")
			Try
				For Each article In data
					Dim articleCode = article.Code
					Dim isNewKatalog As Boolean = False

					Dim katalog = KatalogExtensions.DajKatalog(uow, articleCode, dodavatelOid)

					progressDialog.UpdateProgress($"{articleCode} - {article.Name}", progressLine)
					progressLine = progressLine + 1

					' Cards flagged with Priznak1 are counted in pocetOstatychKariet, which keeps
					' them out of the "updated" figure in the summary.
					If katalog IsNot Nothing AndAlso katalog.Priznak1 Then
						pocetOstatychKariet += 1
						myLogger.ReportInfo($"Katalog {article.Code} sa neaktualizuje (má nastavený Príznak1)")
						Continue For
					Else
						If katalog Is Nothing Then
							' Skontroluj, či katalógové číslo nie je už použité v EcoSun
							If Not KatalogKontrola(uow, dodavatel, myLogger, article, formData) Then
								Continue For
							End If

							katalog = New tKatalog(uow)
							' Nazov and Nazov3 both come from DajNazovKarty, while Nazov2 keeps
							' the supplier's raw article name.
							katalog.Cislo = formData.DajCisloKarty(article)
							katalog.Nazov = formData.DajNazovKarty(article)
							katalog.Nazov2 = article.Name
							katalog.Nazov3 = formData.DajNazovKarty(article)

							isNewKatalog = True
							pocetNovychKariet += 1
						End If

						' Saves the new or existing card before the update helpers run, once per
						' article.
						uow.CommitChanges()

						' Both the card Oid and the article code are recorded. The deletion pass
						' spares a card when either matches.
						kodyImportovanychKariet.Add(katalog.Oid)
						kodyImportovanychArtiklov.Add(articleCode)

						KatalogExtensions.UpdateKatalog(uow, katalog, article, formData, myLogger, isNewKatalog)
						KatalogExtensions.UpdateKatalogOstatne(uow, katalog, article, formData, myLogger, articleCode, dodavatelOid)

						If logImportStatus Then
							Dim katalogoveCisla = KatalogExtensions.DajKatalogoveCisla(uow, articleCode, dodavatelOid)

							' More than one catalog number for the same code and supplier is
							' reported as a duplicate.
							If katalogoveCisla.Count > 1 Then
								myLogger.ReportInfo($"Duplicitné katalógové čísla dodávateľov: {articleCode} | {dodavatel.Nazov} pre: {String.Join(", ", katalogoveCisla)}")
							End If

							' Under Option Compare Text, units that differ only in letter case are
							' not reported.
							If katalog.MJ IsNot Nothing AndAlso katalog.MJ.Kod <> article.UnitCode Then
								myLogger.ReportInfo($"Iná hlavná MJ pre kartu {articleCode}: {katalog.MJ.Kod} | {article.UnitCode}")
							End If
						End If
					End If
				Next

				' Mazanie kariet dodávateľa, ktoré sa nenachádzajú v importe
				If BCheckEditVymazatOstatne.Checked Then
					' The first pass sets AplikacnaLogikaVypnuta and the "V" mark on cards not in
					' this import, then commits. The second pass clears only
					' AplikacnaLogikaVypnuta again.
					For Each stareRelacie In stareVsetkyRelacie
						Dim katalogoveCisla = KatalogExtensions.DajKatalogoveCisla(uow, stareRelacie.KatalogoveCislo, stareRelacie.Organizacia.Oid)

						If Not kodyImportovanychKariet.Contains(stareRelacie.Katalog.Oid) AndAlso Not kodyImportovanychArtiklov.Contains(stareRelacie.Katalog.Cislo) Then
							stareRelacie.Katalog.AplikacnaLogikaVypnuta = True
							stareRelacie.Katalog.OznacX = "V"
						End If
					Next
					' This commit stores the "V" mark together with AplikacnaLogikaVypnuta = True.
					uow.CommitChanges()

					' Clears the flag in memory. No CommitChanges follows inside this method.
					For Each stareRelacie In stareVsetkyRelacie
						Dim katalogoveCisla = KatalogExtensions.DajKatalogoveCisla(uow, stareRelacie.KatalogoveCislo, stareRelacie.Organizacia.Oid)

						If Not kodyImportovanychKariet.Contains(stareRelacie.Katalog.Oid) AndAlso Not kodyImportovanychArtiklov.Contains(stareRelacie.Katalog.Cislo) Then
							stareRelacie.Katalog.AplikacnaLogikaVypnuta = False
						End If
					Next
				End If

				' Uses And, so both operands are evaluated. Lists that name EcoSun numbers missing
				' from the import are produced only for imports of two or more articles, never for
				' a single card.
				If logImportStatus And data.Count > 1 Then
					' Vypíš katalógové čísla existujúce v ecosun, ktoré sa nenachádzajú v importovaných dátach
					Dim katalogoveCisla = KatalogExtensions.DajIbaEcoSunKatalogoveCisla(uow, dodavatelOid, data)

					If katalogoveCisla.Count > 0 Then
						myLogger.ReportInfo($"Katalógové čísla neexistujúce v OBRAREL pre dodávateľa {dodavatel.Nazov}: {String.Join(", ", katalogoveCisla)}")
					End If
				End If

				' Assigning to the function name sets the return value without leaving, so the
				' summary and the log viewer still run.
				DoImportKariet = Result.Create(True)
			Catch ex As Exception
				myLogger.ReportError(ex)
				' The caller shows this message and re-enables the load button.
				DoImportKariet = Result.CreateWithErrorMessage(ex.Message)
			End Try

			If logImportStatus Then
				Dim celkovyPocetKariet As Integer = data.Count
				' The updated count is the total minus new cards minus Priznak1 skips. For
				' example, 10 articles with 2 new and 1 flagged report 7, and articles rejected by
				' KatalogKontrola are included in those 7.
				myLogger.ReportInfo($"Počet kariet z SELVAVAN: {celkovyPocetKariet}, z toho novo vytvorených kariet v EcoSun: {pocetNovychKariet}, aktualizovaných kariet {celkovyPocetKariet - pocetNovychKariet - pocetOstatychKariet}")
			End If
			' Read inside the Using so the path is taken before the logger is disposed.
			preKatalogoveCislo = myLogger.FilePathName
		End Using
		If Not String.IsNullOrEmpty(preKatalogoveCislo) Then
			' The viewer opens modally, after the logger is disposed, and only when the log file
			' exists on disk.
			Using dialogEditSubor As New ObneDor.Fw.Win.DialogEditSubor()
				Dim preInfo As FileInfo = New FileInfo(preKatalogoveCislo)
				If preInfo.Exists Then
					dialogEditSubor.UkazOkno(preInfo, 10)
					dialogEditSubor.Text = "Prezeranie: " & preInfo.Name
					dialogEditSubor.ShowDialog()
				End If
			End Using
		End If
	End Function

	''' <summary>
	''' Rejects a new card when any tKatalog already has the computed number, whatever its supplier.
	''' The reason is logged, and False tells the caller to skip the article.
	''' </summary>
	Public Shared Function KatalogKontrola(uow As UnitOfWorkEcoSun, dodavatel As tOrganizacia, myLogger As IFileLogger, article As ArticleModel, formData As DataNacitanieKarietzOBRAREL) As Boolean
		Dim preKatalogoveCislo = formData.DajCisloKarty(article)
		Dim preNazovProduktu = formData.DajNazovKarty(article)

		' Skontroluj, či katalógové číslo nie je už použité v EcoSun
		If uow.Query(Of tKatalog).Any(Function(k) k.Cislo = preKatalogoveCislo) Then
			myLogger.ReportInfo($"Nemôžem založiť novú kartu: {preKatalogoveCislo} {preNazovProduktu} | {dodavatel.Nazov}, pretože karta s číslom {preKatalogoveCislo} už existuje.")
			Return False
		Else
			Return True
		End If
	End Function


	''' <summary>
	''' Same lookup, Priznak1 skip and create steps as DoImportKariet, then a commit and
	''' UpdateKatalogAPoslednuCenu. It keeps no counters, runs no deletion pass, writes no summary
	''' and opens no viewer. Exceptions become an error Result without being logged.
	''' </summary>
	Private Function DoImportCienKariet(data As List(Of ArticleAndPriceListModel), progressDialog As ProgressDialog) As Result
		Dim uow As UnitOfWorkEcoSun = formData.Session
		Dim progressLine As Integer = 1
		Try
			Using myLogger As IFileLogger = Logger.GetLogger(Me.AplikaciaData, "OBRAREL", True, True, True, "txt", "")
				For Each article In data
					Dim articleCode = article.Code

					Dim katalog = KatalogExtensions.DajKatalog(uow, articleCode, formData.Dodavatel.Oid)
					Dim isNewKatalog As Boolean = False

					progressDialog.UpdateProgress($"{articleCode} - {article.Name}", progressLine)
					progressLine = progressLine + 1

					If katalog IsNot Nothing AndAlso katalog.Priznak1 Then
						myLogger.ReportInfo($"Katalog {article.Code} sa neaktualizuje (má nastavený Príznak1)")
						Continue For
					Else
						If katalog Is Nothing Then
							' Skontroluj, či katalógové číslo nie je už použité v EcoSun
							If Not KatalogKontrola(uow, formData.Dodavatel, myLogger, article, formData) Then
								Continue For
							End If

							katalog = New tKatalog(uow)
							katalog.Cislo = formData.DajCisloKarty(article)
							katalog.Nazov = formData.DajNazovKarty(article)
							katalog.Nazov2 = article.Name
							katalog.Nazov3 = formData.DajNazovKarty(article)

							isNewKatalog = True
						End If

						uow.CommitChanges()

						KatalogExtensions.UpdateKatalogAPoslednuCenu(uow, katalog, article, formData, myLogger, isNewKatalog)
					End If
				Next
			End Using

			DoImportCienKariet = Result.Create(True)
		Catch ex As Exception
			DoImportCienKariet = Result.CreateWithErrorMessage(ex.Message)
		End Try
	End Function

	''' <summary>
	''' Fetches all articles for the supplier. The article count becomes the progress maximum, and
	''' the import runs only when the wrapped response reports Status.
	''' </summary>
	Private Function ImportVsetkychKariet() As Result
		Using progressDialog As New ProgressDialog("Import všetkych kariet")
			progressDialog.ShowDescription("Načítanie dát kariet z OBRAREL servera.")

			Dim selvaVanClient = New SelvaVanClient(CType(Me.AplikaciaData, AplikaciaDataEcosun), formData.UseSoftipAPI)

			Dim resArticles = selvaVanClient.GetArticles(formData.SupplierId)
			Dim importResult = Result.Create(resArticles)

			If importResult.Status Then
				Dim articles = resArticles.Data
				Dim count = articles.Count
				progressDialog.ShowProgress($"Načítaných {count} položiek.", count)
				importResult = DoImportKariet(articles, progressDialog)
			End If

			ImportVsetkychKariet = importResult
		End Using
	End Function

	''' <summary>
	''' Same flow as ImportVsetkychKariet, but with price records sent to DoImportCienKariet.
	''' </summary>
	Private Function ImportVsetkychCien() As Result
		Using progressDialog As New ProgressDialog("Import cien pre všetky karty")
			progressDialog.ShowDescription("Načítanie dát kariet z OBRAREL servera.")

			Dim selvaVanClient = New SelvaVanClient(CType(Me.AplikaciaData, AplikaciaDataEcosun), formData.UseSoftipAPI)

			Dim resPrices = selvaVanClient.GetArticlesPrices(formData.SupplierId)
			Dim importResult = Result.Create(resPrices)

			If importResult.Status Then
				Dim pricesField = resPrices.Data
				Dim count = pricesField.Count
				progressDialog.ShowProgress($"Načítaných {count} položiek.", count)
				importResult = DoImportCienKariet(pricesField, progressDialog)
			End If

			ImportVsetkychCien = importResult
		End Using
	End Function

	''' <summary>
	''' Fetches one article by formData.KodProduktu for the chosen supplier.
	''' </summary>
	Private Function ImportJednejKarty() As Result
		Using progressDialog As New ProgressDialog("Import jednej karty")
			progressDialog.ShowDescription("Načítanie dát karty z OBRAREL servera.")

			Dim selvaVanClient = New SelvaVanClient(CType(Me.AplikaciaData, AplikaciaDataEcosun), formData.UseSoftipAPI)

			Dim res = selvaVanClient.GetArticleByCode(formData.SupplierId, formData.KodProduktu)
			Dim importResult = Result.Create(res)

			If importResult.Status Then
				Dim data = res.Data

				progressDialog.ShowProgress("Načítaná 1 položka.", 1)
				' Wraps the single article in a list, so data.Count is 1 and the missing-number
				' report in DoImportKariet is skipped.
				importResult = DoImportKariet(New List(Of ArticleModel)({data}), progressDialog)
			End If

			ImportJednejKarty = importResult
		End Using
	End Function

	''' <summary>
	''' Single-card counterpart of ImportVsetkychCien, looked up by formData.KodProduktu.
	''' </summary>
	Private Function ImportCenyJednejKarty() As Result
		Using progressDialog As New ProgressDialog("Import ceny jednej karty")
			progressDialog.ShowDescription("Načítanie dát karty z OBRAREL servera.")

			Dim selvaVanClient = New SelvaVanClient(CType(Me.AplikaciaData, AplikaciaDataEcosun), formData.UseSoftipAPI)

			Dim res = selvaVanClient.GetArticlePricesByCode(formData.SupplierId, formData.KodProduktu)
			Dim importResult = Result.Create(res)

			If importResult.Status Then
				Dim data = res.Data

				progressDialog.ShowProgress("Načítaná 1 položka.", 1)
				importResult = DoImportCienKariet(New List(Of ArticleAndPriceListModel)({data}), progressDialog)
			End If

			ImportCenyJednejKarty = importResult
		End Using
	End Function

	Private Sub OnNacitatClicked(sender As Object, e As EventArgs) Handles btnNacitat.Click
		' Disabled during the run to prevent a second start. Only the error path turns it back on.
		Me.btnNacitat.Enabled = False

		' Both prefixes are set from the shared application data before any import reads card
		' numbers or names from formData.
		formData.NastavPrefixCislaKarty(AplikaciaData.SpolocneAppData.Evvevio)
		formData.NastavPrefixNazvuKarty(AplikaciaData.SpolocneAppData.Evvevio)

		Dim importStatus As Result

		Select Case formData.TypNacitaniaKariet
			Case eTypNacitaniaObrarelKariet.VsetkychKariet
				importStatus = ImportVsetkychKariet()

			Case eTypNacitaniaObrarelKariet.VsetkychCien
				importStatus = ImportVsetkychCien()

			Case eTypNacitaniaObrarelKariet.JednejKarty
				importStatus = ImportJednejKarty()

			' Any value other than the three listed cases runs the single-card price import.
			Case Else
				importStatus = ImportCenyJednejKarty()

		End Select

		' On error the message is shown and the user may retry. On success the form closes. If the
		' Result has neither an error nor Status, the form stays open with the button disabled.
		If importStatus.HaveError Then
			Info.Vystraha(importStatus.ErrorMessage)

			Me.btnNacitat.Enabled = True
		Else
			If importStatus.Status Then
				Me.Close()
			End If
		End If
	End Sub
End Class
End Namespace
