' Builds invoice lines and address-book organizations from invoice XML, and runs the import form
' around them. The load handler creates the unit of work luow that every lookup here shares. It
' also binds the document-type and card pickers according to lodkial. The file and folder buttons
' fill the two path editors, and the import button validates the form and passes both paths to
' ImportSpusti1. vytvorPolFSPePelmevex turns the per-rate totals of an invoice summary into up to
' four lines on a tDokladFS, and VytvorAddressbook finds or creates a tOrganizacia.
Option Compare Text

Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel

Imports System.IO

Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportInePohoda
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Adds one tPolFS line to ldokladVe for each VAT band under
    ''' inv:invoiceSummary/inv:homeCurrency that has nonzero amounts, in the order zero, reduced,
    ''' standard, second reduced. Each line takes the card chosen in BLookUpEditKarta, or the
    ''' fallback card knamat when none is chosen, with unit "ks" and a rate found by its percentage.
    ''' Parameter t_z is not read here.
    ''' </summary>
    Private Sub vytvorPolFSPePelmevex(polozky As Xml.XmlNode, ldokladVe As tDokladFS, NS As Xml.XmlNamespaceManager, t_z As String)
        ' Fixed store and catalog numbers that locate the fallback card; if no such card exists,
        ' knamat is Nothing and lines made without a chosen card get no card.
        Dim lnSKLAD_Cislo As String = "00"
        Dim lnKARTA_Katalog_Cislo As String = "ab"

        Dim sklad As tSklad = luow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), lnSKLAD_Cislo))
        Dim knamat As tKarta =
            luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0}.{1} = ? And ({2}.{3} = ?)", "Katalog", "Cislo", "Sklad", "Cislo"),
                                                              lnKARTA_Katalog_Cislo, lnSKLAD_Cislo))

        ' Resolves the card picked in the search lookup by its Oid; an empty editor gives no
        ' match, so karta is Nothing and the fallback card is used.
        Dim karta As tKarta = luow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), Me.BLookUpEditKarta.EditValue))

        Dim poradieRiadku As Integer = 0
        Dim polFS As tPolFS

        ' XmlNode's string indexer matches the child by its qualified name, so this depends on the
        ' literal inv prefix, unlike the SelectSingleNode calls that resolve prefixes through NS.
        Dim polozka As Xml.XmlNode = polozky("inv:invoiceSummary")

        If polozka IsNot Nothing Then

            Dim nodHomeCurrency As Xml.XmlNode = polozka.SelectSingleNode("inv:homeCurrency", NS)

            If nodHomeCurrency IsNot Nothing Then

                ' Nulova sadzba
                Dim nodPriceNone As Xml.XmlNode = nodHomeCurrency.SelectSingleNode("typ:priceNone", NS)
                ' A missing node gives Nothing; otherwise the text is converted by the ToDecimal
                ' extension.
                Dim valPriceNone As Decimal? = If(nodPriceNone Is Nothing, CType(Nothing, Decimal?), nodPriceNone.InnerText.ToDecimal())
                ' Comparing a Nothing Decimal? with 0 yields Nothing, which If treats as False, so
                ' a missing priceNone creates no line, just as an explicit 0 does.
                If valPriceNone <> 0 Then
                    polFS = New tPolFS(luow)
                    polFS.SetDokladFenrevel(ldokladVe)
                    polFS.Nazov = "položka v nulovej sadzbe"

                    If karta IsNot Nothing Then
                        polFS.SkladKarta = karta
                    Else
                        polFS.SkladKarta = knamat
                    End If
                    polFS.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))

                    polFS.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 0))
                    ' With no VAT in this band, the gross price equals the net price.
                    polFS.CenaBezDph = valPriceNone.Value
                    polFS.CenaDph = valPriceNone.Value
                    polFS.Prijem = 1
                    ' A negative amount is stored as its absolute value with Prijem -1, so the
                    ' sign moves to the direction flag; e.g. priceNone -50 gives CenaBezDph 50,
                    ' CenaDph 50, Prijem -1.
                    If valPriceNone < 0 Then
                        polFS.CenaBezDph = Math.Abs(polFS.CenaBezDph)
                        polFS.CenaDph = Math.Abs(polFS.CenaDph)
                        polFS.Prijem = -1
                    End If

                    ' poradieRiadku counts the lines created in this call, starting at 1.
                    poradieRiadku += 1

                    polFS.PoradieRiadku = poradieRiadku
                    ldokladVe.Polozky.Add(polFS)

                End If

                ' Znizena sadzba
                Dim nodPriceLow As Xml.XmlNode = nodHomeCurrency.SelectSingleNode("typ:priceLow", NS)
                Dim valPriceLow As Decimal? = If(nodPriceLow Is Nothing, CType(Nothing, Decimal?), nodPriceLow.InnerText.ToDecimal())
                Dim nodPriceLowSum As Xml.XmlNode = nodHomeCurrency.SelectSingleNode("typ:priceLowSum", NS)
                Dim valPriceLownodPriceLowSum As Decimal? = If(nodPriceLowSum Is Nothing, CType(Nothing, Decimal?), nodPriceLowSum.InnerText.ToDecimal())
                ' Both the net amount and its sum must be present and nonzero; if either node is
                ' missing the lifted comparison is Nothing and the band is skipped.
                If valPriceLow <> 0 AndAlso valPriceLownodPriceLowSum <> 0 Then
                    polFS = New tPolFS(luow)
                    polFS.SetDokladFenrevel(ldokladVe)
                    polFS.Nazov = "položka v zníženej sadzbe"
                    If karta IsNot Nothing Then
                        polFS.SkladKarta = karta
                    Else
                        polFS.SkladKarta = knamat
                    End If
                    polFS.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
                    ' The reduced percentage comes from application data, not from the XML.
                    polFS.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), luow.AplikaciaDataEcoSun.ZnizenaSadzbaDPH()))
                    polFS.CenaBezDph = valPriceLow.Value
                    ' CenaDph takes priceLowSum, the band's total, while CenaBezDph takes the net
                    ' priceLow.
                    polFS.CenaDph = valPriceLownodPriceLowSum.Value
                    polFS.Prijem = 1
                    ' Only the sign of the net amount decides the direction, and Abs is applied to
                    ' both prices; e.g. priceLow -100 with priceLowSum -110 gives 100, 110 and
                    ' Prijem -1.
                    If valPriceLow < 0 Then
                        polFS.CenaBezDph = Math.Abs(polFS.CenaBezDph)
                        polFS.CenaDph = Math.Abs(polFS.CenaDph)
                        polFS.Prijem = -1
                    End If

                    poradieRiadku += 1

                    ldokladVe.Polozky.Add(polFS)
                End If

                ' Zakladna sadzba
                Dim nodPriceHigh As Xml.XmlNode = nodHomeCurrency.SelectSingleNode("typ:priceHigh", NS)
                Dim valPriceHigh As Decimal? = If(nodPriceHigh Is Nothing, CType(Nothing, Decimal?), nodPriceHigh.InnerText.ToDecimal())
                Dim nodPriceHighSum As Xml.XmlNode = nodHomeCurrency.SelectSingleNode("typ:priceHighSum", NS)
                Dim valPriceHighSum As Decimal? = If(nodPriceHighSum Is Nothing, CType(Nothing, Decimal?), nodPriceHighSum.InnerText.ToDecimal())
                If valPriceHigh <> 0 AndAlso valPriceHighSum <> 0 Then
                    polFS = New tPolFS(luow)
                    polFS.SetDokladFenrevel(ldokladVe)
                    polFS.Nazov = "položka v základnej sadzbe"
                    If karta IsNot Nothing Then
                        polFS.SkladKarta = karta
                    Else
                        polFS.SkladKarta = knamat
                    End If
                    polFS.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
                    ' The standard percentage also comes from application data; priceHigh and
                    ' priceHighSum get the same sign handling as the reduced band.
                    polFS.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), luow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH()))
                    polFS.CenaBezDph = valPriceHigh.Value
                    polFS.CenaDph = valPriceHighSum.Value
                    polFS.Prijem = 1
                    If valPriceHigh < 0 Then
                        polFS.CenaBezDph = Math.Abs(polFS.CenaBezDph)
                        polFS.CenaDph = Math.Abs(polFS.CenaDph)
                        polFS.Prijem = -1
                    End If

                    poradieRiadku += 1

                    ldokladVe.Polozky.Add(polFS)
                End If

                ' Znizena sadzba 2
                Dim nodPrice3 As Xml.XmlNode = nodHomeCurrency.SelectSingleNode("typ:price3", NS)
                Dim valPrice3 As Decimal? = If(nodPrice3 Is Nothing, CType(Nothing, Decimal?), nodPrice3.InnerText.ToDecimal())
                Dim nodPrice3Sum As Xml.XmlNode = nodHomeCurrency.SelectSingleNode("typ:price3Sum", NS)
                Dim valPrice3Sum As Decimal? = If(nodPrice3Sum Is Nothing, CType(Nothing, Decimal?), nodPrice3Sum.InnerText.ToDecimal())
                If valPrice3 <> 0 AndAlso valPrice3Sum <> 0 Then
                    polFS = New tPolFS(luow)
                    polFS.SetDokladFenrevel(ldokladVe)
                    polFS.Nazov = "položka v druhej zníženej sadzbe"
                    If karta IsNot Nothing Then
                        polFS.SkladKarta = karta
                    Else
                        polFS.SkladKarta = knamat
                    End If
                    polFS.MJ = luow.FindObject(Of tMJ)(CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "ks"))
                    ' Unlike the reduced and standard bands, this rate is matched by the literal
                    ' percentage 5, not by application data.
                    polFS.DphSadzba = luow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = ?", "Percento"), 5))
                    polFS.CenaBezDph = valPrice3.Value
                    polFS.CenaDph = valPrice3Sum.Value
                    polFS.Prijem = 1
                    If valPrice3 < 0 Then
                        polFS.CenaBezDph = Math.Abs(polFS.CenaBezDph)
                        polFS.CenaDph = Math.Abs(polFS.CenaDph)
                        polFS.Prijem = -1
                    End If

                    poradieRiadku += 1

                    ldokladVe.Polozky.Add(polFS)
                End If
            End If
        End If
    End Sub

#Region "PROC"

    ''' <summary>
    ''' Imports one address-book entry. When identity has typ:extId, it matches an existing
    ''' tOrganizacia whose SkratenyNazov equals the typ:ids text; otherwise it matches Nazov against
    ''' typ:address/typ:company. Only when nothing matches is a new organization created and filled
    ''' by VytvorOrganizaciu, and existing ones are left unchanged.
    ''' </summary>
    Private Sub VytvorAddressbook(adresa As Xml.XmlNode, ns As Xml.XmlNamespaceManager)
        Dim organizacia As tOrganizacia
        Dim addresbookheader As Xml.XmlNode
        Dim identity As Xml.XmlNode
        Dim id As Xml.XmlNode = Nothing
        Dim address As Xml.XmlNode
        Dim adresa1 As Xml.XmlNode = Nothing
        Dim nazov As Xml.XmlNode = Nothing

        addresbookheader = adresa("adb:addressbookHeader")
        If addresbookheader IsNot Nothing Then

            ' Precondition: adb:identity must exist whenever the header does, because identity is
            ' indexed below without a check.
            identity = addresbookheader("adb:identity")
            id = identity("typ:extId")
            If id IsNot Nothing Then

                organizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "SkratenyNazov"), id("typ:ids").InnerText))
                If organizacia Is Nothing Then
                    organizacia = New tOrganizacia(luow)
                    address = identity("typ:address")
                    ' adresa1 is still Nothing here; id is the extId node that supplied the match
                    ' key.
                    VytvorOrganizaciu(organizacia, address, adresa1, id)

                    identity = addresbookheader("adb:phone")
                    If identity IsNot Nothing Then
                    End If

                    identity = addresbookheader("adb:mobil")
                    If identity IsNot Nothing Then
                    End If

                    identity = addresbookheader("adb:fax")
                    If identity IsNot Nothing Then
                    End If

                    identity = addresbookheader("adb:email")
                    If identity IsNot Nothing Then
                    End If

                    identity = addresbookheader("adb:web")
                    If identity IsNot Nothing Then
                    End If
                End If

            Else

                ' Without extId, the company name is the only match key; an entry with neither is
                ' skipped.
                address = identity("typ:address")
                nazov = address("typ:company")
                If nazov IsNot Nothing Then
                    organizacia = luow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}= ?", "Nazov"), nazov.InnerText))
                    If organizacia Is Nothing Then
                        organizacia = New tOrganizacia(luow)
                        ' id is Nothing on this path, so VytvorOrganizaciu receives no external
                        ' identifier.
                        VytvorOrganizaciu(organizacia, address, adresa1, id)
                    End If
                Else
                End If
            End If
        End If
    End Sub
    Private Sub VytvorReceivedOrder(nodInvInvoice As Xml.XmlNode, NS As Xml.XmlNamespaceManager)


    End Sub

    ''' <summary>
    ''' Lets the user pick the import directory; the dialog opens at the current text, and the
    ''' editor changes only when OK is pressed.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
        Dim foldDlg As System.Windows.Forms.FolderBrowserDialog
        foldDlg = New System.Windows.Forms.FolderBrowserDialog()

        foldDlg.RootFolder = System.Environment.SpecialFolder.MyComputer ' adresar vo vlastnom pc
        foldDlg.ShowNewFolderButton = True
        foldDlg.Description = "Adresár pre import"
        foldDlg.SelectedPath = Me.BButtonEditAdresar.Text

        If foldDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.BButtonEditAdresar.Text = foldDlg.SelectedPath
        End If

    End Sub
    ''' <summary>
    ''' Runs the import for the chosen directory and file once Validator passes, and shows the text
    ''' in suborImportPripadnaChyba under a success or an error title.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonImport.Click
        Dim suborImportPripadnaChyba As String = String.Empty
        If Not Validator() Then Exit Sub

        Try
            Dim ret As Boolean = ImportSpusti1(Me.BButtonEditAdresar.Text, Me.BButtonEditSubor.Text, suborImportPripadnaChyba)
            If ret Then
                Info.ZobrazitText("Import ", suborImportPripadnaChyba, True, True)
            Else
                Info.ZobrazitText("Import - chyba", suborImportPripadnaChyba, True, True)
            End If

            ' On success the form closes; on failure, as in the exception path,
            ' ZoznamSuborovPreHromadnyImport is reset to Nothing and the form stays open for
            ' another try.
            If ret Then
                Me.Close()
            Else
                ZoznamSuborovPreHromadnyImport = Nothing
            End If
        Catch ex As Exception
            ZoznamSuborovPreHromadnyImport = Nothing
            ' An XPath prefix not declared in the namespace manager raises an exception with this
            ' message, which is reported as XML lacking root xmlns declarations or having a
            ' changed structure. Any other exception is rethrown with its stack intact.
            If ex.Message.Contains("is an undeclared prefix.") Then
                Info.Zakaz("XML neobsahuje xmlns info v root elemente alebo sa zmenila štruktúra")
            Else
                Throw
            End If

        End Try
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick one XML file, starting in the chosen directory or, when that is empty, in
    ''' My Documents.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim foldDlg As System.Windows.Forms.OpenFileDialog
        foldDlg = New System.Windows.Forms.OpenFileDialog()

        Dim filenames As String = Nothing
        Dim fdocu As String

        If Not Me.BButtonEditAdresar.Text = "" Then
            fdocu = Me.BButtonEditAdresar.Text
        Else
            fdocu = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        foldDlg.InitialDirectory = fdocu
        foldDlg.Filter = "XML súbor (*.xml)|*.xml"
        foldDlg.FilterIndex = 1
        foldDlg.RestoreDirectory = True
        foldDlg.Multiselect = False

        ' Multiselect is off, so only the single-file case is handled.
        If foldDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim fil As System.IO.FileInfo = Nothing
            Dim xnam As IO.Stream
            Dim lfileNamesCount As Integer = foldDlg.FileNames.Length
            Select Case lfileNamesCount
                Case 1
                    Try
                        ' Opening the file tests whether it can be read; on failure a message says
                        ' someone has it open and the editor is left unchanged.
                        xnam = foldDlg.OpenFile()
                    Catch
                        xnam = Nothing
                    End Try
                    If xnam IsNot Nothing Then
                        filenames = foldDlg.FileName
                        fil = New IO.FileInfo(filenames)
                        ' Only the file name is stored, not the full path, so the import relies on
                        ' BButtonEditAdresar for the directory.
                        Me.BButtonEditSubor.Text = fil.Name
                        xnam.Close()
                        xnam.Dispose()
                    Else
                        MsgBox("Súbor má niekto otvorený ...")
                    End If
            End Select
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Creates the unit of work luow that all lookups and new objects on this form share, so it
    ''' must exist before any import handler runs.
    ''' </summary>
    Private Sub ImportInePohoda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        luow = New UnitOfWorkEcoSun(AplikaciaData)

        ' lodkial selects the movement codes: PE binds the four document-type pickers to codes
        ' 100, 115, 117 and 118, and VE binds them to 200, 215, 217 and 218. Under Option Compare
        ' Text the test ignores case, and any other value leaves the pickers unbound.
        If lodkial = "PE" Then
            Dim dxtypdokladu As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 100"))
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, "Kod", dxtypdokladu, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

            Dim dxtypdokladu1 As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 115"))
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu1, "Kod", dxtypdokladu1, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

            Dim dxtypdokladu11 As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 117"))
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu11, "Kod", dxtypdokladu11, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

            Dim dxtypdokladupdp As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 118"))
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuPDP, "Kod", dxtypdokladupdp, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)
        ElseIf lodkial = "VE" Then
            Dim dxtypdokladu As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, "Kod", dxtypdokladu, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

            Dim dxtypdokladu1 As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"))
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu1, "Kod", dxtypdokladu1, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

            Dim dxtypdokladu11 As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 217"))
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu11, "Kod", dxtypdokladu11, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)

            Dim dxtypdokladupdp As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 218"))
            SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuPDP, "Kod", dxtypdokladupdp, "Oid", New String() {"Kod", "Nazov"}, Nothing, 0)
        End If

        'KARTA
        Dim dsKarta = New XPServerCollectionSourceSun(luow, GetType(tKarta))

        ' The editor shows Katalog.Cislo, but its value is the card's Oid, which
        ' vytvorPolFSPePelmevex uses to find the card.
        SpolFun.BindSearchLookUpEdit(Me.BLookUpEditKarta, "Katalog.Cislo", dsKarta, "Oid", New String() {"Sklad.Cislo", "Katalog.Cislo", "Katalog.Nazov"}, Nothing, 0, "")

        HodnotyNacitajVsetky()

        ' After the stored values are loaded, any path containing "[" is cleared so the editor
        ' starts empty.
        If Not Me.BButtonEditAdresar.EditValue Is Nothing Then
            If Me.BButtonEditAdresar.EditValue.ToString.Contains("[") Then
                Me.BButtonEditAdresar.EditValue = ""
            End If
        End If
        If Not Me.BButtonEditSubor.EditValue Is Nothing Then

            If Me.BButtonEditSubor.EditValue.ToString.Contains("[") Then
                Me.BButtonEditSubor.EditValue = ""
            End If
        End If


    End Sub


    ''' <summary>
    ''' Sped_aura becomes 1 or 2 from whichever button is checked when RadioButton1 changes; if
    ''' neither is checked, it keeps its previous value.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            Sped_aura = 1
        End If
        If RadioButton2.Checked Then
            Sped_aura = 2
        End If
    End Sub

    ''' <summary>
    ''' Accepts only file drops, showing the copy cursor, and refuses any other data.
    ''' </summary>
    Private Sub BLabelDragAndDrop_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles BLabelDragAndDrop.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

End Class
End Namespace
