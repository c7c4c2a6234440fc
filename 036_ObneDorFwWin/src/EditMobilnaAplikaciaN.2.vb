' Gives the edit form for the edited tMobilnaAplikacia record three helpers: a QR-code print
' preview, filling the address editors from global parameters, and a lookup of a version string.
' PrintQRCodes commits the unit of work before it queries by Oid, so the report reads saved data.
' GetVerzia searches a definitions XML file and falls back to the object's own Verzia when no
' entry matches.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports System.Xml
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UI

Partial Public Class EditMobilnaAplikaciaN
    Inherits _frmEditDetail

    Private Sub PrintQRCodes()
        ' Saves pending edits first, so the collection built below by Oid reflects the current
        ' values.
        EditUnitOfWork.CommitChanges()

        Dim objs As New XPCollectionSun(EditUnitOfWork, GetType(tMobilnaAplikacia), CriteriaOperator.Parse("Oid = ?", EditObject.Oid))
        Dim rpt As New rpt_MobAppStartSet
        objs.Session = EditUnitOfWork

        rpt.DataSource = objs
        ' One generator is shared by all four barcode controls: byte compaction, error-correction
        ' level Q, and a version chosen automatically to fit the data.
        Dim qrCodeGenerator1 As New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        qrCodeGenerator1.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        qrCodeGenerator1.ErrorCorrectionLevel = DevExpress.XtraPrinting.BarCode.QRCodeErrorCorrectionLevel.Q
        qrCodeGenerator1.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.AutoVersion

        rpt.barCode1.Symbology = qrCodeGenerator1
        rpt.barCode2.Symbology = qrCodeGenerator1
        rpt.barCode3.Symbology = qrCodeGenerator1
        rpt.barCode4.Symbology = qrCodeGenerator1

        Dim printTool As New ReportPrintTool(rpt, False)
        printTool.ShowPreviewDialog()

    End Sub

    Private Sub NastavCestyPodlaGlobalnychNastaveni(Optional lNastavitBezKontroly As Boolean = False)
        ' Globals are copied into MobilnaAplikacia first, so the editors below show the filled
        ' values; the flag is passed through unchanged.
        MobilnaAplikacia.FillWithGlobals(GlobalneParametre, lNastavitBezKontroly)

        'ak chcem je natlačené do BtextEdit-ov a je to prepísateľné aj keď povolené. Ak nechcem taký BTextEdit zruším
        Me.BTextEditServerWeb.EditValue = MobilnaAplikacia.ServerWebAddress
        Me.BTextEditServerLan.EditValue = MobilnaAplikacia.ServerLanAddress
        Me.BTextEditWcfDir.EditValue = MobilnaAplikacia.WcfAddress
        Me.BTextEditApkDir.EditValue = MobilnaAplikacia.ApkAddress
        Me.BTextEditXmlDir.EditValue = MobilnaAplikacia.XmlAddress
    End Sub

    Private Function GetVerzia() As String
        Dim verzia As String = MobilnaAplikacia.Verzia.ToString
        Dim dir As String = AplikaciaData.DajDefDataXml("MobilneAplikacie", EnumDefDir.SpecDir, "xml")
        Dim xmlDocument As New XmlDocument
        xmlDocument.Load(dir)

        ' Rows without child elements are skipped. The first row whose Nazov matches supplies
        ' VerziaFull.
        For Each row As XmlNode In xmlDocument.DocumentElement.ChildNodes
            If row.ChildNodes.Count = 0 Then
                Continue For
            End If

            If row("Nazov").InnerXml = Me.MobilnaAplikacia.Nazov Then
                verzia = row("VerziaFull").InnerText
                Exit For
            End If
        Next
        Return verzia
    End Function

End Class
