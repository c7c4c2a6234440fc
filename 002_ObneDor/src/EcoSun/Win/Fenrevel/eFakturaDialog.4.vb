' Dropped files are collected as folder and file name pairs in ZoznamSuborovPreImport, and the two
' import edit boxes show either the single file or a bracketed count summary. Files in
' ZoznamSuborovPreExport can be dragged out of the window as a file drop. Validator reads the
' shared import list, or the export folder, depending on Param_DruhOperacie, and stops with a
' message at the first failing check. The clear handlers empty both lists, and they also run when
' the form closes. Two helpers build Peppol parameter objects from the form's current values.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.ComponentModel

Namespace EcoSun.Win.Fenrevel
Partial Public Class eFakturaDialog
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "Vstupné parametre a premenné"
#End Region


#Region "Import dokladov zo suboru"

#Region "Executed Handlers"

    Private Sub BLabelDragAndDropImport_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles BLabelDragAndDropImport.DragDrop
        ' Returns Exists = False with empty strings when the path is not an existing file, so
        ' dropped folders are skipped without a message because IO.File.Exists is false for
        ' directories.
        Dim GetFilesInDir = Function(pathPlusName As String) As (Exists As Boolean, Dir As String, FileName As String)
                                If IO.File.Exists(pathPlusName) Then
                                    Dim File As New IO.FileInfo(pathPlusName)
                                    Return (True, File.DirectoryName, File.Name)
                                Else
                                    Return (False, String.Empty, String.Empty)
                                End If
                            End Function

        ' GetData gives Nothing when the drop carries no file list, and that case is handled on
        ' the next line.
        Dim ArrayNazvov As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())
        If (Nothing Is ArrayNazvov) OrElse (ArrayNazvov.Count = 0) Then
            Exit Sub
        End If

        For Each PathPlusName As String In ArrayNazvov
            Dim Vysledok = GetFilesInDir(PathPlusName)
            If Vysledok.Exists Then
                ' The duplicate check compares only file names, so a file with the same name from
                ' a different folder is also rejected.
                If ZoznamSuborovPreImport.Any(Function(ZoZoznamu As (Priecinok As String, Subor As String)) ZoZoznamu.Subor = Vysledok.FileName) Then
                    Info.Zakaz("Tento súbor už bol pridaný")
                Else
                    ZoznamSuborovPreImport.Add((Vysledok.Dir, Vysledok.FileName))
                End If
            End If
        Next

        ' With three files listed, both boxes show "[3 …]", with the word form chosen by
        ' Retazce.Sklonovanie for 3. If every dropped item was skipped and the list is empty, this
        ' branch shows "[0 …]". The leading "[" is the marker that
        ' NastavDoImportPriecinokTextuPrvuZoZoznamu checks for.
        If (ZoznamSuborovPreImport.Count = 1) Then
            Me.BButtonEditImportPriecinok.EditValue = ZoznamSuborovPreImport.First.Priecinok
            Me.BButtonEditImportSubor.EditValue = ZoznamSuborovPreImport.First.Subor
        Else
            Me.BButtonEditImportPriecinok.EditValue = $"[{ZoznamSuborovPreImport.Count} {Retazce.Sklonovanie(ZoznamSuborovPreImport.Count, "súborov", "súbor", "súbory")}]"
            Me.BButtonEditImportSubor.EditValue = Me.BButtonEditImportPriecinok.EditValue
        End If
    End Sub

    ''' <summary>
    ''' The folder text is restored before Clear so that the first listed file's folder can still be
    ''' read from the list.
    ''' </summary>
    Private Sub BLabelClearFilesForImport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BLabelClearFilesForImport.Click
        NastavDoImportPriecinokTextuPrvuZoZoznamu()
        Me.BButtonEditImportSubor.Text = String.Empty
        ZoznamSuborovPreImport.Clear()
    End Sub

#End Region

#End Region


#Region "Export dokladov do priečinka"
#Region "Executed Handlers"


    ''' <summary>
    ''' Also called with Nothing arguments from VycistiZoznamSuborovNaExportAImport; neither
    ''' argument is used.
    ''' </summary>
    Private Sub BLabelClearFilesForExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BLabelClearFilesForExport.Click
        Me.BLabelDragAndDropExport.Text = "(Žiadny súbor)"
        ZoznamSuborovPreExport.Clear()
    End Sub

    ''' <summary>
    ''' The browser starts in the folder already typed, or on the desktop when the box is empty;
    ''' cancelling keeps the old path.
    ''' </summary>
    Private Sub BButtonEditExportPriecinok_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditExportPriecinok.ButtonClick
        Dim Vyberator As New DevExpress.XtraEditors.XtraFolderBrowserDialog
        Vyberator.AllowDragDrop = False
        Vyberator.Title = "Priečinok kam exportovať"

        '########### Nastavenie predvolenej zložky pri zobrazení dialógu ###########
        Vyberator.SelectedPath = If(Me.BButtonEditExportPriecinok.Text.IsNotEmpty(), Me.BButtonEditExportPriecinok.Text,
                                    My.Computer.FileSystem.SpecialDirectories.Desktop)

        If (Vyberator.ShowDialog(Me) = DialogResult.OK) Then
            Me.BButtonEditExportPriecinok.Text = Vyberator.SelectedPath
        End If
    End Sub

#End Region

    ''' <summary>
    ''' A left click drags out every file in the export list at once with only the Copy effect; an
    ''' empty list shows a message and no drag starts.
    ''' </summary>
    Private Sub BLabelDragAndDropExport_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If (e.Button = MouseButtons.Left) Then
            If ZoznamSuborovPreExport.Count = 0 Then
                Info.Zakaz("Žiadny súbor na export")
                Exit Sub
            End If
            ' vytvor novy objekt dataObject, ktoremu nastav format FileDrop a 
            ' vlozime tam klon zoznamu ktore chceme "dragovat" von z okna
            Dim File As New DataObject(DataFormats.FileDrop, ZoznamSuborovPreExport.ToArray)
            ' začni "dragovať" - na parameter vlož vytvorený dataObject a podporovaný drag efekt Copy
            Me.DoDragDrop(File, DragDropEffects.Copy)
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Both handlers ignore sender and e, so passing Nothing is harmless.
    ''' </summary>
    Private Sub VycistiZoznamSuborovNaExportAImport()
        BLabelClearFilesForImport_Click(Nothing, Nothing)
        BLabelClearFilesForExport_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' Both file lists are emptied on every close, so their contents do not carry over to the next
    ''' time this instance is shown.
    ''' </summary>
    Private Sub eFakturaForm_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        VycistiZoznamSuborovNaExportAImport()
    End Sub


#Region "VALIDATOR"
    Private Sub NastavDoImportPriecinokTextuPrvuZoZoznamu()
        ' Only the bracketed count summary contains "["; it is replaced by the first listed file's
        ' folder, or by an empty string when the list is empty. An ordinary path is left
        ' unchanged.
        If Me.Param_Import_PriecinokImport.Contains("[") Then
            Me.BButtonEditImportPriecinok.Text = If(ZoznamSuborovPreImport.Count > 0, ZoznamSuborovPreImport.First.Priecinok, String.Empty)
            Me.BButtonEditImportSubor.Text = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Returns True when no check fails, including any operation kind that is neither an XML import
    ''' nor the XML export.
    ''' </summary>
    Private Function Validator() As Boolean
        If JeDruhOperacieImport() Then
            If {eEFakturaDruhOperacie.ImportovatXmlDoPrijatych, eEFakturaDruhOperacie.ImportovatXmlDoVystavenych}.Contains(Me.Param_DruhOperacie) Then
                ' When nothing was dropped, the folder and file chosen by hand become the single
                ' list entry, but only if both are filled in; otherwise the empty-list message
                ' follows.
                If ZoznamSuborovPreImport.Count = 0 Then
                    If Me.Param_Import_PriecinokImport.IsNotEmpty AndAlso Me.Param_Import_SuborImport.IsNotEmpty Then
                        ZoznamSuborovPreImport.Add((Me.Param_Import_PriecinokImport, Me.Param_Import_SuborImport))
                    End If
                End If
                If ZoznamSuborovPreImport.Count = 0 Then
                    Info.Zakaz("Nie je žiadny súbor na import")
                    Return False
                ElseIf ZoznamSuborovPreImport.Count = 1 Then ' dostavame hlasku priamo vo vete
                    If Me.Param_Import_PriecinokImport.IsEmpty Then
                        Info.Zakaz("Nie je zvolený priečinok pre importovaný súbor")
                        Return False
                    ElseIf IO.Directory.Exists(Me.Param_Import_PriecinokImport) = False Then
                        Info.Zakaz("Zvolený priečinok pre importovaný súbor neexistuje")
                        Return False
                    ElseIf Me.Param_Import_SuborImport.IsEmpty Then
                        Info.Zakaz("Nie je zvolený súbor na import")
                        Return False
                    Else
                        Dim FileName As String = IO.Path.Combine(Me.Param_Import_PriecinokImport, Me.Param_Import_SuborImport)
                        If IO.File.Exists(FileName) = False Then
                            Info.Zakaz("Zvolený súbor na import neexistuje")
                            Return False
                        End If
                    End If
                End If
                ' Each entry is checked in list order for an empty folder, a missing folder, an
                ' empty name and a missing file; the first failure returns False.
                For Each ImportFile As (Priecinok As String, Subor As String) In ZoznamSuborovPreImport
                    If ImportFile.Priecinok.IsEmpty Then
                        Info.Zakaz("Nie je zvolený priečinok pre importovaný súbor.")
                        Return False
                    ElseIf IO.Directory.Exists(ImportFile.Priecinok) = False Then
                        Info.Zakaz("Zvolený priečinok pre importovaný súbor neexistuje.")
                        Return False
                    ElseIf ImportFile.Subor.IsEmpty Then
                        Info.Zakaz("Nie je zvolený súbor na import.")
                        Return False
                    Else
                        Dim FileName As String = IO.Path.Combine(ImportFile.Priecinok, ImportFile.Subor)
                        If IO.File.Exists(FileName) = False Then
                            Info.Zakaz("Zvolený súbor na import neexistuje.")
                            Return False
                        End If
                    End If
                Next
            End If
        ElseIf JeDruhOperacieExport() Then
            ' For export, only the target folder is checked; an empty export list does not fail
            ' validation here.
            If Me.Param_DruhOperacie = eEFakturaDruhOperacie.ExportovatDoXml Then
                If Me.Param_Export_PriecinokExport.IsEmpty Then
                    Info.Zakaz("Nie je zvolený priečinok pre exportovaný súbor")
                    Return False
                ElseIf IO.Directory.Exists(Me.Param_Export_PriecinokExport) = False Then
                    Info.Zakaz("Zvolený priečinok pre exportovaný súbor neexistuje")
                    Return False
                End If
            End If
        End If
        Return True
    End Function

#End Region


#Region "Pomocné metódy"


    Public Function DajPeppolParametre() As Peppol.PeppolParams

        ' Only ADE is set; every other member keeps its default from the constructor.
        Dim Parametre = New Peppol.PeppolParams() With {.ADE = ADE}

        Return Parametre

    End Function

    Public Function DajPeppolExportVolitelnePolia() As Peppol.PeppolParamsExportVolitelnePolia

        Dim typ As Peppol.PeppolParamsExportVolitelnePolia = New Peppol.PeppolParamsExportVolitelnePolia()
        typ.PdfDokladu = Me.Param_Export_Volitelne_VlozitDoXmlPdfDokladu
        typ.PrilohyDokladu = Me.Param_Export_Volitelne_VlozitDoXmlPrilohyDokladu
        typ.CisloKarty = Me.Param_Export_Volitelne_CisloKarty
        ' The radio group's EditValue is converted with CInt and then cast to the enum; an unset
        ' value (Nothing) becomes 0.
        typ.InformacnePolozky = CType(CInt(Me.BRadioGroupInformacnePolozky.EditValue), Peppol.ePeppolExportInformacnychPoloziek)

        Return typ
    End Function


#End Region

End Class
End Namespace
