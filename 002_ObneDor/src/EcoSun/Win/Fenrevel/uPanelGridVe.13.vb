' Implements the grid panel's toolbar actions for VE documents: XML exports in several formats, an
' EDI export of delivery notes, imports through modal forms, and assigning a generated SSCC code
' to marked documents. Most exports follow one path. DajOznacene returns the marked documents, and
' Nothing stops the action. A folder dialog then opens at a folder remembered in a registry value
' under Konstanty.GetRegKeyObneDor, the chosen folder is written back, and an exporter built from
' oAplikaciaData, that folder and a document code runs over the collection. Option Compare Text
' makes the Select Case matches on tpoh case-insensitive, so "fv" also selects the invoice branch.
Option Compare Text

Imports System.Data.Common
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports Microsoft.Win32
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements iFiscalEcoSunForm

    ''' <summary>
    ''' Remembers its folder in its own registry value "DirVeMoneyS3", so it does not share a
    ''' default folder with the Orion, ISDOC, EcoSun or Talterix exports. tpoh is passed to the
    ''' exporter unchanged.
    ''' </summary>
    Private Sub ExportMoneyS3Xml(ByVal tpoh As String)
        Dim coll As XPCollectionSun = DajOznacene("Export faktúr do .XML súborov", "Exportovať")

        If coll Is Nothing Then Exit Sub

        Dim export As ExportToXmlMoneyS3
        ' Registry.GetValue returns Nothing when the key itself is missing and the "" default when
        ' only the value is missing. The Object result is assigned straight to a String.
        Dim direxp As String = Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeMoneyS3", "")
        Dim folderBrowser As FolderBrowserDialog = New FolderBrowserDialog()

        folderBrowser.SelectedPath = direxp

        Dim vysledok As DialogResult = folderBrowser.ShowDialog()

        If vysledok = DialogResult.OK Then
            ' The folder is saved before the export runs, so it becomes the next default even when
            ' SpustitTXT reports failure.
            Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeMoneyS3", folderBrowser.SelectedPath)

            export = New ExportToXmlMoneyS3(oAplikaciaData, folderBrowser.SelectedPath, tpoh)
            If Not export.SpustitTXT(coll) Then
                Info.Vystraha($"Súbory v adresári {folderBrowser.SelectedPath} neboli vygenerované!")
            Else
                ' The count shown is the number of marked documents in coll, not a count taken
                ' from the exporter.
                Info.Vystraha($"Súbory ({coll.Count}) boli uložené do adresára {folderBrowser.SelectedPath}.")
            End If
        End If
    End Sub

    Private Sub ExportOrionXml(ByVal tpoh As String)
        ' Only "FV", "DL" and "BA" are handled; any other code leaves the method without showing a
        ' dialog or a message.
        Select Case tpoh
            Case "FV"
                Dim coll As XPCollectionSun = DajOznacene("Export faktúr do .XML súborov", "Exportovať")

                If coll Is Nothing Then Exit Sub

                Dim export As ExportToXmlOrionVEF
                ' The invoice branch and the DL/BA branch both read and write "DirVeOrionFaktury",
                ' so choosing a folder in one changes the default of the other.
                Dim direxp As String = Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOrionFaktury", "")
                Dim folderBrowser As FolderBrowserDialog = New FolderBrowserDialog()

                folderBrowser.SelectedPath = direxp

                Dim vysledok As DialogResult = folderBrowser.ShowDialog()

                If vysledok = DialogResult.OK Then
                    Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOrionFaktury", folderBrowser.SelectedPath)

                    export = New ExportToXmlOrionVEF(oAplikaciaData, folderBrowser.SelectedPath, tpoh)
                    If Not export.SpustitTXT(coll) Then
                        Info.Vystraha($"Súbory v adresári {folderBrowser.SelectedPath} neboli vygenerované!")
                    Else
                        Info.Vystraha($"Súbory ({coll.Count}) boli uložené do adresára {folderBrowser.SelectedPath}.")
                    End If
                End If

            ' "DL" and "BA" share one branch and differ only in the tpoh passed to
            ' ExportToXmlOrionVED.
            Case "DL", "BA"
                Dim coll As XPCollectionSun = DajOznacene("Export dodacích listov do .XML súborov", "Exportovať")

                If coll Is Nothing Then Exit Sub

                Dim export As ExportToXmlOrionVED
                Dim direxp As String = Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOrionFaktury", "")
                Dim folderBrowser As FolderBrowserDialog = New FolderBrowserDialog()

                folderBrowser.SelectedPath = direxp

                Dim vysledok As DialogResult = folderBrowser.ShowDialog()

                If vysledok = DialogResult.OK Then
                    Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOrionFaktury", folderBrowser.SelectedPath)

                    export = New ExportToXmlOrionVED(oAplikaciaData, folderBrowser.SelectedPath, tpoh)
                    If Not export.SpustitTXT(coll) Then
                        Info.Vystraha($"Súbory v adresári {folderBrowser.SelectedPath} neboli vygenerované!")
                    Else
                        Info.Vystraha($"Súbory ({coll.Count}) boli uložené do adresára {folderBrowser.SelectedPath}.")
                    End If
                End If
        End Select

    End Sub

    Private Sub ExportIsDOCXml(ByVal tpoh As String)
        ' Both branches build the same ExportToXmlIsDOC and differ only in the dialog title and
        ' the tpoh passed in. They also use the Orion registry value "DirVeOrionFaktury", so ISDOC
        ' and Orion exports share one remembered folder.
        Select Case tpoh
            Case "FV"
                Dim coll As XPCollectionSun = DajOznacene("Export faktúr do .isdoc súborov", "Exportovať")

                If coll Is Nothing Then Exit Sub

                Dim export As ExportToXmlIsDOC
                Dim direxp As String = Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOrionFaktury", "")
                Dim folderBrowser As FolderBrowserDialog = New FolderBrowserDialog()

                folderBrowser.SelectedPath = direxp

                Dim vysledok As DialogResult = folderBrowser.ShowDialog()

                If vysledok = DialogResult.OK Then
                    Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOrionFaktury", folderBrowser.SelectedPath)

                    export = New ExportToXmlIsDOC(oAplikaciaData, folderBrowser.SelectedPath, tpoh)
                    If Not export.SpustitTXT(coll) Then
                        Info.Vystraha($"Súbory v adresári {folderBrowser.SelectedPath} neboli vygenerované!")
                    Else
                        Info.Vystraha($"Súbory ({coll.Count}) boli uložené do adresára {folderBrowser.SelectedPath}.")
                    End If
                End If

            Case "DL"
                Dim coll As XPCollectionSun = DajOznacene("Export dodacích listov do .XML súborov", "Exportovať")

                If coll Is Nothing Then Exit Sub

                Dim export As ExportToXmlIsDOC
                Dim direxp As String = Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOrionFaktury", "")
                Dim folderBrowser As FolderBrowserDialog = New FolderBrowserDialog()

                folderBrowser.SelectedPath = direxp

                Dim vysledok As DialogResult = folderBrowser.ShowDialog()

                If vysledok = DialogResult.OK Then
                    Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeOrionFaktury", folderBrowser.SelectedPath)

                    export = New ExportToXmlIsDOC(oAplikaciaData, folderBrowser.SelectedPath, tpoh)
                    If Not export.SpustitTXT(coll) Then
                        Info.Vystraha($"Súbory v adresári {folderBrowser.SelectedPath} neboli vygenerované!")
                    Else
                        Info.Vystraha($"Súbory ({coll.Count}) boli uložené do adresára {folderBrowser.SelectedPath}.")
                    End If
                End If
        End Select

    End Sub

    Private Sub BarButtonItemExportEcoSun_ItemClick_1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportEcoSun.ItemClick

        Dim coll As XPCollectionSun = DajOznacene("Export dokladov do EcoSun .XML súborov", "Exportovať")

        If coll Is Nothing Then Exit Sub

        Dim export As ExportToXmlEcoSun

        ' Uses its own registry value, "DirEcoSunExportVE", separate from the other exports.
        Dim direxp As String = Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirEcoSunExportVE", "")
        Dim folderBrowser As FolderBrowserDialog = New FolderBrowserDialog()

        folderBrowser.SelectedPath = direxp

        Dim vysledok As DialogResult = folderBrowser.ShowDialog()

        If vysledok = DialogResult.OK Then
            Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirEcoSunExportVE", folderBrowser.SelectedPath)

            ' Unlike the other exporters, this one takes the enum eTpoh.Doklad rather than a
            ' string code and runs ExportDokladov instead of SpustitTXT.
            export = New ExportToXmlEcoSun(oAplikaciaData, folderBrowser.SelectedPath, eTpoh.Doklad)
            If Not export.ExportDokladov(coll) Then
                Info.Vystraha($"Súbory v adresári {folderBrowser.SelectedPath} neboli vygenerované!")
            Else
                Info.Vystraha($"Súbory ({coll.Count}) boli uložené do adresára {folderBrowser.SelectedPath}.")
            End If
        End If


    End Sub

    Private Sub BarButtonItemImportEcoSun_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportEcoSun.ItemClick

    End Sub

    Private Sub BarButtonItemImportPelmevexFV_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportPelmevexFV.ItemClick
        ' The form is disposed right after its modal dialog closes.
        Dim formImportIneCsv_Pelmevex As ImportIneCsv_Pelmevex = New ImportIneCsv_Pelmevex(oAplikaciaWin, "VE", Nothing)
        formImportIneCsv_Pelmevex.ShowDialog()
        formImportIneCsv_Pelmevex.Dispose()
    End Sub

    Private Sub BarButtonItemEdiTxt9_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEdiTxt9.ItemClick
        ExportTXTT(9, False)
    End Sub

    Private Sub BarButtonItemZaskladnenie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZaskladnenie.ItemClick
        Dim formGenerovanieZaskladnenie As FormGenerovanieZaskladnenie = New FormGenerovanieZaskladnenie(oAplikaciaWin)
        formGenerovanieZaskladnenie.ShowDialog()
    End Sub

    Private Sub BarButtonItemZobrazitSchvalovanie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZobrazitSchvalovanie.ItemClick
        WfsHelper.ZobrazSchvalovanie(Me, FocusedObject)
    End Sub

    Private Sub BarButtonItemExportXmlOrion_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportXmlOrion.ItemClick
        ExportOrionXml("FV")
    End Sub

    Private Sub BarButtonItemExportXmlOrionDL_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportXmlOrionDL.ItemClick
        ' This button only shows a refusal message. The Orion delivery-note export with the "BA"
        ' code is reached through BarButtonItemExportXnlOrionDLbaliky.
        Info.Zakaz("Zatiaľ je možný len export paletový")
    End Sub

    Private Sub BarButtonItemExportXmlIsDOC_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportXmlIsDOC.ItemClick
        ExportIsDOCXml("FV")
    End Sub

    Private Sub BarButtonItemEdiTXT10_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEdiTXT10.ItemClick
        ExportTXTT(10, True)
    End Sub

    Private Sub btnExportEdiTxt11SsccKody_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportEdiTxt11SsccKody.ItemClick
        RefreshGrid()
        ' The grid is refreshed first so the marking dialog works on current data.
        Dim coll As XPCollectionSun = DajOznacene("EDI export DL s SSCC kódmi", "Potvrdiť", Nothing, True, False, True, True)
        ' An empty selection is refused the same way as a Nothing result, so the EDI connection
        ' and the progress bar are never created for zero documents.
        If coll Is Nothing OrElse coll.Count = 0 Then
            Info.Zakaz("Neexpotované - žiadne DL na export")
            Exit Sub
        End If
        ' One PrepojenieEDI, built on ADE, serves the whole batch; each document is exported by
        ' its own call inside the loop.
        Dim prepojenie As New ObneDor.EcoSun.Data.Fenrevel.PrepojenieEDI(ADE)
        Dim celkovyPocet As Integer = coll.Count
        Dim pocitadlo As Integer = 1

        AplikaciaWin.ProgressBarInit("Export DL do EDI", celkovyPocet)

        For Each doklad As tDokladVE In coll
            ' The text puts the total before the counter. For three documents it reads "3/1",
            ' "3/2", "3/3", while the bar position goes 1, 2, 3.
            AplikaciaWin.ProgressBarUpdate($"{celkovyPocet}/{pocitadlo} - DL {doklad.Cislo} ", pocitadlo)
            pocitadlo += 1
            prepojenie.ExportDodaciListVystaveny(doklad)
        Next

        AplikaciaWin.ProgressBarClose()
    End Sub

    Private Sub BarButtonItemExportXnlOrionDLbaliky_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportXnlOrionDLbaliky.ItemClick
        ExportOrionXml("BA")
    End Sub

    Private Sub BarButtonItemImportVELVAFEN_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportVelvafen.ItemClick
        Dim formImportVelvafen As ImportVelvafen = New ImportVelvafen(oAplikaciaData, eTpoh.Doklad)
        formImportVelvafen.ShowDialog()
        formImportVelvafen.Dispose()
        ' Refreshed after the import form closes so imported documents appear in the grid.
        RefreshGrid()
    End Sub
    Private Sub BarButtonItemXmlTalterix_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemXmlTalterix.ItemClick
        ExportTalterixXml("VE")
    End Sub
    ''' <summary>
    ''' The sequence field is 9 minus the prefix length wide and is padded with leading zeros. For
    ''' example, a 5-digit prefix gives width 4, so sequence 42 becomes "0042". With extension digit
    ''' 0 the base is "0" + prefix + "0042", 10 characters, and the check digit is appended as the
    ''' 11th. PadLeft only adds zeros, so a sequence longer than the width is kept whole and
    ''' lengthens the code.
    ''' </summary>
    Private Function GenerujSSCCKod(extensionDigit As Integer, gs1Prefix As String, ByVal sequenceNumber As Integer) As String
        ' Zistíme dĺžku sekvenčného čísla podľa potreby (zvyčajne 1 až 5 číslic pre Prefix 7)
        ' Dĺžka Sequence Number = 10 - Dĺžka Extension Digit (1) - Dĺžka GS1 Prefix (7)
        Dim iLen As Integer = 10 - 1 - gs1Prefix.Length
        Dim sSeq As String = sequenceNumber.ToString().PadLeft(iLen, "0"c)
        Dim sBaseSSCC As String = extensionDigit.ToString() + gs1Prefix + sSeq
        Dim checkDigit As Integer = VypocitajKotrolneCisloPreSSCC(sBaseSSCC)
        Dim sSSCC As String = sBaseSSCC + checkDigit.ToString()

        Return sSSCC
    End Function
    ''' <summary>
    ''' Walks the digits from the rightmost, weighting them 3, 1, 3, 1 and so on, and sums the
    ''' products. For example, base "12" gives 2×3 + 1×1 = 7; 7 Mod 10 = 7, so the check digit is 10
    ''' − 7 = 3. Any non-digit character makes CInt throw.
    ''' </summary>
    Public Function VypocitajKotrolneCisloPreSSCC(ssccBase As String) As Integer
        Dim sum As Integer = 0
        Dim iWeight As Integer = 3 ' Začíname s váhou 3
        Dim res As Integer

        ' Iterácia odzadu od poslednej číslice
        For i As Integer = ssccBase.Length - 1 To 0 Step -1
            ' Výpočet súčtu: Číslica * Váha
            sum += CInt(CStr(ssccBase(i))) * iWeight
            ' Prepínanie váhy medzi 3 a 1
            iWeight = If(iWeight = 3, 1, 3)
        Next

        ' Modul
        res = sum Mod 10

        ' Výpočet kontrolného čísla: (10 - ostatok) Mod 10
        If res = 0 Then
            ' A sum that is a multiple of 10 yields 0 rather than 10, so the result is always a
            ' single digit from 0 to 9.
            Return 0
        Else
            Return 10 - res
        End If
    End Function
    ''' <summary>
    ''' Called with "VE" from the Talterix button. It remembers its folder in "DirVeTalterix" and
    ''' otherwise follows the same dialog, registry and exporter steps as the other XML exports.
    ''' </summary>
    Private Sub ExportTalterixXml(ByVal tpoh As String)
        Dim coll As XPCollectionSun = DajOznacene("Export faktúr do .XML súborov", "Exportovať")

        If coll Is Nothing Then Exit Sub

        Dim export As ExportToXmlTalterix
        Dim direxp As String = Registry.GetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeTalterix", "")
        If String.IsNullOrEmpty(direxp) Then

        End If
        Dim folderBrowser As FolderBrowserDialog = New FolderBrowserDialog()

        folderBrowser.SelectedPath = direxp

        Dim vysledok As DialogResult = folderBrowser.ShowDialog()

        If vysledok = DialogResult.OK Then
            Registry.SetValue(Konstanty.GetRegKeyObneDor(oAplikaciaData), "DirVeTalterix", folderBrowser.SelectedPath)

            export = New ExportToXmlTalterix(oAplikaciaData, folderBrowser.SelectedPath, tpoh)
            If Not export.SpustitTXT(coll) Then
                Info.Vystraha($"Súbory v adresári {folderBrowser.SelectedPath} neboli vygenerované!")
            Else
                Info.Vystraha($"Súbory ({coll.Count}) boli uložené do adresára {folderBrowser.SelectedPath}.")
            End If
        End If
    End Sub
    Private Sub BarButtonItemPriradenieSSCCNaDL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPriradenieSSCCNaDL.ItemClick
        ' The unit of work is created here and passed into DajOznacene, so the marked objects
        ' belong to it and the single CommitChanges below saves their changes.
        Dim unitOfWork As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)
        Dim collection As XPCollectionSun = DajOznacene("PriradenieSSCC na dodacie listy", "Priradiť", unitOfWork)
        If collection Is Nothing Then Exit Sub
        ' DirectCast throws InvalidCastException if oAplikaciaData is not an AplikaciaDataEcosun.
        ' TallatraSklad from the global settings is used as the prefix.
        Dim nastavenie As ObneDor.EcoSun.Data.tNastaveniaOasisGlobal = DirectCast(oAplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis
        Dim random As New Random()
        Dim newSSCC As String
        Dim existingDoklad As tDokladVE


        ' Random.Next excludes its upper bound, so the sequence lies in 1000000–9999998. Each
        ' candidate is looked up as CisloOP on tDokladVE through the same unit of work, and a new
        ' one is drawn until no document already carries it.
        Do
            newSSCC = GenerujSSCCKod(0, nastavenie.TallatraSklad, random.Next(1000000, 9999999))
            existingDoklad = unitOfWork.FindObject(Of tDokladVE)(CriteriaOperator.Parse("CisloOP = ?", newSSCC))
        Loop While existingDoklad IsNot Nothing


        ' One code is generated per run, so every marked document receives the same CisloOP value.
        For Each d As tDoklad In collection
            d.CisloOP = newSSCC
            d.AplikacnaLogikaVypnuta = True
        Next
        ' All marked documents are saved in this one commit, and the grid is refreshed afterwards
        ' to show the new codes.
        unitOfWork.CommitChanges()
        RefreshGrid()
        Me.Cursor = Cursors.Default
    End Sub
End Class
End Namespace
