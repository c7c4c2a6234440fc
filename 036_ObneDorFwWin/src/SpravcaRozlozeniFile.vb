' Manages file-based layouts for a panel of type UserPanelRozlozenieFile. The constructor copies
' the panel's search extension and default path type into the base manager and fixes the
' processing type to File. Restoring a layout records the chosen file on the panel and passes its
' path to the panel's FuncRestore callback. Saving does not serialize anything itself. It creates
' or overwrites the target file by copying a template, the current definition file or the previous
' definition file.
Imports System.IO
Imports ObneDor.Fw.Data

Public Class SpravcaRozlozeniFile
    Inherits SpravcaRozlozeni


    Public PanelRozlozenie As UserPanelRozlozenieFile


    Public Sub New(lPanel As UserPanelRozlozenieFile)
        MyBase.New(lPanel)
        HladanaExtension = lPanel.HladanaExtension
        PanelRozlozenie = lPanel

        TypSpracovania = eTypSpracovania.File
        NerobZakladne = False
        RobimVlastny = False
        TypDefaultCesty = lPanel.TypDefaultCesty

    End Sub

    Public Overrides Sub RestoreFromXml(AktualnyXmlSubor As String)
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then

            ' Nonexistent paths are ignored silently, so neither AktualnySubor nor the callback
            ' sees them.
            If My.Computer.FileSystem.FileExists(AktualnyXmlSubor) Then
                PanelRozlozenie.AktualnySubor = AktualnyXmlSubor

                If (PanelRozlozenie.FuncRestore IsNot Nothing) Then
                    PanelRozlozenie.FuncRestore(AktualnyXmlSubor)
                End If
            End If
        End If
    End Sub

    Public Overrides Sub SaveToXml(AktualnyXmlSubor As String, NaozajZapis As Boolean)


        ''Save excel default subor
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then


            ' A Nothing definition file makes this comparison Nothing, which If treats as false,
            ' so the Else branch runs.
            If (AktualnyDefinicnySubor?.typObjektu = 3) Then
                If Not File.Exists(AktualnyXmlSubor) Then
                    ' For object type 3, a missing target is created from a BI.xlsx template in
                    ' the target's own folder. The read-only flag is then cleared, since it may be
                    ' copied along with the template.
                    Dim lsub As String = My.Computer.FileSystem.GetFileInfo(AktualnyXmlSubor).Directory.FullName & "\BI.xlsx"

                    File.Copy(lsub, AktualnyXmlSubor)

                    OdstranReadOnly(AktualnyXmlSubor)
                End If
            Else

                If (SaveDefault = True) Then
                    ' SaveDefault overwrites any existing target with the current definition.
                    ' Otherwise, the previous definition is copied only when the target is missing
                    ' and that source exists.
                    File.Copy(AktualnyDefinicnySubor.FileAndPath, AktualnyXmlSubor, True)
                Else
                    If Not File.Exists(AktualnyXmlSubor) Then
                        If File.Exists(PredoslyDefinicnySubor.FileAndPath) Then
                            File.Copy(PredoslyDefinicnySubor.FileAndPath, AktualnyXmlSubor)
                        End If
                    End If
                End If

            End If

        End If

    End Sub

End Class
