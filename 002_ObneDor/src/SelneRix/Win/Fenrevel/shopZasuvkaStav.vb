' Shows the cash-drawer state as a grid of currency amounts and can print it or copy single
' values. On load, and again when the checkbox changes after load, Zobrazit fills the layout from
' the Stav totals and from daily totals read through Fiscal. The rows and formulas it uses depend
' on the fiscal device type. Tlacit sends a text form of the same Stav to the fiscal printer.
' Every value cell shares one double-click handler that copies its number to the clipboard.
Imports System.Globalization
Imports ObneDor.SelneRix.Data
Imports ObneDor.EcoSun.Data.FiscalEcoSun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Partial Public Class ShopZasuvkaStav
    Inherits bXtraFormSelneRix


    ''' <summary>
    ''' Rebuilds every value from scratch, so it can run many times. The wait indicator and
    ''' BeginUpdate/EndUpdate frame the work so the layout redraws once at the end rather than after
    ''' each of the many Text assignments.
    ''' </summary>
    Private Sub Zobrazit()
        SpolFun.WaitForStartApp(True, "Prebieha výpočet...", "ČP", Nothing, Nothing, False)
        BLayoutControlMain.BeginUpdate()

        Select Case TypStavuOkno
            Case ZasuvkaStav.eTyp.Celkovy
                SimpleLabelItemDenneData.Text = "Dáta za tento rok"
            Case ZasuvkaStav.eTyp.Dnesny
                SimpleLabelItemDenneData.Text = "Dáta od poslednej uzávierky"
            Case ZasuvkaStav.eTyp.ZaUzavierku
                ' With a closure whose CisloUzavierky is 15 this reads "Dáta za uzávierku č. 15".
                ' Without a closure the number part is omitted.
                SimpleLabelItemDenneData.Text = $"Dáta za uzávierku{If(Uzavierka IsNot Nothing, $" č. {Uzavierka.CisloUzavierky}", String.Empty)}"
        End Select

        ' The checkbox item is hidden only in the closure view. ContentVisible hides the control
        ' but keeps its layout slot.
        BLayoutControlItemLenDnesne.ContentVisible = TypStavuOkno <> ZasuvkaStav.eTyp.ZaUzavierku

        ' Each row fills three cells from the matching Stav members with the P, V and C suffixes,
        ' all formatted with ToCurrency.
        EmptySpaceItemDataTrzbaP.Text = Stav.TrzbaP.ToCurrency
        EmptySpaceItemDataTrzbaV.Text = Stav.TrzbaV.ToCurrency
        EmptySpaceItemDataTrzbaC.Text = Stav.TrzbaC.ToCurrency
        EmptySpaceItemDataVkladVyberP.Text = Stav.VkladVyberP.ToCurrency
        EmptySpaceItemDataVkladVyberV.Text = Stav.VkladVyberV.ToCurrency
        EmptySpaceItemDataVkladVyberC.Text = Stav.VkladVyberC.ToCurrency
        EmptySpaceItemDataHotovostP.Text = Stav.HotovostP.ToCurrency
        EmptySpaceItemDataHotovostV.Text = Stav.HotovostV.ToCurrency
        EmptySpaceItemDataHotovostC.Text = Stav.HotovostC.ToCurrency
        EmptySpaceItemDataPlatobneKartyP.Text = Stav.PlatobnaKartaP.ToCurrency
        EmptySpaceItemDataPlatobneKartyV.Text = Stav.PlatobnaKartaV.ToCurrency
        EmptySpaceItemDataPlatobneKartyC.Text = Stav.PlatobnaKartaC.ToCurrency
        EmptySpaceItemDataQrKodyP.Text = Stav.QrKodyP.ToCurrency
        EmptySpaceItemDataQrKodyV.Text = Stav.QrKodyV.ToCurrency
        EmptySpaceItemDataQrKodyC.Text = Stav.QrKodyC.ToCurrency
        EmptySpaceItemDataGastroListkyP.Text = Stav.GastroListokP.ToCurrency
        EmptySpaceItemDataGastroListkyV.Text = Stav.GastroListokV.ToCurrency
        EmptySpaceItemDataGastroListkyC.Text = Stav.GastroListokC.ToCurrency
        EmptySpaceItemDataPoukazkyP.Text = Stav.PoukazkaP.ToCurrency
        EmptySpaceItemDataPoukazkyV.Text = Stav.PoukazkaV.ToCurrency
        EmptySpaceItemDataPoukazkyC.Text = Stav.PoukazkaC.ToCurrency
        EmptySpaceItemDataKuponyP.Text = Stav.KuponP.ToCurrency
        EmptySpaceItemDataKuponyV.Text = Stav.KuponV.ToCurrency
        EmptySpaceItemDataKuponyC.Text = Stav.KuponC.ToCurrency
        EmptySpaceItemDataCelkomC.Text = Stav.Celkom.ToCurrency
        EmptySpaceItemDataZasuvkaC.Text = Stav.Zasuvka.ToCurrency
        EmptySpaceItemDataCentoveVyrovnanieC.Text = Stav.CentoveVyrovnanie.ToCurrency

        ' For the listed device types, the first row shows turnover that includes invoice
        ' payments, and the last row shows rounding. For every other type, the first row is plain
        ' sales and the last row is the combined total.
        Select Case Fiscal.TypFiscal
            Case eTypFiscal.EFoxEKasa, eTypFiscal.FiskalProTX, eTypFiscal.FiskalProAndroid, eTypFiscal.TaxIS, eTypFiscal.Emulator, eTypFiscal.eKasaVirtualna
                EmptySpaceItemFiscalPredajeT.Text = "Obrat celkom"
                EmptySpaceItemFiscalVkladyT.Text = "Vklady"
                EmptySpaceItemFiscalVyberyT.Text = "Výbery"
                EmptySpaceItemFiscalUhradyFaT.Text = "Úhrady faktúr"
                EmptySpaceItemFiscalObratT.Text = "Centové vyrovnanie"

                ' The virtual eKasa shows placeholders and makes no Fiscal total calls at all.
                If Fiscal.TypFiscal = eTypFiscal.eKasaVirtualna Then
                    EmptySpaceItemFiscalPredajeC.Text = "[Nedostupné]"
                    EmptySpaceItemFiscalVkladyC.Text = "[Nedostupné]"
                    EmptySpaceItemFiscalVyberyC.Text = "[Nedostupné]"
                    EmptySpaceItemFiscalUhradyFaC.Text = "[Nedostupné]"
                    EmptySpaceItemFiscalObratC.Text = "[Nedostupné]"
                Else
                    ' Sales 100 plus invoice payments 20 displays 120. The same 20 also appears on
                    ' its own in the invoice-payments row.
                    EmptySpaceItemFiscalPredajeC.Text = (Fiscal.TotalZaDenPredaj() + Fiscal.TotalZaDenUhradaFaktury()).ToCurrency
                    EmptySpaceItemFiscalVkladyC.Text = Fiscal.TotalZaDenVklad().ToCurrency
                    EmptySpaceItemFiscalVyberyC.Text = Fiscal.TotalZaDenVyber().ToCurrency
                    EmptySpaceItemFiscalUhradyFaC.Text = Fiscal.TotalZaDenUhradaFaktury().ToCurrency
                    EmptySpaceItemFiscalObratC.Text = Fiscal.TotalZaDenZaokruhlenie().ToCurrency
                End If

            Case Else
                EmptySpaceItemFiscalPredajeT.Text = "Predaje"
                EmptySpaceItemFiscalVkladyT.Text = "Vklady"
                EmptySpaceItemFiscalVyberyT.Text = "Výbery"
                EmptySpaceItemFiscalUhradyFaT.Text = "Úhrady faktúr"
                EmptySpaceItemFiscalObratT.Text = "PREDAJE CELKOM"

                EmptySpaceItemFiscalPredajeC.Text = Fiscal.TotalZaDenPredaj().ToCurrency
                EmptySpaceItemFiscalVkladyC.Text = Fiscal.TotalZaDenVklad().ToCurrency
                EmptySpaceItemFiscalVyberyC.Text = Fiscal.TotalZaDenVyber().ToCurrency
                EmptySpaceItemFiscalUhradyFaC.Text = Fiscal.TotalZaDenUhradaFaktury().ToCurrency
                ' This is the same sum shown in the first row of the other branch, here placed
                ' under the "PREDAJE CELKOM" label.
                EmptySpaceItemFiscalObratC.Text = (Fiscal.TotalZaDenPredaj() + Fiscal.TotalZaDenUhradaFaktury()).ToCurrency
        End Select

        BLayoutControlMain.EndUpdate()
        ' Called after EndUpdate, so the layout it records is the one with the new texts and
        ' visibility applied.
        BLayoutControlMain.SetDefaultLayout()
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
    End Sub

    ''' <summary>
    ''' Prints the state exactly as Fiscal formats it from Stav, not the on-screen texts. The wait
    ''' indicator stays up while the printer works.
    ''' </summary>
    Private Sub Tlacit()
        SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
        Fiscal.PriamaTlac(Fiscal.ZasuvkaVratStavAkoText(Stav))
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The icon is copied from the parent form, so pParentForm must not be Nothing. Uzavierka is
    ''' kept for the heading shown in the closure view.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pUow As UnitOfWorkSelneRix, pUzavierka As tDennaUzavierka)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        Icon = pParentForm.Icon
        Uow = pUow
        Uzavierka = pUzavierka
    End Sub

    Private Sub ShopZasuvkaStav_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Stops the designer from running Zobrazit, which calls Fiscal and the wait indicator.
        If Systemove.IsDesignMode Then Exit Sub

        Zobrazit()
    End Sub

    Private Sub BCheckEditLenDnesne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditLenDnesne.CheckedChanged
        ' Changes that fire before the form has finished loading are ignored, so the first fill
        ' comes only from the Load handler.
        If Not Loaded Then Exit Sub
        Zobrazit()
    End Sub

    Private Sub BSimpleButtonTlac_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlac.Click
        Tlacit()
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Turns the displayed text back into a number. It removes the current culture's currency
    ''' symbol and plain spaces, then parses what is left. For example, "1 234,50 €" becomes
    ''' "1234,50", then 1234.5. The decimal is written back with the current culture's default
    ''' format, so the clipboard holds a bare number without grouping or symbol.
    ''' </summary>
    Private Sub SchrankaTootlip(pPrvok As bEmptySpaceItem)
        Dim strCastka As String = pPrvok.Text.Replace(NumberFormatInfo.CurrentInfo.CurrencySymbol, String.Empty).Replace(" ", String.Empty)

        Dim castka As Decimal = strCastka.ToDecimal
        Clipboard.SetText(castka.ToString)

        ' The message quotes the original formatted text. The tooltip appears at the mouse
        ' position for 2000 ms.
        Dim t = New ToolTip
        t.Show($"Hodnota {pPrvok.Text} bola skopírovaná do schránky Windows", Me, PointToClient(MousePosition), 2000)
    End Sub

    Private Sub EmptySpaceItem_DoubleClick(sender As Object, e As EventArgs) Handles _
        EmptySpaceItemDataTrzbaP.DoubleClick,
        EmptySpaceItemDataHotovostP.DoubleClick,
        EmptySpaceItemDataPlatobneKartyP.DoubleClick,
        EmptySpaceItemDataGastroListkyP.DoubleClick,
        EmptySpaceItemDataPoukazkyP.DoubleClick,
        EmptySpaceItemDataKuponyP.DoubleClick,
        EmptySpaceItemDataTrzbaV.DoubleClick,
        EmptySpaceItemDataHotovostV.DoubleClick,
        EmptySpaceItemDataPlatobneKartyV.DoubleClick,
        EmptySpaceItemDataGastroListkyV.DoubleClick,
        EmptySpaceItemDataPoukazkyV.DoubleClick,
        EmptySpaceItemDataKuponyV.DoubleClick,
        EmptySpaceItemDataTrzbaC.DoubleClick,
        EmptySpaceItemDataHotovostC.DoubleClick,
        EmptySpaceItemDataPlatobneKartyC.DoubleClick,
        EmptySpaceItemDataGastroListkyC.DoubleClick,
        EmptySpaceItemDataPoukazkyC.DoubleClick,
        EmptySpaceItemDataKuponyC.DoubleClick,
        EmptySpaceItemDataVkladVyberV.DoubleClick,
        EmptySpaceItemDataVkladVyberP.DoubleClick,
        EmptySpaceItemDataVkladVyberC.DoubleClick,
        EmptySpaceItemDataCelkomC.DoubleClick,
        EmptySpaceItemDataZasuvkaC.DoubleClick,
        EmptySpaceItemFiscalVkladyC.DoubleClick,
        EmptySpaceItemFiscalPredajeC.DoubleClick,
        EmptySpaceItemFiscalVyberyC.DoubleClick,
        EmptySpaceItemFiscalUhradyFaC.DoubleClick,
        EmptySpaceItemFiscalObratC.DoubleClick,
        EmptySpaceItemDataCentoveVyrovnanieC.DoubleClick

        ' One handler serves every value cell. Any sender that is not a bEmptySpaceItem leaves the
        ' method without copying anything.
        Dim prvok As bEmptySpaceItem = Nothing
        If TypeOf sender Is bEmptySpaceItem Then
            prvok = CType(sender, bEmptySpaceItem)
        End If
        If prvok Is Nothing Then Exit Sub

        SchrankaTootlip(prvok)
    End Sub
End Class
End Namespace
