' Menu handlers for a grid panel of stock cards. They clear selection state, move card images into
' a "vymazane" subfolder, export every card's stock to a fixed text file, export selected cards as
' digital price labels to CSV, pass price settings on to a child card panel, and refresh catalog
' columns. The shared state is selectedRows and VybranyObjectMulti, cleared whenever visibility
' changes. A nested grid-traversal class applies one of three PLU actions to each row, chosen by
' which constructor built it.
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.DirectX.Common.Direct2D
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Helpers
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.ImageGallery
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.DataSpolFun
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridKarta
    Inherits uPanelGrid

#Region "Menu - Itemclick"

    Private Sub BarButtonItemKartyRozdielPocStav_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKartyRozdielPocStav.ItemClick
        KartySRozdielPocStavPrepocet()
    End Sub

    ''' <summary>
    ''' Visibility change can fire before selectedRows or VybranyObjectMulti exist, hence the
    ''' null-conditional calls. It fires on both show and hide, so no selection survives the panel
    ''' being hidden.
    ''' </summary>
    Private Sub uPanelGridKarta_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        selectedRows?.Clear()
        Me.VybranyObjectMulti?.RemoveAll()
    End Sub

    ''' <summary>
    ''' Zeroes the manually entered quantity on each selected row before dropping the grid selection
    ''' and the list. Unlike the visibility handler, this expects selectedRows to be set.
    ''' </summary>
    Friend Sub VynulujSelection()
        If selectedRows.Count > 0 Then
            For Each Row In selectedRows
                Row.RucneZadaneMnozstvo = 0
            Next
        End If
        GridView.ClearSelection()
        selectedRows.Clear()
    End Sub

    Private Sub BarButtonItemHromOdstanenieObr_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromOdstanenieObr.ItemClick
        ' DajOznacene yields Nothing when the user backs out, and then no files are touched.
        Dim lObjects = DajOznacene("Hromadné odstránenie obrázkov", "Odstrániť obrázky", Nothing, True, False, False, False, eTypVyberu.Standard)
        If lObjects IsNot Nothing Then
            If Info.Yn("Spustením funkcie sa vymažú všetky obrázky (súbory na disku) pre vybrané karty. Pokračovať?") Then
                For Each lKarta As tKarta In lObjects
                    For Each lKatalogKartaObraz In lKarta.Katalog.Obrazky("")
                        If File.Exists(lKatalogKartaObraz.UplnyNazov) Then
                            ' Images are not deleted outright but moved into a "vymazane" folder
                            ' beside them, e.g. C:\img\a.jpg ends up as C:\img\vymazane\a.jpg, so
                            ' they can be restored by hand.
                            Dim vymazanyFolder = Path.Combine(Path.GetDirectoryName(lKatalogKartaObraz.UplnyNazov), "vymazane")
                            If Not Directory.Exists(vymazanyFolder) Then Directory.CreateDirectory(vymazanyFolder)
                            ' An older copy with the same name is removed first, because File.Copy
                            ' without the overwrite flag throws when the target exists.
                            If File.Exists(Path.Combine(vymazanyFolder, Path.GetFileName(lKatalogKartaObraz.UplnyNazov))) Then File.Delete(Path.Combine(vymazanyFolder, Path.GetFileName(lKatalogKartaObraz.UplnyNazov)))
                            File.Copy(lKatalogKartaObraz.UplnyNazov, Path.Combine(vymazanyFolder, Path.GetFileName(lKatalogKartaObraz.UplnyNazov)))
                            File.Delete(lKatalogKartaObraz.UplnyNazov)
                        End If
                    Next
                Next
                ' Shown whenever the user confirmed, even if no image existed on disk.
                Info.Oznam("Akcia prebehla v poriadku. Obrázky boli vymazané")
            End If
        End If
    End Sub

    Private Sub btnExportRalvevio_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExportRalvevio.ItemClick
        AplikaciaWin.WaitCursorStart()
        ' Only the grid display is refreshed here; the export below reads the database through its
        ' own unit of work, not the grid rows.
        RefreshGrid()
        AplikaciaWin.WaitCursorEnd()
        Dim lStav As String
        Dim ReturnVal As List(Of String)

        Using Uow As New UnitOfWorkEcoSun(ADE)
            AplikaciaWin.WaitCursorStart()
            ' No filter or selection is applied, so every card of every warehouse is exported.
            Dim query = From k In New XPQuery(Of tKarta)(Uow)
                        Select k.Katalog.Cislo, k.Katalog.EAN, k.Katalog.Nazov, k.Katalog.Hmotnost, k.Stav, Sklad = k.Sklad.Cislo, k.Sklad.Neviazany, CenaNakupBezDphNeviazana = k.CenaNakupBezDph, k.Katalog.CenaNakupBezDph
            ' ToList materialises the projection so ordering by catalog number happens in memory.
            Dim vystupData = From k In query.ToList Order By k.Cislo

            AplikaciaWin.WaitCursorEnd()

            ' Header line, which is why the final count shown is ReturnVal.Count - 1.
            ReturnVal = New List(Of String) From {"CMAT;EAN;NAZOV;STAV;CENA;SKLAD;HMOTN"}

            'Čísla treba formátovať napevno s daným počtom desatinných miest - pri formátovaní čísla s argumentom N to nie je akceptované kvôli nastaveniu v Regionálnom nastavení systému.
            'Zrejme by sa to dalo nastaviť konstantu CultureInfo, ale tým by sme to aplikovali asi na celý formulár?
            Dim formatCislo6 = Function(dec As Decimal, desatinnychMiest As Integer) dec.ToString($"F{desatinnychMiest}", System.Globalization.CultureInfo.InvariantCulture)

            Dim pocetKariet As Integer = vystupData.Count
            AplikaciaWin.ProgressBarInit("Export kariet", pocetKariet)
            Dim i As Integer = 1
            For Each radek In vystupData
                AplikaciaWin.ProgressBarUpdate($"Karta {i}/{pocetKariet} - {radek.Cislo} - {radek.Nazov}", i)
                i += 1
                lStav = formatCislo6(radek.Stav, 6)
                ' A Neviazany warehouse uses the card's own purchase price, otherwise the
                ' catalog's. With the invariant culture, stock 12.5 becomes "12.500000" and weight
                ' 1.2 becomes "1.200".
                Dim lCena = formatCislo6(If(radek.Neviazany, radek.CenaNakupBezDphNeviazana, radek.CenaNakupBezDph), 6)
                Dim lHmotnost = formatCislo6(radek.Hmotnost, 3)
                ReturnVal.Add($"{radek.Cislo};{radek.EAN};{radek.Nazov};{lStav};{lCena};{radek.Sklad};{lHmotnost}")
            Next

            AplikaciaWin.ProgressBarClose()

            AplikaciaWin.WaitCursorStart()
            ' The file name is fixed and WriteAllLines overwrites it on each run, encoded as
            ' windows-1250.
            Dim nazovSuboru As String = Path.Combine(ADE.Nastavenia.GlobalOasis.Ralvevio_cestaPreExportImport, "sklad.txt")
            File.WriteAllLines(nazovSuboru, ReturnVal, System.Text.Encoding.GetEncoding("windows-1250"))

            AplikaciaWin.WaitCursorEnd()
            Info.Oznam($"Vyexportovaných {(ReturnVal.Count - 1).ToString("n0")} kariet", nazovSuboru)
        End Using
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Dim lObjects = DajOznacene("Export položiek do .CSV súboru", "Exportovať", Nothing, False, False, False, False, eTypVyberu.Standard)
        If lObjects Is Nothing Then Exit Sub

        'CSV generacia
        Dim DefaultExportCenovky As String = CStr(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirDigitCenovky", ""))
        If String.IsNullOrEmpty(DefaultExportCenovky) Then
            DefaultExportCenovky = Fw.Base.Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If
        Dim dirD As New Windows.Forms.FolderBrowserDialog With {.SelectedPath = DefaultExportCenovky}
        If dirD.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' Fixed file name, and append is False, so an earlier export is replaced.
                Using writer As New StreamWriter(dirD.SelectedPath & "\Digitálne cenovky.csv", False, System.Text.Encoding.UTF8)
                    writer.WriteLine("store;sku;ean;showLogo;supplier;name;price;currency;unit_price;unit_price_unit;price_exc_vat;nfcUrl")
                    For Each Karta As tKartaSkladova In lObjects
                        ' Each selected card's catalog entry is loaded by Oid through the panel's
                        ' Uow.
                        Dim Katalog As tKatalog = Uow.FindObject(Of tKatalog)(New BinaryOperator("Oid", Karta.GetKatalog))
                        Dim unit_price_unit As String = If(Katalog.MJPreTlacStitkov IsNot Nothing, Katalog.MJPreTlacStitkov.Kod, If(Katalog.MJ IsNot Nothing, Katalog.MJ.Kod, ""))
                        Dim divider As Decimal = 1
                        If Katalog.PocetJednPreTlacStitkov > 0 Then
                            divider = Katalog.PocetJednPreTlacStitkov
                        End If
                        ' Per-unit price is the VAT price divided by the label unit count, times
                        ' the label unit coefficient. For example, CenaDph1 6.00 with
                        ' PocetJednPreTlacStitkov 3 and no coefficient gives 2.00. A count of 0 or
                        ' less keeps the divisor at 1, and a zero coefficient counts as 1.
                        Dim lUnit_price As Decimal = (Katalog.CenaDph1 / divider) * If(Katalog.MJPreTlacStitkov IsNot Nothing AndAlso Katalog.MJPreTlacStitkov.KoeficientPreTlacStitkov <> 0, Katalog.MJPreTlacStitkov.KoeficientPreTlacStitkov, 1)
                        ' N2 uses the current culture, unlike the invariant F format in the stock
                        ' export, so the decimal separator follows regional settings. "OR-DK" and
                        ' 11 are written as constants.
                        writer.WriteLine($"OR-DK;{Katalog.Cislo};{Katalog.EAN};11;{If(Katalog.HlavnyDodavatel?.Organizacia?.SkratenyNazov, "")};{Katalog.Nazov2};{Katalog.CenaDph1:N2};EUR;{lUnit_price:N2};{unit_price_unit};{Katalog.CenaBezDph1:N2};{If(Katalog.VlastnaOrganizacia?.Web, "")};")
                    Next
                End Using
                Info.Oznam("Export bol úspešne dokončený. " & dirD.SelectedPath & "\Digitálne cenovky.csv")
            Catch ex As Exception
                Info.Oznam("Počas exportu do CSV sa vyskytla chyba:" & vbCrLf & ex.Message)
            End Try
        End If
        ' Runs whether or not the dialog was confirmed or the export succeeded.
        Microsoft.Win32.Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirDigitCenovky", dirD.SelectedPath)
    End Sub

#End Region

#Region "Nastavenie ceny, typu ceny"

    Private Sub BarEditItemCenaPopEdit_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemCenaPopEdit.EditValueChanged
        ' The first uPanelGridKarta among ChildPanels is cached in ChildUPanelGridKarta, so the
        ' search runs only until one is found.
        If ChildUPanelGridKarta Is Nothing Then
            For Each item In ChildPanels
                If TypeOf item Is uPanelGridKarta Then
                    ChildUPanelGridKarta = CType(item, uPanelGridKarta)
                    Exit For
                End If
            Next
        End If
        If ChildUPanelGridKarta IsNot Nothing Then
            With ChildUPanelGridKarta
                ' Setting the child's EditValue can raise the child's own handler, which pushes
                ' the same values one level further down.
                .BarEditItemCenaPopEdit.EditValue = BarEditItemCenaPopEdit.EditValue
                .VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue = VyberTypuCeny1.BImageComboBoxEditCenovaHladina.EditValue
                .VyberTypuCeny1.BCheckEditSDph.Checked = VyberTypuCeny1.BCheckEditSDph.Checked
                ' Unqualified inside the With, so it refreshes this panel's grid, not the child's.
                RefreshGrid()
            End With
        End If
    End Sub

#End Region

#Region "Oprava neaktuálnych stĺpcov"
    Private Sub BarButtonItemAktualizovaStlpceZKatalogu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualizovaStlpceZKatalogu.ItemClick
        ' Wait cursor around a synchronous call that blocks the UI until the columns are updated.
        Cursor = Cursors.WaitCursor
        DataSpolfunEcoSun.AktualizujStlpceZKatalogu(oAplikaciaData)
        Cursor = Cursors.Default
    End Sub
#End Region

#Region "PrehladavaniePanelGridu"

    Partial Private Class PrehladavaniePanelGridu_RiadeniePLU
        Inherits PrehladavaniePanelGridu
        ''' <summary>
        ''' Chosen by the constructor used: the start-value overload generates, the criteria
        ''' overload clears, the parameterless one counts.
        ''' </summary>
        Enum eManipulacia
            Nulovat
            Generovat
            ZistitPocet
        End Enum

        Private _sposobManipulacie As eManipulacia
        Private _useTovCislo As Boolean
        ''' <summary>
        ''' Starting PLU value handed to the generating mode; its use lies in GenerujPLU.
        ''' </summary>
        Private _generatedPLU As Integer

        Public Property PocetVybranych As Integer = 0

        Public Property SposobManipulacie As eManipulacia
            Get
                Return _sposobManipulacie
            End Get
            Set(value As eManipulacia)
                _sposobManipulacie = value
            End Set
        End Property

        ''' <summary>
        ''' Generating mode takes the first PLU value and whether the goods number is used.
        ''' </summary>
        Sub New(lStartPLUValue As Integer, lUseTovCislo As Boolean)
            _generatedPLU = lStartPLUValue
            _sposobManipulacie = eManipulacia.Generovat
            _useTovCislo = lUseTovCislo
        End Sub

        ''' <summary>
        ''' Sets clearing mode; the criteria argument is not stored.
        ''' </summary>
        Sub New(lCriteria As CriteriaOperator)
            _sposobManipulacie = eManipulacia.Nulovat
        End Sub

        ''' <summary>
        ''' Counting mode leaves PocetVybranych to be read after the traversal.
        ''' </summary>
        Sub New()
            _sposobManipulacie = eManipulacia.ZistitPocet
        End Sub

        ''' <summary>
        ''' Handles one grid row, which must be a tKartaSkladova or the cast throws.
        ''' </summary>
        Protected Overrides Sub NastavRiadok(ByRef lRow As Object)
            Dim karta = CType(lRow, tKartaSkladova)
            If _sposobManipulacie = eManipulacia.Generovat Then
                GenerujPLU(karta)
            ElseIf _sposobManipulacie = eManipulacia.Nulovat Then
                NulujPLU(karta)
            Else
                ' Counting mode only tallies cards whose PLU is above 0 and changes no data.
                PocetVybranych = CInt(IIf(karta.CisloPLU > 0, PocetVybranych + 1, PocetVybranych))
            End If
        End Sub

    End Class
#End Region

End Class
End Namespace
