' Provides the shared toolbar logic for two e-invoice grid panels, one for sent and one for
' received invoices, and works out which of the two it is from the runtime type of the instance.
' The Load handler sets the captions and button visibility for that mode. Each toolbar click then
' goes to a protected helper: a modal eFakturaDialog for send, download or import; an XML viewer
' or HTML preview for the focused invoice's last attachment; or an edit form for the linked
' document. The helpers read the grid's FocusedObject at click time and report errors through
' Info.Zakaz.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Public Class uPanelGridEFakturyOdoslanePrijate

    Protected ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Protected ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            Return CType(oAplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    ''' <summary>
    ''' Only the subclasses uPanelGridEFakturyOdoslane and uPanelGridEFakturyPrijate are recognised,
    ''' so any other type, including this base class used directly, throws on the first call.
    ''' </summary>
    Protected ReadOnly Property SomPanelOdoslanychNamiestoPrijatych As Boolean
        Get
            If TypeOf Me Is uPanelGridEFakturyOdoslane Then
                Return True
            ElseIf TypeOf Me Is uPanelGridEFakturyPrijate Then
                Return False
            Else
                Throw New Exception("Nerozpoznaný typ")
            End If
        End Get
    End Property

    Protected ReadOnly Property EditObjekt As tEfakturaOdoslanaPrijata
        Get
            Return CType(FocusedObject, tEfakturaOdoslanaPrijata)
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing on the received panel, so callers can apply ?. and pass Nothing on instead
    ''' of failing a cast.
    ''' </summary>
    Protected ReadOnly Property EditObjektOdoslana As tEfakturaOdoslana
        Get
            If SomPanelOdoslanychNamiestoPrijatych Then
                Return CType(FocusedObject, tEfakturaOdoslana)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Mirror of EditObjektOdoslana: it is non-Nothing only on the received panel and when a row is
    ''' focused.
    ''' </summary>
    Protected ReadOnly Property EditObjektPrijata As tEfakturaPrijata
        Get
            If SomPanelOdoslanychNamiestoPrijatych Then
                Return Nothing
            Else
                Return CType(FocusedObject, tEfakturaPrijata)
            End If
        End Get
    End Property

    Private Sub uPanelGridEFakturyOdoslanePrijate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips the mode check in the designer, where the instance's own type is neither subclass
        ' and SomPanelOdoslanychNamiestoPrijatych would throw.
        If Systemove.IsDesignMode Then Exit Sub

        Me.btnNahladHtml.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnOtvoritXml.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnXmlPrilohy.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnOtvorSunDokl.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnMainOdoslatAleboStiahnut.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.btnImportovatDoFD.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph

        ' Sent invoices are only uploaded, so the import-into-received-invoices button is hidden
        ' there and shown on the received panel.
        If SomPanelOdoslanychNamiestoPrijatych Then
            Me.btnMainOdoslatAleboStiahnut.Caption = "Odoslať eFaktúry"
            Me.btnImportovatDoFD.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            Me.btnMainOdoslatAleboStiahnut.Caption = "Stiahnuť eFaktúry"
            Me.btnImportovatDoFD.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    Private Sub btnMainOdoslatAleboStiahnut_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMainOdoslatAleboStiahnut.ItemClick
        If SomPanelOdoslanychNamiestoPrijatych Then
            EFakturaCore(eEFakturaDruhOperacie.OdoslatDoSapi)
        Else
            EFakturaCore(eEFakturaDruhOperacie.StiahnutZoSapi)
        End If
    End Sub

    Private Sub btnNahladHtml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNahladHtml.ItemClick
        If SomPanelOdoslanychNamiestoPrijatych Then
            ' When no row is focused, ?. yields Nothing, and the preview helper is left to handle
            ' a missing attachment.
            EFakturaZobrazHtmlNahladKuXML(EditObjektOdoslana?.PoslednaPriloha)
        Else
            EFakturaZobrazHtmlNahladKuXML(EditObjektPrijata?.PoslednaPriloha)
        End If
    End Sub

    Private Sub btnOtvoritXml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtvoritXml.ItemClick
        If SomPanelOdoslanychNamiestoPrijatych Then
            EFakturaOtvorXML(EditObjektOdoslana?.PoslednaPriloha)
        Else
            EFakturaOtvorXML(EditObjektPrijata?.PoslednaPriloha)
        End If
    End Sub

    Private Sub btnXmlPrilohy_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnXmlPrilohy.ItemClick
        OtvorPrilohyXmlEFaktury()
    End Sub

    Private Sub btnOtvorSunDokl_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOtvorSunDokl.ItemClick
        OtvorEcosunDoklad()
    End Sub

    Private Sub btnImportovatDoFD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportovatDoFD.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ImportovatStiahnute)
    End Sub

    Protected Sub EFakturaCore(operacia As eEFakturaDruhOperacie)
        ' The panel passes itself, so the dialog gets the operation together with the panel that
        ' opened it.
        Dim frm As New eFakturaDialog(Me.oAplikaciaWin, Me, operacia)
        frm.ShowDialog()
    End Sub

    Protected Sub EFakturaOtvorXML(priloha As tPrilohaRocna)
        Dim vysledok As (ok As Boolean, chybovaHlaska As String) = EFakturaNahlad.OtvorXmlVDefaultEditore(ADE, priloha)
        ' The ok flag is ignored; a message appears only when the helper returns non-empty error
        ' text.
        If vysledok.chybovaHlaska.IsNotEmpty Then Info.Zakaz(vysledok.chybovaHlaska)
    End Sub

    Protected Sub EFakturaZobrazHtmlNahladKuXML(priloha As tPrilohaRocna)
        Dim vysledok As (ok As Boolean, chybovaHlaska As String) = EFakturaNahlad.ZobrazNahladXML(ADE, priloha)
        If vysledok.chybovaHlaska.IsNotEmpty Then Info.Zakaz(vysledok.chybovaHlaska)
    End Sub

    Protected Sub OtvorPrilohyXmlEFaktury()
        ' Takes the last attachment of the focused sent or received invoice, or Nothing when no
        ' row is focused.
        Dim ePrilohy As tPrilohaRocna = If(SomPanelOdoslanychNamiestoPrijatych, EditObjektOdoslana?.PoslednaPriloha, EditObjektPrijata?.PoslednaPriloha)

        Dim vysledok As (ok As Boolean, chybovaHlaska As String) = EFakturaNahladWin.OtvorPrilohyEFakturoveXml(ADE, ePrilohy)
        If vysledok.chybovaHlaska.IsNotEmpty Then Info.Zakaz(vysledok.chybovaHlaska)
    End Sub

    Protected Sub OtvorEcosunDoklad()
        Dim riadenie As String
        Dim tpoh As eTpoh
        Dim typDokladu As Type
        If SomPanelOdoslanychNamiestoPrijatych Then
            ' On the sent side a missing document link is treated as an error and thrown, while
            ' the received side below only warns.
            If EditObjekt.Doklad Is Nothing Then Throw New Exception("Chyba - eFaktúra nemá väzbu na doklad")
            riadenie = "OasisFaDlVE"
            ' Doklad must be a tDokladFenrevelShop, otherwise CType throws InvalidCastException.
            tpoh = CType(EditObjekt.Doklad, tDokladFenrevelShop).Tpoh
            ' On the sent side, a Tpoh other than VE is given the PDFV document type.
            typDokladu = If(tpoh = eTpoh.VE, GetType(tDokladVE), GetType(tDokladPDFV))
        Else
            ' A received invoice has a document only after it has been imported into received
            ' invoices, so this warns and stops instead of throwing.
            If EditObjekt.Doklad Is Nothing Then
                Info.Zakaz("eFaktúra nemá Ecosunový doklad (Nebola naimportovaná do faktúr došlých)")
                Exit Sub
            End If
            riadenie = "OasisFaDlPE"
            tpoh = CType(EditObjekt.Doklad, tDokladFenrevelShop).Tpoh
            typDokladu = If(tpoh = eTpoh.PE, GetType(tDokladPE), GetType(tDokladPDFD))
        End If

        ' The access right is checked against the riadenie code picked above, which is VE-side for
        ' sent invoices and PE-side for received ones.
        If Not frmMDIEcoSunMain.UzivatelPristupS(riadenie, ADE, False) Then
            Info.Zakaz("Oprávnenie na prístup k dokladu je zakázané")
        Else
            ' A new unit of work is opened for this edit, and with Commit set to True the edit
            ' form is asked to commit its changes.
            Dim uow As New UnitOfWorkEcoSun(ADE)
            Dim detailParam As New EditDetailParametre With {.AplikaciaWin = AWE, .EditMod = ObneDor.Fw.Win.EditMod.eEditZaznamu, .EditObject = EditObjekt.Doklad, .Commit = True, .Uow = uow}

            Dim frmDoklady As Form
            ' The form depends only on the document's Tpoh. For example, a sent invoice whose
            ' document has Tpoh PDFV passes the check under "OasisFaDlVE" and opens EditPDFV.
            Select Case tpoh
                Case eTpoh.VE : frmDoklady = New ObneDor.EcoSun.Win.Fenrevel.EditVE(detailParam)
                Case eTpoh.PE : frmDoklady = New ObneDor.EcoSun.Win.Fenrevel.EditPE(detailParam)
                Case eTpoh.PDFV : frmDoklady = New ObneDor.EcoSun.Win.Fenrevel.EditPDFV(detailParam)
                Case eTpoh.PDFD : frmDoklady = New ObneDor.EcoSun.Win.Fenrevel.EditPDFD(detailParam)
                Case Else : Throw New Exception("Nerozpoznaný typ dokladu")
            End Select

            frmDoklady.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' once the dialog returns.
            frmDoklady.Dispose()
        End If
    End Sub


End Class

End Namespace
