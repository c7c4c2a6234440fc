Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors

''' <summary>
''' Chybové hlásenia
''' </summary>
''' <remarks></remarks>
Public Class GlobalError
    ''' <summary>
    ''' Názov chybového log súboru
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ErrorLogFile As String = "Error.txt"
    ''' <summary>
    ''' Obsluha udalostí ak vznikne neošetrená chyba
    ''' </summary>
    ''' <param name="sender">Odosielateľ udalosti</param>
    ''' <param name="e">Argumenty udalosti, napr. vyskytnutá chyba</param>
    ''' <remarks></remarks>
    Public Shared Sub MyExceptionHandler(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        ' The AplikaciaWin object is read from AppDomain data under the key "AplikaciaWin". If it
        ' is missing, Nothing is passed on, and ShowErrorForm accepts Nothing.
        Dim lAplikaciaWin As AplikaciaWin = CType(DirectCast(sender, AppDomain).GetData("AplikaciaWin"), AplikaciaWin)
        GlobalError.ShowErrorForm(DirectCast(e.ExceptionObject, Exception), lAplikaciaWin)
    End Sub
    ''' <summary>
    ''' Obsluha udalostí ak vznikne First ChanceException. Nerobí nič, len je potrebné ju "načítať", pre prvotné načítanie DevExpress.
    ''' </summary>
    ''' <param name="sender">Odosielateľ udalosti</param>
    ''' <param name="e">Argumenty udalosti, napr. vyskytnutá chyba</param>
    ''' <remarks></remarks>
    Public Shared Sub FirstChanceExceptionHandler(ByVal sender As Object, ByVal e As System.Runtime.ExceptionServices.FirstChanceExceptionEventArgs)

    End Sub
    ''' <summary>
    ''' Obsluha udalostí ak vznikne neošetrená chyba v samostatnom vlákne
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Shared Sub MyThreadHandler(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        Dim lAplikaciaWin As AplikaciaWin = CType(Threading.Thread.GetDomain().GetData("AplikaciaWin"), AplikaciaWin)
        Try
            ' Any failure while closing the splash is swallowed so that the original error is
            ' still logged and shown.
            AplikaciaWin.SplashClose(False)
        Catch ex As Exception
            'ľubovolná chyba (BDError 17002 po vypnuti MSSQL servera)
        End Try
        GlobalError.ShowErrorForm(e.Exception, lAplikaciaWin)
    End Sub
    ''' <summary>
    ''' Zobrazí okno chyby.
    ''' </summary>
    ''' <param name="ex">Objekt chyby</param>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="funkcia">Mena funkcie</param>
    ''' <remarks></remarks>
    Public Shared Sub ShowErrorForm(ByVal ex As Exception, ByVal lAplikaciaWin As AplikaciaWin, Optional ByVal funkcia As String = "")
        ' The error is always logged, even when no dialog is allowed below.
        Data.GlobalDataError.WriteErrorLog(ex, funkcia, If(lAplikaciaWin Is Nothing, Nothing, lAplikaciaWin.AplikaciaData))
        ' Dialogs appear only in an interactive session and not under the Cmd launcher. A missing
        ' lAplikaciaWin counts as interactive.
        If System.Environment.UserInteractive AndAlso (lAplikaciaWin Is Nothing OrElse lAplikaciaWin.CurrentLauncher <> LauncherType.Cmd) Then
            If TypeOf (ex) Is ExceptionValidaciaCommit Then
                ' Validation failures are shown as a list of broken rules instead of ErrorForm.
                Info.ListInicializacia(My.Resources.Resources.Porušené_pravidlá, My.Resources.Resources.Záznam_nemôže_byť_uložený_lebo, False, Integer.MinValue, Integer.MaxValue)
                Info.ListRiadokPridat(DXErrorProvider.ErrorType.Critical, ex.Message, String.Empty)
                Info.ListShowDialog(False)
            Else
                'ex.Message Schema needs to be updated. Connection cannot be opened.
                If Not GetMaSchemu(ex.Message, lAplikaciaWin, False) Then
                    Try
                        Dim f As New ErrorForm(ex, funkcia, lAplikaciaWin)
                        f.ShowDialog()
                    Catch ex1 As Exception
                        ' If ErrorForm itself fails, a plain MessageBox shows both the original
                        ' and the display error.
                        MessageBox.Show("Vyskytla sa chyba: " & ex.Message & vbNewLine & vbNewLine & "Nastal problém pri zobrazení chyby: " & ex1.Message, "Chybové hlásenie")
                    End Try
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the message contains the schema-update resource text, AplikaciaData
    ''' exists and NedavajHlaskuNeeedSchem is False. It returns True whether or not a restart
    ''' follows.
    ''' </summary>
    Private Shared Function GetMaSchemu(ByVal e As String, ByVal lAplikaciaWin As AplikaciaWin, ByVal mamSpustit As Boolean) As Boolean
        If e.Contains(My.Resources.Resources.Schema_needs_to_be_updated_Con) Then
            If (lAplikaciaWin Is Nothing) OrElse lAplikaciaWin.AplikaciaData Is Nothing Then
                Return False
            Else

                If lAplikaciaWin.AplikaciaData.NedavajHlaskuNeeedSchem = False Then
                    Dim nazovSuboru As String = lAplikaciaWin.AplikaciaData.GetKonverzDat
                    ' The file at GetKonverzDat is overwritten with today's long date before the
                    ' user is asked about the conversion.
                    Dim sw As New System.IO.StreamWriter(nazovSuboru)
                    sw.WriteLine(Now.ToLongDateString())
                    sw.Close()
                    If lAplikaciaWin.InfooPotrebnejKonverzii(mamSpustit) Then
                        ' ChcemSkoncit is set before Koniec, then Application.Restart closes this
                        ' instance and starts a new one.
                        lAplikaciaWin.ChcemSkoncit = True
                        lAplikaciaWin.Koniec(False)

                        System.Windows.Forms.Application.Restart()
                    End If
                    Return True
                Else
                    Return False
                End If

            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Zobrazí len okno s id
    ''' </summary>
    ''' <param name="ex">Chyba</param>
    ''' <remarks></remarks>
    Public Shared Sub ShowError(ByVal ex As Exception)
        ' This only shows the message; unlike ShowErrorForm, it writes no log.
        XtraMessageBox.Show(ex.Message, My.Resources.Resources.Chyba, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Class
