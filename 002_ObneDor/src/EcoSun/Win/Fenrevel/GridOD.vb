Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class GridOD
    Inherits GridODPFV
#Region "Deklaracie premennych"
#End Region
#Region " Windows Form Designer generated code "

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        Me.Name = "GridOD"
        FaSkl = eFaSkl.Skl
        Me.Text = "Objednávky došlé"
        ' Only records with OBJ set to True are listed here.
        CriteriaFaDl = DevExpress.Data.Filtering.CriteriaOperator.Parse("OBJ=?", True)
        UPanelGridVE.defVolbaTlacak = 162
        UPanelGridVE.RokVisible = True
        UPanelGridVE.NedavatMesiacDoTextu = True
        ' The tab is built in the constructor, before Load, so it already exists when Load first
        ' fills in the code.
        InicializujZalozkuQrKodObjednavky()
    End Sub

#End Region
    Private qrKodObjednavky As BarCodeControl
    Private zalozkaQrKodObjednavky As bXtraTabPage

    Private Sub GridOD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyBase.UrobNadpisRot("Objednávky došlé", True)
        AktualizujQrKodObjednavky()
    End Sub
    Private Sub InicializujZalozkuQrKodObjednavky()
        ' Without Roofing, neither the tab nor the control is created, so qrKodObjednavky stays
        ' Nothing and every refresh returns early.
        If Not AplikaciaData.SpolocneAppData.Roofing Then
            Return
        End If

        ' Byte mode with automatic version lets any characters of the order number be encoded, and
        ' the symbol grows as the text gets longer.
        Dim qr As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator() With {
            .CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte,
            .Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.AutoVersion
        }

        qrKodObjednavky = New DevExpress.XtraEditors.BarCodeControl() With {
            .AutoModule = True,
            .Dock = System.Windows.Forms.DockStyle.Fill,
            .Name = "QrKodObjednavky",
            .ShowText = True,
            .Symbology = qr,
            .Text = String.Empty
        }

        zalozkaQrKodObjednavky = New bXtraTabPage() With {
            .Name = "ZalozkaQrKodObjednavky",
            .PageVisibleByUser = True,
            .PageVisibleOnFirstStart = True,
            .Text = "EAN/QR objednávky",
            .Visibility = True
        }

        zalozkaQrKodObjednavky.Controls.Add(qrKodObjednavky)
        ' The page is appended after the tabs the base form already has, so it shows last.
        BXtraTabObjedPrijate.TabPages.Add(zalozkaQrKodObjednavky)
    End Sub

    ''' <summary>
    ''' Refreshing on every reload of child data keeps the code matched to the currently selected
    ''' order.
    ''' </summary>
    Private Sub UPanelGridVE_RefreshChildData() Handles UPanelGridVE.RefreshChildData
        AktualizujQrKodObjednavky()
    End Sub


    ''' <summary>
    ''' Metóda, ktorá aktualizuje EAN kód objednávky, nastaví hodnoty/vlastnosti ovládacieho prvku
    ''' <c>BarCodeControl</c> a zároveň nastaví viditeľnosť samotného ovládacieho prvku.
    ''' </summary>
    ''' <remarks>
    ''' <para>Vyhodnocuje viditelnosť samotného ovládacieho prvku v závislosti od aktuálnej objektovej hodnoty dokladu:</para>
    ''' <list type="bullet">
    ''' <item>Ovládací prvok je viditelný pre prípad, kedy zdrojový objekt má inštanciu vo svojej objektovej hierarchii.</item>
    ''' <item>Ovládací prvok je neviditeľný pre prípad, kedy zdrojový objekt pre daný doklad nemá inštanciu vo svojej objektovej hierarchii.</item>
    ''' </list>
    ''' <para>Používané ovládacie prvky:</para>
    ''' <list type="bullet">
    ''' <item>
    ''' <term>tDokladODPFV</term>
    ''' <description>Zdrojová inštancia digitálneho objektu pre hodnotu EAN kódu objednávky.</description>
    ''' </item>
    ''' <item>
    ''' <term>BarCodeControl</term>
    ''' <description>Ovládací prvok pre samotnú vizualizáciu daného záznamu.</description>
    ''' </item>
    ''' </list>
    ''' </remarks>
    Private Sub AktualizujQrKodObjednavky()
        ' This is Nothing whenever Roofing is off.
        If qrKodObjednavky Is Nothing Then
            Return
        End If

        ' When no order is selected, or the selected object is not a tDokladODPFV, this is
        ' Nothing.
        Dim doklad As tDokladODPFV = TryCast(UPanelGridVE.EditDoklad, tDokladODPFV)

        ' With no order, the text is cleared and the control is hidden, so the previous order's
        ' code is never left on screen.
        qrKodObjednavky.Text = If(doklad Is Nothing, String.Empty, doklad.CisloDokladuPreScan)
        qrKodObjednavky.Visible = doklad IsNot Nothing
    End Sub

End Class
End Namespace
