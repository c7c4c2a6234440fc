' Backs the logo and export tabs of the cash-register edit form, moving data between the form's
' controls, the edited register EditRP and the device client rp. Text logos go through text boxes
' found by name prefix and ordered by Tag, and their enabled state follows the register's
' configured line counts. Graphic logos go through BMP files whose paths are stored on EditRP.
' Department import and export, and PLU export, run on panel events. Each device action shows a
' wait cursor, reports its result through SetLabelInfo, turns exceptions into a warning and
' restores the cursor in Finally.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.FiskalProPortalAPI

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditRegPokladnica
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Copies source lines into the logo boxes by position. Boxes beyond the end of the list keep
    ''' their current text, and list entries beyond the last box are ignored.
    ''' </summary>
    Private Sub NacitajHlavicku(lIsHorneLogo As Boolean, lZdroj As List(Of String))
        Dim i As Integer = 0
        For Each lEditor As bTextEdit In GetLogoTextBoxes(lIsHorneLogo)
            If lZdroj.Count > i Then
                lEditor.Text = lZdroj(i)
            End If
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Only enabled boxes contribute, and each line gets a trailing tab. With
    ''' SetTexBoxesAccessibility applied first, the list length equals the configured line count,
    ''' capped at the number of boxes.
    ''' </summary>
    Private Function GetLogoFromTextBoxes(lIsHorneLogo As Boolean) As List(Of String)
        Dim toReturn As New List(Of String)
        Dim i As Integer = 0
        For Each lEditor As bTextEdit In GetLogoTextBoxes(lIsHorneLogo)
            If lEditor.Enabled Then
                toReturn.Add(lEditor.Text + vbTab)
            End If
        Next
        Return toReturn
    End Function

    ''' <summary>
    ''' The text upload button is available only once EditRP is initialized. Both the top and the
    ''' bottom box sets are refreshed.
    ''' </summary>
    Private Sub SetTXTLogosTab()
        BSimpleButtonTXTHeaderUpload.Enabled = EditRP.Initialized
        SetTexBoxesAccessibility(True)
        SetTexBoxesAccessibility(False)

    End Sub

    ''' <summary>
    ''' Enables the first N boxes in Tag order, where N is the register's line count for that logo.
    ''' For example, with 3 lines, boxes 0, 1 and 2 are enabled and all later boxes are disabled.
    ''' </summary>
    Private Sub SetTexBoxesAccessibility(lIsHorneLogo As Boolean)
        Dim lTextBoxes As List(Of bTextEdit) = GetLogoTextBoxes(lIsHorneLogo)
        Dim i As Integer = 0
        Dim lPocetRiadkov = If(lIsHorneLogo, EditRP.PocetRiadkovHornehoLoga, EditRP.PocetRiadkovDolnehoLoga)
        For Each lTextBox As bTextEdit In lTextBoxes
            lTextBox.Enabled = lPocetRiadkov > i
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Every item in LayoutControlGroupTXTLogos must be a LayoutControlItem or the DirectCast
    ''' throws. The Tag of each matching box decides its line order in every caller.
    ''' </summary>
    Private Function GetLogoTextBoxes(lIsHorneLogo As Boolean) As List(Of bTextEdit)
        Dim lNameStartWith As String = IIf(lIsHorneLogo, "BTextEditHorneLogo", "BTextEditDolneLogo")
        Dim lResult As List(Of bTextEdit) = Nothing
        lResult = (From lci In LayoutControlGroupTXTLogos.Items _
                   Where DirectCast(lci, DevExpress.XtraLayout.LayoutControlItem).Control.Name.StartsWith(lNameStartWith) _
                   Select DirectCast(DirectCast(lci, DevExpress.XtraLayout.LayoutControlItem).Control, bTextEdit)).OrderBy(Function(c) c.Tag).ToList
        Return lResult
    End Function

    ' <summary>
    ' Stiahni hlavicku z grafickej casti registracnej pokladnice
    ' </summary>
    Private Sub BSimpleButtonGFXHeaderDownload_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGFXHeaderDownload.Click
        ' The bottom logo is requested only after the top one succeeds. An exception from the top
        ' request skips the bottom one and goes to the warning.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Both status labels are cleared first, so a message left over from a previous action
            ' is not mistaken for this result.
            SetLabelInfo(BLabelInfoHGL, String.Empty, Color.Black)
            SetLabelInfo(BLabelInfoDGL, String.Empty, Color.Black)
            Dim lResult = rp.GetRPUpGraphicLogo(EditRP)
            ' The image is loaded from the path that EditRP.HorneGrafickeLogo holds after the
            ' device call returns.
            BPictureEditHorneLogo.Image = GetImageByFile(EditRP.HorneGrafickeLogo, True)
            SetLabelInfo(BLabelInfoHGL, lResult)
            lResult = rp.GetRPDownGraphicLogo(EditRP)
            BPictureEditDolneLogo.Image = GetImageByFile(EditRP.DolneGrafickeLogo, True)
            SetLabelInfo(BLabelInfoDGL, lResult)
            ' Upload availability is recomputed because the download may have changed which logo
            ' files exist.
            SetGFXLogosTab()
        Catch ex As Exception
            Info.Vystraha("Zlyhalo čítanie hlavičky z RP: " & vbCrLf & ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BSimpleButtonGFXHeaderUpload_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGFXHeaderUpload.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            SetLabelInfo(BLabelInfoHGL, String.Empty, Color.Black)
            SetLabelInfo(BLabelInfoDGL, String.Empty, Color.Black)
            ' The top logo is written before the bottom logo. If the top write throws, the bottom
            ' logo is not sent.
            Dim lResult = rp.SetRPUpGraphicLogo(EditRP)
            SetLabelInfo(BLabelInfoHGL, lResult)
            lResult = rp.SetRPDownGraphicLogo(EditRP)
            SetLabelInfo(BLabelInfoDGL, lResult)
        Catch ex As Exception
            Info.Vystraha("Zlyhal zápis hlavičky do RP: " & vbCrLf & ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Vybratie horneho bmp logo.
    ''' </summary>
    Private Sub BSimpleButtonSelectLogo_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSelectHorneLogo.Click
        SetBmpFile(EditRP.HorneGrafickeLogo, BPictureEditHorneLogo)
    End Sub

    ''' <summary>
    ''' Vybratie dolneho bmp logo.
    ''' </summary>
    Private Sub BSimpleButtonSelectDolneLogo_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSelectDolneLogo.Click
        SetBmpFile(EditRP.DolneGrafickeLogo, BPictureEditDolneLogo)
    End Sub

    ''' <summary>
    ''' lLogo is ByRef, so when a property is passed, VB writes the new path back to it on return.
    ''' If the dialog is cancelled, the stored path and the picture stay unchanged.
    ''' </summary>
    Private Sub SetBmpFile(ByRef lLogo As String, ByVal lPictureEdit As bPictureEdit)
        Dim lStream As System.IO.Stream = Nothing
        Dim openFD As New System.Windows.Forms.OpenFileDialog()

        openFD.Filter = "BMP Súbory (*.bmp)|*.bmp"
        openFD.FilterIndex = 1
        openFD.RestoreDirectory = True
        openFD.Multiselect = False
        If openFD.ShowDialog() = DialogResult.OK Then
            lStream = openFD.OpenFile()
            If (lStream IsNot Nothing) Then
                ' The path is stored only when the file opened, which keeps EditRP in line with
                ' the picture shown.
                lLogo = openFD.FileName
                lPictureEdit.Image = System.Drawing.Image.FromStream(lStream)
            End If
            lStream.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing for an empty path, a missing file or an open failure. The last two show a
    ''' red message on the top or bottom label, chosen by lIsHorneLogo.
    ''' </summary>
    Private Function GetImageByFile(lPictureFile As String, lIsHorneLogo As Boolean) As Image
        Dim lImage As Image = Nothing
        Dim lFileStream As IO.FileStream = Nothing
        If (Not String.IsNullOrEmpty(lPictureFile)) Then
            Try
                If IO.File.Exists(lPictureFile) Then
                    lFileStream = New IO.FileStream(lPictureFile, IO.FileMode.Open)
                Else
                    If lIsHorneLogo Then
                        SetLabelInfo(BLabelInfoHGL, "Vybraný súbor neexistuje", Color.Red)
                    Else
                        SetLabelInfo(BLabelInfoDGL, "Vybraný súbor neexistuje", Color.Red)
                    End If
                End If
            Catch ex As Exception
                If lIsHorneLogo Then
                    SetLabelInfo(BLabelInfoHGL, "Načítanie loga zo súboru zlyhalo", Color.Red)
                Else
                    SetLabelInfo(BLabelInfoDGL, "Načítanie loga zo súboru zlyhalo", Color.Red)
                End If
            End Try
        End If
        ' Decoding happens outside the Try, so a file that opens but is not a valid image raises
        ' to the caller, whose Catch shows the warning.
        If lFileStream IsNot Nothing Then
            lImage = Image.FromStream(lFileStream)
            lFileStream.Close()
        End If
        Return lImage
    End Function

    Private Sub SetGFXLogosTab()
        ' Upload needs both graphic logos; if either one is missing, the button stays disabled.
        BSimpleButtonGFXHeaderUpload.Enabled = EditRP.CheckIfHorneGFXLogoExist AndAlso EditRP.CheckIfDolneGFXLogoExist
    End Sub

    Private Sub ImportDptFromRP() Handles UPanelGridDepartmenty.OnImportFromRP
        Me.Cursor = Cursors.WaitCursor
        Try
            SetLabelInfo()
            Dim lResult = rp.GetRP_DPT(EditRP)
            ' Departments read from the device are committed only on AllRight, so a failed or
            ' partial read is not persisted through EditUnitOfWork.
            If lResult = eCommunicationState.AllRight Then
                EditUnitOfWork.CommitChanges()
            End If
            SetLabelInfo(lResult)
        Catch ex As Exception
            Info.Vystraha("Zlyhalo čítanie departmentov z RP: " & vbCrLf & ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ExportDptToRP() Handles UPanelGridDepartmenty.OnExportToRP
        Me.Cursor = Cursors.WaitCursor
        Try
            SetLabelInfo()
            ' A null or empty department list is reported in red and the device is not contacted.
            If EditRP.Departmenty Is Nothing OrElse EditRP.Departmenty.Count = 0 Then
                SetLabelInfo("Pozor, nie sú definované žiadne departmenty na export do RP!", Color.Red)
            Else
                Dim lResult = rp.SetRP_DPT(EditRP)
                SetLabelInfo(lResult)
            End If
        Catch ex As Exception
            Info.Vystraha("Zlyhal zápis departmentov do RP: " & vbCrLf & ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ExportToRP(lZoznamKariet As List(Of tKarta)) Handles UPanelGridRpKarta1.OnExportToRP
        ' Only Elcom and FiskalPro registers are handled. For any other manufacturer the event
        ' does nothing.
        If EditRP.Vyrobca = eVyrobcaRP.Elcom Then
            ExportToRpElcom(lZoznamKariet)
        ElseIf EditRP.Vyrobca = eVyrobcaRP.FiskalPro Then
            ExportToRpFiskalPro(lZoznamKariet)
        End If
    End Sub

    Private Sub ExportToRpFiskalPro(lZoznamKariet As List(Of tKarta))
        Try
            Me.Cursor = Cursors.WaitCursor
            ' If rp is not a RpFiskalPro, DirectCast throws and the Catch shows it as a PLU write
            ' failure.
            Dim rpFiskalPro = DirectCast(rp, RpFiskalPro)
            SetLabelInfo()
            BMemoEditLog.Text = "Log:" + vbCrLf
            Dim articles = New List(Of Article)()
            Dim measureUnitList = New List(Of ItemInfo)()
            ' Measure units, VAT groups and article types are loaded once up front and then used
            ' as lookup tables for every card.
            Dim result0 = rp.GetRPMerneJednotky(EditRP, measureUnitList)
            Dim danoveHladiny = New List(Of VatGroup)()
            Dim result1 = rpFiskalPro.GetRPDanoveHladinyFiskaPro(EditRP, danoveHladiny)
            Dim typyArtiklov = New List(Of ArticleTypeItem)()
            Dim result2 = rpFiskalPro.GetRPTypyArtiklovFiskaPro(EditRP, typyArtiklov)

            ' Cards are processed in ascending PLU number, so articles are built and sent in that
            ' order.
            For Each k In From x In lZoznamKariet Order By x.CisloPLU
                Dim lKarta As tKarta = k
                Dim cena As Decimal
                Dim lPriceCodeName As String
                If EditRP.Sklad.Neviazany Then
                    ' The price member name comes from the PredajnaCena enum value. For example, a
                    ' value of 2 reads "CenaDph2Neviazana" from the card for an unbound warehouse,
                    ' or "CenaDph2" from its catalog item otherwise.
                    lPriceCodeName = String.Format("CenaDph{0}Neviazana", CInt(EditRP.PredajnaCena))
                    cena = CDec(lKarta.GetMemberValue(lPriceCodeName))
                Else
                    lPriceCodeName = String.Format("CenaDph{0}", CInt(EditRP.PredajnaCena))
                    cena = CDec(lKarta.Katalog.GetMemberValue(lPriceCodeName))
                End If
                Dim nazovPLU As String = If(String.IsNullOrEmpty(lKarta.NazovPLU), lKarta.Katalog.Nazov, lKarta.NazovPLU)
                Dim ean As String = String.Empty
                If String.IsNullOrEmpty(lKarta.Katalog.EAN) Then
                    ' Without an EAN, the catalog number padded with zeros to 13 digits is used,
                    ' so 123 becomes "0000000000123". Both branches cap the code at 20 characters.
                    ean = Strings.Left(lKarta.Katalog.Cislo.ToString().PadLeft(13, "0"c), 20)
                Else
                    ean = Strings.Left(lKarta.Katalog.EAN, 20)
                End If
                ' When no VAT group matches the rate, or the card has no VAT rate, the lazy
                ' comparison yields no match and FirstOrDefault gives 0. This routes the card to
                ' the log instead of the export.
                Dim danovaHladina = (From d In danoveHladiny Where d.vatRate = lKarta.DphSadzba?.Percento Select d.id).FirstOrDefault()
                Dim jednotka As ItemInfo
                Dim lMernaJednotka As String = String.Empty
                If lKarta.Katalog.MJ Is Nothing Then
                    lMernaJednotka = "ks"
                Else
                    lMernaJednotka = lKarta.Katalog.MJ.Kod
                End If
                jednotka = (From m In measureUnitList Where m.Code = lMernaJednotka Select m).FirstOrDefault()
                ' A unit code missing from the device list falls back to unit id 1. A catalog item
                ' without a unit is looked up as "ks".
                Dim measureUnitId As Integer = If(jednotka Is Nothing, 1, jednotka.ID)
                Dim groupNumber = GetDepartmentId(lKarta)
                Dim lmozeOdoslatPrice As Boolean = EditRP.ZmenaCenyNaRP Or cena = 0

                ' Only cards with a matching VAT group become articles. Each skipped card adds one
                ' log line naming its PLU, number and name.
                If danovaHladina > 0 Then
                    ' The PLU number is the article key and the name is truncated to 42
                    ' characters.
                    Dim article = New Article() With {
                        .article = CStr(lKarta.CisloPLU),
                        .name = Strings.Left(nazovPLU, 42),
                        .typeNumber = DajTyp(lKarta, typyArtiklov)
                    }
                    Dim price As New ObneDor.EcoSun.Data.FiskalProPortalAPI.Price() With {
                        .ean = ean,
                        .priceInclVat = Math.Round(cena, 2),
                        .priceCodeName = lPriceCodeName
                    }
                    ' Each article carries exactly one price and one active barcode, and both use
                    ' the same EAN.
                    article.prices = New List(Of ObneDor.EcoSun.Data.FiskalProPortalAPI.Price)() From {
                        price
                    }
                    Dim barcode As New ObneDor.EcoSun.Data.FiskalProPortalAPI.Barcode() With {
                        .ean = ean,
                        .active = True
                    }
                    article.barcodes = New List(Of ObneDor.EcoSun.Data.FiskalProPortalAPI.Barcode)() From {
                        barcode
                    }
                    Dim plu = DajNeoddelitelnyObal(lKarta)
                    ' A linked article is attached only when DajNeoddelitelnyObal returns a
                    ' positive PLU.
                    If plu > 0 Then
                        article.pairedArticles = New List(Of String)() From {
                            plu.ToString()
                        }
                    End If
                    article.vatId = danovaHladina
                    '2. sadzba DPH
                    article.vatId2 = danovaHladina
                    article.groupNumber = groupNumber
                    article.measureUnitId = measureUnitId
                    article.active = True
                    ' This assignment overwrites the value set a few lines above, so the
                    ' department mapping from DajDepartment is the one sent.
                    article.groupNumber = DajDepartment(lKarta)
                    article.catalogue = True
                    articles.Add(article)
                Else
                    BMemoEditLog.Text = BMemoEditLog.Text & String.Format("Karta PLU: {0}, číslo: {1} - {2} nebola odoslaná do RP - nemá platnú sadzbu DPH", lKarta.CisloPLU, lKarta.Katalog.Cislo, lKarta.Katalog.Nazov) & vbCrLf
                End If
            Next
            ' The device is called only when at least one article was built. Its per-record states
            ' are then appended to the log one per line.
            If articles.Count > 0 Then
                Dim lPLU_RecordState = New List(Of PLU_RecordState)()
                Dim result3 = rpFiskalPro.SetRP_PLUs(EditRP, articles, lPLU_RecordState)
                SetLabelInfo(result3)
                For Each lState In lPLU_RecordState
                    BMemoEditLog.Text = BMemoEditLog.Text & lState.ToString() & vbCrLf
                Next
            Else
                BMemoEditLog.Text = BMemoEditLog.Text & "Neboli zapísané žiadne karty do RP"
            End If
        Catch ex As Exception
            Info.Vystraha("Zlyhal zápis PLU do RP: " & vbCrLf & ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Walks the active types in list order. For any card whose character is not Neurcene, the
    ''' first product or material type is returned, and a Sluzba card can also take the first
    ''' service type. For example, with [service 5, product 3], a Sluzba card gets 5 and other
    ''' defined cards get 3.
    ''' </summary>
    Private Function DajTyp(karta As tKarta, typy As List(Of ArticleTypeItem)) As Integer
        For Each t In (From x In typy Where x.active)
            If karta.Katalog.Charakter <> eCharakterKarty.Neurcene AndAlso (t.isProduct Or t.isMaterial) Then
                Return t.id
            End If
            If karta.Katalog.Charakter = eCharakterKarty.Sluzba AndAlso t.isService Then
                Return t.id
            End If
        Next
        ' Cards that match nothing, such as Neurcene cards, fall back to the lowest type id,
        ' inactive types included. An empty type list returns 0.
        If typy.Count > 0 Then
            Return (From x In typy Order By x.id).ElementAtOrDefault(0).id
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Returns the ID of the first department in EditRP.Departmenty whose linked goods groups
    ''' include the card's group, compared by Oid. If a group is mapped to several departments,
    ''' collection order decides which one wins.
    ''' </summary>
    Private Function DajDepartment(karta As tKarta) As Integer
        If karta.Katalog.KartaSkupina Is Nothing Then
            Return 0
        End If
        For Each d As tDepartment In EditRP.Departmenty
            Dim skupiny = From x In d.DepartmentySkupiny.Cast(Of tDepartmentSkupina) Where x.TovarovaSkupina.Oid = karta.Katalog.KartaSkupina.Oid
            Dim ExistsSkupina = skupiny.Any()
            If ExistsSkupina Then
                Return d.ID
            End If
        Next
        ' A value of 0 means the card has no group or no department maps its group.
        Return 0
    End Function

End Class
End Namespace
