' Manages daily closings for a fiscal shop: it filters the grid by fiscal cash register (DKP),
' blocks editing, copying and plain deletion, and starts a new closing from the grid's "new
' record" action. A new closing runs through ShopUzavierkaDenna, optionally followed by a second
' closing for unclosed receipts, and can then be sent to the central office. Sending and checking
' against the central office create a fresh RemoteDataEcoSun in the shared Remote field, whose
' events write progress into the Info list window. Every fiscal action calls FiscalInicializacia
' first and stops if it fails. A selected closing's OASIS document items can also be exported to a
' Visual FoxPro DBF file.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Imports System.Data.OleDb
Imports System.IO

Imports ObneDor.Fw.Data.ExtensionsDbObjectProvider
Imports DevExpress.Spreadsheet.Functions

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridShopDennaUzavierka
    Inherits uPanelGridShopFiscal

    ''' <summary>
    ''' Declared WithEvents so the Remote_* handlers below attach to it. Each central-office
    ''' operation assigns a new instance and disposes it when it finishes, so the handlers only fire
    ''' while an upload or check is running.
    ''' </summary>
    Private WithEvents Remote As RemoteDataEcoSun


    ''' <summary>
    ''' Returns the closing on the focused grid row, or Nothing when no row is focused; every
    ''' toolbar action below checks for Nothing before using it. A LINQ data source is read through
    ''' the data helper; otherwise the row is read from the focused view by its focused row handle.
    ''' </summary>
    Private Function VratEditDennaUzavierka() As tDennaUzavierka

        Dim tmpDennaUzavierka As tDennaUzavierka = Nothing

        If Me.IsLinqDatasource Then
            tmpDennaUzavierka = Me.Data.GetFocusedDataObject(Me.GridView)
        Else
            tmpDennaUzavierka = Me.GridControl.FocusedView.GetRow(CType(Me.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        Return tmpDennaUzavierka

    End Function


    ''' <summary>
    ''' Sets the data source's fixed filter from the DKP selector value. Because of Option Compare
    ''' Text, "Všetky" matches in any letter case and removes the DKP condition. A Nothing value or
    ''' a missing data source returns early and leaves the previous filter in place.
    ''' </summary>
    Private Sub AplikovatFilter(HodnotaDKP As String)

        Dim tmpCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        If HodnotaDKP Is Nothing Then Exit Sub

        Dim tmpDataSource As XPServerCollectionSourceSun = Me.DataSource

        If tmpDataSource Is Nothing Then Exit Sub

        ' Without a configured fiscal register there is no DKP to filter by, so the filter is
        ' cleared and the bar caption turns red to show the misconfiguration.
        If Not Me.FiskalPokladna Is Nothing Then
            Select Case HodnotaDKP
                Case "Všetky"
                    tmpCriteria = Nothing
                Case Else
                    tmpCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tDennaUzavierka.DKP)} = ?", HodnotaDKP)
            End Select
        Else
            tmpCriteria = Nothing
            Me.BarStaticItemDKP.Caption = "DKP: Chybné nastavenie!"
            Me.BarStaticItemDKP.ItemAppearance.Normal.ForeColor = Color.Red
        End If

        ' An unrestricted filter is kept only for users who may view other registers and whose
        ' agenda access is not forbidden. Otherwise the constant False criterion hides every row.
        ' For example, "Všetky" chosen by a user without SHOP_PREHLADINYCHDKP gives an empty grid
        ' instead of all registers. The Or operator evaluates both permission checks.
        If tmpCriteria Is Nothing AndAlso (Not Me.ADE.AktualnyUzivatel.Pristup("SHOP_PREHLADINYCHDKP") = ePristup.povol Or
                Me.ADE.AktualnyUzivatel.PristupAgendyCZV("ShopDennaUzavierka", eOpravnenieAgendaCo.POVOL, False) = eOpravnenieAgendaUzivatel.ZAKAZAT) Then
            tmpCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("False")
        End If

        tmpDataSource.FixedFilterCriteria = tmpCriteria

    End Sub

    ''' <summary>
    ''' The base initialization runs first, then the current DKP selector value is applied, so the
    ''' grid opens already filtered.
    ''' </summary>
    Friend Overloads Overrides Sub DataInicializacia()
        MyBase.DataInicializacia()

        ' Filter podľa DKP
        AplikovatFilter(Me.BarEditItemBlockyDKPFilter.EditValue.ToString)
    End Sub

    ''' <summary>
    ''' Adds the DKP bar to the main bar and shows the remote submenu only in a remote data
    ''' environment. The terminal subtotal button appears only when a payment terminal type is set.
    ''' The change handler is attached by code here rather than with Handles, and is removed again
    ''' on Disposed.
    ''' </summary>
    Friend Overloads Overrides Sub DesignInicializacia()
        MyBase.DesignInicializacia()

        Me.PridajPolozkyNaHlavnyBar(Me.BarDKP, 15)

        Me.BarSubItemRemote.Visibility = If(Me.ADE.AktualneSDatoveProstredie.JeRemote, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        Me.BarButtonItemPlatobnyTerminalMedzisucet.Visibility = If(Me.ADE.Nastavenia.PocitacShop.TerminalTyp <> FiscalEcoSun.eTypTerminal.Nedefinovany, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        AddHandler Me.BarEditItemBlockyDKPFilter.EditValueChanged, AddressOf BarEditItemBlockyDKPFilter_EditValueChanged

    End Sub

    Private Sub uPanelGridShopDennaUzavierka_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub


    End Sub

    Private Sub uPanelGridShopDennaUzavierka_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then Exit Sub
        RemoveHandler Me.BarEditItemBlockyDKPFilter.EditValueChanged, AddressOf BarEditItemBlockyDKPFilter_EditValueChanged
    End Sub

    ''' <summary>
    ''' Deletion goes ahead only while the Ctrl key is held during the command; otherwise the user
    ''' sees a warning and nothing is deleted.
    ''' </summary>
    Public Overrides Sub Vymaz()
        If Not My.Computer.Keyboard.CtrlKeyDown Then
            Info.Vystraha("Dennú uzávierku nie je možné vymazať!")
            Exit Sub
        End If

        MyBase.Vymaz()
    End Sub

    ''' <summary>
    ''' Runs before the edit form opens; setting nespusti to True stops the form from opening. Edit,
    ''' copy and child edit are refused, and a new record is refused when agenda permission is
    ''' forbidden. Any other mode creates a daily closing here instead of opening a form.
    ''' </summary>
    Private Sub uPanelGridShopDennaUzavierka_PredEditForm(EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm

        Dim tmpChyba As Boolean = False

        Dim tmpShopDennaUzavierka As ShopUzavierkaDenna = Nothing
        Dim tmpShopDennaUzavierkaNeuzatvorene As ShopUzavierkaDenna = Nothing

        Select Case EditMod

            Case ObneDor.Fw.Win.EditMod.INI

                If CType(Me.Uow, UnitOfWorkEcoSun).DajOpravnenieAgendaN(Nothing, GetType(tDennaUzavierka)) = eOpravnenieAgendaUzivatelPZ.ZAKAZAT Then
                    Info.Vystraha("Nemáte oprávnenie na dennú uzávierku!")
                    tmpChyba = True
                End If

            Case ObneDor.Fw.Win.EditMod.EDIT

                Info.Vystraha("Dennú uzávierku nie je možné zmeniť!")
                tmpChyba = True

            Case ObneDor.Fw.Win.EditMod.CHILD_EDIT

                tmpChyba = True

            Case ObneDor.Fw.Win.EditMod.COPY
                Info.Vystraha("Dennú uzávierku nie je možné kopírovať!")
                tmpChyba = True

        End Select

        If tmpChyba Then
            nespusti = True
        Else
            ' Both the fiscal device initialization and the feasibility check must pass before a
            ' closing starts; either failure cancels the action.
            If Not FiscalInicializacia(False) Then nespusti = True : Exit Sub
            If Not VratJeMoznaDennaUzavierka() Then nespusti = True : Exit Sub

            ' A non-empty UzavierkaOid afterwards is what the following steps treat as "a closing
            ' was created".
            tmpShopDennaUzavierka = New ShopUzavierkaDenna(Me.AWE, Me.ParentForm, tDennaUzavierka.eRezim.Normalny)
            tmpShopDennaUzavierka.UzavierkaStart(Nothing)

            ' The second closing for unclosed receipts runs only when the first closing produced a
            ' record, the shop computer setting asks to keep unclosed receipts, and a document
            ' type for them exists. It receives the first closing as its reference.
            If tmpShopDennaUzavierka.UzavierkaOid.IsNotEmpty AndAlso
               Me.ADE.Nastavenia.PocitacShop.UzavierkaDennaPonechatNeuzatvorene AndAlso
               Not Fiscal.VratTypDokladuNeuzatvorene(Me.Uow) Is Nothing Then

                tmpShopDennaUzavierkaNeuzatvorene = New ShopUzavierkaDenna(Me.AWE, Me.ParentForm, tDennaUzavierka.eRezim.NeuzatvoreneBlocky)
                tmpShopDennaUzavierkaNeuzatvorene.UzavierkaStart(tmpShopDennaUzavierka)

            End If

            ' The closing is already saved by this point, so the grid is refreshed. The edit form
            ' is always suppressed afterwards because there is nothing to edit.
            RefreshGrid()

            nespusti = True

            ' When remote data is used and automatic sending is switched off, the user may upload
            ' right away. The main closing is sent first, then the unclosed-receipts closing if
            ' one was created.
            If Me.ADE.AktualneSDatoveProstredie.JeRemote AndAlso
               tmpShopDennaUzavierka.UzavierkaOid.IsNotEmpty AndAlso
               Not Me.ADE.Nastavenia.PocitacShop.PoVytvoreniUzavierkyJuAutomatickyOdoslatNaCentralu Then

                If Info.Yn("Spustiť teraz aktualizáciu centrály?") Then
                    AktualizaciaCentrala(tmpShopDennaUzavierka.UzavierkaOid)

                    If Not tmpShopDennaUzavierkaNeuzatvorene Is Nothing AndAlso tmpShopDennaUzavierkaNeuzatvorene.UzavierkaOid.IsNotEmpty Then
                        AktualizaciaCentrala(tmpShopDennaUzavierkaNeuzatvorene.UzavierkaOid)
                    End If
                End If

            End If

        End If

    End Sub

    Private Sub BarEditItemBlockyDKPFilter_EditValueChanged(sender As Object, e As EventArgs)
        AplikovatFilter(Me.BarEditItemBlockyDKPFilter.EditValue.ToString)
    End Sub

    Private Sub BarButtonItemDennaUzavierkaPriebezna_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDennaUzavierkaPriebezna.ItemClick
        TlacPriebeznaUzavierka()
    End Sub

    Private Sub BarButtonItemIntervalovaUzavierka_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemIntervalovaUzavierka.ItemClick
        TlacIntervalovaUzavierka()
    End Sub

    Private Sub BarButtonItemPlatobnyTerminalMedzisucet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPlatobnyTerminalMedzisucet.ItemClick
        PlatobnyTerminalMedzisucet()
    End Sub

    ''' <summary>
    ''' Printing a duplicate needs the business day, because the fiscal device identifies the
    ''' closing by its year together with the closing number.
    ''' </summary>
    Private Sub BarButtonItemDuplikatTlacit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDuplikatTlacit.ItemClick

        Dim tmpDennaUzavierka As tDennaUzavierka = VratEditDennaUzavierka()
        Dim tmpOk As Boolean = False

        If tmpDennaUzavierka Is Nothing Then Exit Sub

        If tmpDennaUzavierka.DatumObchodnyDen.IsEmpty Then
            Info.Vystraha("Dáta dennej uzávierky nemajú nastavený obchodný deň!")
            Exit Sub
        End If

        If Not FiscalInicializacia(False) Then Exit Sub

        tmpOk = Fiscal.DuplikatDennaUzavierka(tmpDennaUzavierka.DatumObchodnyDen.Year, tmpDennaUzavierka.CisloUzavierky)

    End Sub

    ''' <summary>
    ''' Same checks as printing, but the duplicate is displayed instead of printed.
    ''' </summary>
    Private Sub BarButtonItemDuplikatZobrazit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDuplikatZobrazit.ItemClick
        Dim tmpDennaUzavierka As tDennaUzavierka = VratEditDennaUzavierka()
        Dim tmpOk As Boolean = False

        If tmpDennaUzavierka Is Nothing Then Exit Sub

        If tmpDennaUzavierka.DatumObchodnyDen.IsEmpty Then
            Info.Vystraha("Dáta dennej uzávierky nemajú nastavený obchodný deň!")
            Exit Sub
        End If

        If Not FiscalInicializacia(False) Then Exit Sub

        tmpOk = Fiscal.DuplikatDennaUzavierkaZobrazit(tmpDennaUzavierka.DatumObchodnyDen.Year, tmpDennaUzavierka.CisloUzavierky)
    End Sub

    ''' <summary>
    ''' Starts the OASIS check for the selected closing, identified by its closing number.
    ''' </summary>
    Private Sub BarButtonItemOasisKontrola_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOasisKontrola.ItemClick

        Dim tmpDennaUzavierka As tDennaUzavierka = VratEditDennaUzavierka()
        Dim tmpShopDennaUzavierka As ShopUzavierkaDenna

        If tmpDennaUzavierka Is Nothing Then Exit Sub

        If Not FiscalInicializacia(False) Then Exit Sub

        tmpShopDennaUzavierka = New ShopUzavierkaDenna(Me.AWE, Me.ParentForm, tDennaUzavierka.eRezim.Normalny)
        tmpShopDennaUzavierka.KontrolaStart(tmpDennaUzavierka.CisloUzavierky)

    End Sub

    ''' <summary>
    ''' Starts the OASIS correction for the selected closing, identified by its Oid rather than its
    ''' number.
    ''' </summary>
    Private Sub BarButtonItemOasisOprava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOasisOprava.ItemClick

        Dim tmpDennaUzavierka As tDennaUzavierka = VratEditDennaUzavierka()
        Dim tmpShopDennaUzavierka As ShopUzavierkaDenna

        If tmpDennaUzavierka Is Nothing Then Exit Sub

        If Not FiscalInicializacia(False) Then Exit Sub

        tmpShopDennaUzavierka = New ShopUzavierkaDenna(Me.AWE, Me.ParentForm, tDennaUzavierka.eRezim.Normalny)
        tmpShopDennaUzavierka.OpravaStart(tmpDennaUzavierka.Oid)

    End Sub

    ''' <summary>
    ''' The grid is refreshed only after a successful upload, so a failed send leaves the current
    ''' view unchanged.
    ''' </summary>
    Private Sub BarButtonItemRemoteOdoslat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRemoteOdoslat.ItemClick
        Dim tmpDennaUzavierka As tDennaUzavierka = VratEditDennaUzavierka()
        Dim tmpOk As Boolean

        If tmpDennaUzavierka Is Nothing Then Exit Sub

        ' Pozor, po aktualizacii sa vypise status, ktory uzivatelovi musi dat ok
        tmpOk = AktualizaciaCentrala(tmpDennaUzavierka)

        If tmpOk Then Me.RefreshGrid()

    End Sub

    Private Sub BarButtonItemRemoteKontrola_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRemoteKontrola.ItemClick
        Dim tmpDennaUzavierka As tDennaUzavierka = VratEditDennaUzavierka()
        If tmpDennaUzavierka Is Nothing Then Exit Sub
        KontrolaCentrala(tmpDennaUzavierka)
    End Sub


    Private Sub BarButtonItemExportPolozkyOasisDBF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportPolozkyOasisDBF.ItemClick
        Dim tmpDennaUzavierka As tDennaUzavierka = VratEditDennaUzavierka()
        If tmpDennaUzavierka Is Nothing Then Exit Sub
        ExportOASISPolozkyDBF(tmpDennaUzavierka)
    End Sub

    ''' <summary>
    ''' Writes one DBF row per OASIS document item through the Visual FoxPro OLE DB provider. The
    ''' provider's data source is the chosen folder, and the table is named after the chosen file.
    ''' Cancelling the save dialog ends the method before any file work happens.
    ''' </summary>
    Private Sub ExportOASISPolozkyDBF(pUzavierka As tDennaUzavierka)
        If pUzavierka.DokladUzavierky Is Nothing Then
            Info.Vystraha("Neexistuje OASIS doklad!")
            Exit Sub
        End If

        Dim tmpFSD As tDokladFS = pUzavierka.DokladUzavierky

        Dim tmpSaveFileDialog1 As New SaveFileDialog
        tmpSaveFileDialog1.Filter = "Súbory VFP databázy (*.dbf)|*.dbf"
        tmpSaveFileDialog1.FileName = $"pol_{tmpFSD.Cislo}.dbf"

        Dim tmpOK As Boolean

        If tmpSaveFileDialog1.ShowDialog() = DialogResult.OK Then
            tmpOK = True
        End If

        If Not tmpOK Then Exit Sub

        Dim tmpFile As New FileInfo(tmpSaveFileDialog1.FileName)

        Dim tmpCon As New OleDbConnection($"Provider=VFPOLEDB.1;Data Source={Retazce.AddBs(tmpFile.DirectoryName)};")

        tmpCon.Open()

        Dim tmpCmd As New OleDbCommand($"CREATE TABLE {tmpFile.Name} (cmat C(17), ean C(13), sklad C(2), kusy N(13, 3), cena N(13, 6))", tmpCon)

        tmpCmd.ExecuteNonQuery()

        For Each polOasis As tPolFS In tmpFSD.Polozky

            ' Items whose stock card lacks a catalog entry or a warehouse are skipped. The
            ' null-conditional operator keeps an item without a stock card from throwing, even
            ' though Or evaluates both sides.
            If polOasis.SkladKarta?.Katalog Is Nothing Or
               polOasis.SkladKarta?.Sklad Is Nothing Then
                Continue For
            End If

            ' OLE DB binds "?" placeholders by position, so the AddWithValue calls must stay in
            ' the column order of the INSERT. The names passed to them are not used for binding.
            Dim tmpCmd1 As New OleDbCommand($"INSERT INTO {tmpFile.Name} (cmat, ean, sklad, kusy, cena) VALUES (?, ?, ?, ?, ?)", tmpCon)

            ' Missing catalog numbers, EANs or warehouse numbers are written as empty strings
            ' instead of nulls.
            tmpCmd1.Parameters.AddWithValue("cmat", If(CStr(polOasis.SkladKarta.Katalog.Cislo), String.Empty))
            tmpCmd1.Parameters.AddWithValue("ean", If(CStr(polOasis.SkladKarta.Katalog.EAN), String.Empty))
            tmpCmd1.Parameters.AddWithValue("sklad", If(CStr(polOasis.SkladKarta.Sklad.Cislo), String.Empty))
            tmpCmd1.Parameters.AddWithValue("kusy", CType(polOasis.Vydaj, Decimal))
            tmpCmd1.Parameters.AddWithValue("cena", CType(polOasis.CenaBezDph, Decimal))

            tmpCmd1.ExecuteNonQuery()

        Next

        tmpCon.Close()

    End Sub


    ''' <summary>
    ''' Public entry point used after a closing is created. It loads the closing by Oid from the
    ''' current unit of work and warns and returns False when no closing is found.
    ''' </summary>
    Public Function AktualizaciaCentrala(pUzavierkaOid As Guid) As Boolean

        Dim tmpDennaUzavierka As tDennaUzavierka = Me.Uow.FindObjectByOid(Of tDennaUzavierka)(pUzavierkaOid, False)

        If tmpDennaUzavierka Is Nothing Then
            Info.Vystraha("Nie je možné nájsť dennú uzávierku!")
            Return False
        End If

        Return AktualizaciaCentrala(tmpDennaUzavierka)

    End Function



    ''' <summary>
    ''' Shows the progress list, then connects to the central office, logs in and uploads the
    ''' closing. Each step runs only if the previous one succeeded, and the result is True only when
    ''' all three succeed. Connection and login results reach the window through the OnPripojenie
    ''' and OnPrihlasenie handlers. DoEvents lets the window paint before the blocking remote calls.
    ''' </summary>
    Private Function AktualizaciaCentrala(pUzavierka As tDennaUzavierka) As Boolean

        Dim tmpOk As Boolean = True

        Info.ListInicializacia("Aktualizácia centrály", "Priebeh aktualizácie:", True, Integer.MinValue, Integer.MaxValue)
        Info.OknoList.StartPosition = FormStartPosition.CenterScreen
        Info.OknoList.ShowInTaskbar = True
        Info.ListShow(False)
        Application.DoEvents()


        Remote = New RemoteDataEcoSun(Me.ADE)

        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Pripojenie na centrálu", String.Empty)

        If Not Remote.Inicializacia(Me.ADE.AktualneSDatoveProstredie.Remote.CentralaOid, True, False).Item1 Then tmpOk = False

        If tmpOk Then

            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Prihlásenie používateľa", String.Empty)

            If Not Remote.Login(Me.ADE.AktualneSDatoveProstredie.Remote.Uzivatel, Me.ADE.AktualneSDatoveProstredie.Remote.Heslo, True).Item1 Then tmpOk = False

        End If

        If tmpOk Then

            If Not Remote.AktualizaciaUzavierka(pUzavierka.Oid) Then tmpOk = False

        End If

        Remote.Dispose()

        Return tmpOk

    End Function

    ''' <summary>
    ''' Asks for a date range first, and cancelling the dialog returns False before any connection
    ''' is made. It then follows the same connect-and-login sequence as the upload and checks the
    ''' central office's documents for the current fiscal register's DKP in that range. Fiscal.DKP
    ''' is read only after FiscalInicializacia has succeeded.
    ''' </summary>
    Private Function KontrolaCentrala(pUzavierka As tDennaUzavierka) As Boolean

        Dim tmpOk As Boolean = True

        If Not Me.FiscalInicializacia(False) Then Return False

        Dim tmpOd As New ShopUzavierkaDennaKontrola(Me.AWE, Me.ParentForm, pUzavierka.CisloUzavierky, "Doklady v centrále")
        If tmpOd.ShowDialog() <> DialogResult.OK Then Return False

        Info.ListInicializacia("Kontrola dokladov v centrále", "Priebeh aktualizácie:", True, Integer.MinValue, Integer.MaxValue)
        Info.OknoList.StartPosition = FormStartPosition.CenterScreen
        Info.OknoList.ShowInTaskbar = True
        Info.ListShow(False)
        Application.DoEvents()

        Remote = New RemoteDataEcoSun(Me.ADE)

        Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Pripojenie na centrálu", String.Empty)

        If Not Remote.Inicializacia(Me.ADE.AktualneSDatoveProstredie.Remote.CentralaOid, True, False).Item1 Then tmpOk = False

        If tmpOk Then

            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, "Prihlásenie používateľa", String.Empty)

            If Not Remote.Login(Me.ADE.AktualneSDatoveProstredie.Remote.Uzivatel, Me.ADE.AktualneSDatoveProstredie.Remote.Heslo, True).Item1 Then tmpOk = False

        End If


        If tmpOk Then

            If Not Remote.KontrolaDokladov(Fiscal.DKP, tmpOd.Od, tmpOd.Do) Then tmpOk = False

        End If

        Remote.Dispose()

        Return tmpOk

    End Function

    ''' <summary>
    ''' A failed connection shows the list as a dialog so the user sees the error before the calling
    ''' method gives up.
    ''' </summary>
    Private Sub Remote_OnPripojenie(pOK As Boolean) Handles Remote.OnPripojenie

        If pOK Then
            Info.ListRiadokPridatVysledok("OK")
        Else
            Info.ListRiadokPridatVysledok("Chyba!")
            Info.ListShowDialog(False)
        End If

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Login results are handled the same way as connection results, and a failure is shown as a
    ''' dialog.
    ''' </summary>
    Private Sub Remote_OnPrihlasenie(pOK As Boolean) Handles Remote.OnPrihlasenie

        If pOK Then
            Info.ListRiadokPridatVysledok("OK")
        Else
            Info.ListRiadokPridatVysledok("Chyba!")
            Info.ListShowDialog(False)
        End If

        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Passes each status line from the remote update into the progress list unchanged.
    ''' </summary>
    Private Sub Remote_OnAktualizaciaStatus(Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType, Text As String, Poznamka As String) Handles Remote.OnAktualizaciaStatus

        Info.ListRiadokPridat(Typ, Text, Poznamka)

        Application.DoEvents()

    End Sub


    Private Sub Remote_OnAktualizaciaStatusVysledok(Text As String) Handles Remote.OnAktualizaciaStatusVysledok


        Info.ListRiadokPridatVysledok(Text)

        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Starts the progress bar with the total count reported by the remote OASIS closing update.
    ''' </summary>
    Private Sub Remote_OnAktualizaciaOasisUzavierkaZaciatok(pCelkom As Integer) Handles Remote.OnAktualizaciaOasisUzavierkaZaciatok


        Info.ListProgress(1, 1, pCelkom)

        Application.DoEvents()


    End Sub


    ''' <summary>
    ''' Moves the progress bar to the current position reported during the update.
    ''' </summary>
    Private Sub Remote_OnAktualizaciaOasisUzavierkaPriebeh(pAktualny As Integer) Handles Remote.OnAktualizaciaOasisUzavierkaPriebeh

        Info.ListProgress(pAktualny, Integer.MinValue, Integer.MaxValue)

        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' The finished update shows the list as a dialog, which is where the user has to confirm the
    ''' status mentioned in the upload handler.
    ''' </summary>
    Private Sub Remote_OnAktualizaciaOasisUzavierkaKoniec() Handles Remote.OnAktualizaciaOasisUzavierkaKoniec

        Info.ListShowDialog(False)
        Application.DoEvents()


    End Sub

    ''' <summary>
    ''' Shows the cash drawer state with no closing passed, unlike the next handler, which passes
    ''' the selected closing.
    ''' </summary>
    Private Sub BarButtonItemZasuvkaStav_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZasuvkaStav.ItemClick
        If Not FiscalInicializacia(False) Then Exit Sub

        Dim tmpForm = New ShopZasuvkaStav(Me.oAplikaciaWin, Me.ParentForm, Me.Uow, Nothing)

        tmpForm.ShowDialog()
    End Sub

    Private Sub BarButtonItemZasuvkaStavUzavierka_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZasuvkaStavUzavierka.ItemClick
        Dim tmpDennaUzavierka As tDennaUzavierka = VratEditDennaUzavierka()
        Dim tmpForm As ShopZasuvkaStav

        If tmpDennaUzavierka Is Nothing Then Exit Sub

        If Not FiscalInicializacia(False) Then Exit Sub

        tmpForm = New ShopZasuvkaStav(Me.oAplikaciaWin, Me.ParentForm, Me.Uow, tmpDennaUzavierka)

        tmpForm.ShowDialog()

    End Sub

End Class
End Namespace
