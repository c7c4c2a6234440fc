' Handles files dropped onto a label: each dropped path that is an existing file is split into
' folder and name and added to a list kept on the form for bulk import, and the two edit boxes
' then show either that one file or a count. The list persists across drops, so each drop adds to
' the earlier ones. Option Compare Text makes the duplicate check case-insensitive.
Option Compare Text

Namespace EcoSun.Win.Fenrevel

Partial Public Class ImportInePohoda
    Inherits ObneDor.Fw.Win.bXtraForm

    Private Sub BLabelDragAndDrop_DragDrop(sender As Object, e As DragEventArgs) Handles BLabelDragAndDrop.DragDrop
        ' Paths that are not existing files, such as dropped folders, return ok False and are
        ' skipped.
        Dim getPathPlusName = Function(pathPlusName As String) As (ok As Boolean, pathName As String, fileName As String)
                                  If IO.File.Exists(pathPlusName) Then
                                      Dim InfoSubor = New IO.FileInfo(pathPlusName)
                                      Return (True, InfoSubor.DirectoryName, InfoSubor.Name)
                                  Else
                                      Return (False, String.Empty, String.Empty)
                                  End If
                              End Function

        ' The list is created on the first drop and not cleared here.
        If ZoznamSuborovPreHromadnyImport Is Nothing Then ZoznamSuborovPreHromadnyImport = New Generic.List(Of (String, String))()

        ' Vytvorí pole názvoch drag & drop súborov
        Dim PolePrenesenychSuborov As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
        If PolePrenesenychSuborov Is Nothing OrElse PolePrenesenychSuborov.Count = 0 Then Return

        ' Extrahuje zo zadaných súborov cestu a názov súboru a vytvorí zoznam pre hromadný import INE subor
        For Each PathAndFileName In PolePrenesenychSuborov

            Dim NextMapOneFile As (ok As Boolean, pathName As String, fileName As String) = getPathPlusName(PathAndFileName)
            If NextMapOneFile.ok Then
                ' Ak sa súbor v zozname nenachádza, tak ho pridá do zoznamu
                If ZoznamSuborovPreHromadnyImport.Any(Function(x) x.Item1 = NextMapOneFile.pathName AndAlso
                                                                  x.Item2 = NextMapOneFile.fileName) Then
                    ' A duplicate raises one message per file, and the loop goes on with the rest.
                    Fw.Win.Info.Zakaz("Tento súbor už bol pridaný")
                Else
                    ZoznamSuborovPreHromadnyImport.Add((NextMapOneFile.pathName, NextMapOneFile.fileName))
                End If
            End If
        Next

        ' Doplní do edit boxov názov priečinka a súboru
        If ZoznamSuborovPreHromadnyImport.Count = 1 Then
            BButtonEditAdresar.EditValue = ZoznamSuborovPreHromadnyImport.First.Item1
            BButtonEditSubor.EditValue = ZoznamSuborovPreHromadnyImport.First.Item2
        Else
            ' With three files stored, both boxes show "[3 " plus the word Sklonovanie picks for
            ' 3, then "]". An empty list (all drops skipped) shows a count of 0.
            BButtonEditAdresar.EditValue = $"[{ZoznamSuborovPreHromadnyImport.Count} {Fw.Base.Retazce.Sklonovanie(ZoznamSuborovPreHromadnyImport.Count, "súborov", "súbor", "súbory")}]"
            BButtonEditSubor.EditValue = BButtonEditAdresar.EditValue
        End If
    End Sub

    ''' <summary>
    ''' Each member has an explicit value from 0 to 4.
    ''' </summary>
    Private Enum eZaokruhleniePohoda
        none = 0
        math5cent = 1
        sumaOKtoruZaokruhlit = 2
        sumaNaKtoruZaokruhlit = 3
        math2one = 4
    End Enum
End Class

End Namespace
