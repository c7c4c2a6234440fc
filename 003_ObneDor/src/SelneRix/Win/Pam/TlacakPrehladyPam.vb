' Opens a generated file in Notepad or in the program the shell associates with it, and fills the
' report heading and description with the window title and the accounting period read from the
' month and year editors.
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrehladyPam
    Inherits TlacakSelneRix


    ''' <summary>
    ''' The path is passed to Notepad as an argument, and with no Try here a failed start reaches
    ''' the caller.
    ''' </summary>
    Private Sub OtvorVygenerovanySuborNotepad(ByVal in_CestaSubor As String)
        Dim proc1 As New System.Diagnostics.Process
        With proc1
            .StartInfo.UseShellExecute = True
            .StartInfo.Arguments = in_CestaSubor
            .StartInfo.FileName = "notepad.exe"
            .Start()
        End With
    End Sub

    Private Sub OtvorVygenerovanySubor(ByVal in_CestaSubor As String)

        Try
            Dim p As New System.Diagnostics.Process
            p.StartInfo.UseShellExecute = True
            p.StartInfo.FileName = in_CestaSubor
            p.Start()

        Catch ex As Exception
            ' Any failure to start is reported as a warning naming the path instead of being
            ' thrown.
            Info.Vystraha("Chyba pri vytváraní súboru", in_CestaSubor, "Zatvorte pôvodný súbor.")
        End Try


    End Sub

    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)

        ' The base call runs first, so the titles set below replace whatever it prepared.
        MyBase.PripravParametreReportu(odkial, lcotlacim)
        oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = Me.oTlacakTree.OknoNadpis
        oMemoryParametreRpt.otPrametreRPT.Nadpis1 = $"Účtovné obdobie : { BCalcEditMesiac.EditValue} / { BCalcEditRok.EditValue}"
        oMemoryParametreRpt.otPrametreRPT.Popis = $"Účtovné obdobie : { BCalcEditMesiac.EditValue} / { BCalcEditRok.EditValue}"

    End Sub


End Class
End Namespace
