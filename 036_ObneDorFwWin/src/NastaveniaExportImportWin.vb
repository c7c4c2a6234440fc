' Runs the user-facing side of moving settings between users and files. Each public method shows
' file or selection dialogs, asks the user to confirm any overwrite, shows a wait indicator, and
' then hands the work to an AplikaciaData method. Errors are caught and shown with Info.Zakaz.
' Export methods store the chosen folder in the registry value NastaveniaExpImpPath, and the open
' dialog starts in that folder. Per-user files use the "set" extension and global files use
' "gset". Before the logged-in user's own settings are overwritten, all tabs in the main form are
' closed.
Imports DevExpress.XtraRichEdit.API.Native
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.IO
Imports DevExpress.Pivot.Core
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Public Class NastaveniaExportImportWin


    ''' <summary>
    ''' Imports into ciel from a file in this order: file dialog, then DialogImportNastaveni in
    ''' import mode with the file name to choose parameters, settings or permissions, then a
    ''' confirmation. Cancelling at any step leaves everything unchanged.
    ''' </summary>
    Public Shared Sub ImportNastaveniZoSuboru(ciel As tUzivatelBase, oAplikaciaWin As AplikaciaWin)

        Dim open = GetOpenFileDialogNastavenia("Načítať nastavenia pre používateľa " & ciel.LoginMeno, "set", oAplikaciaWin.AplikaciaData)

        If open.ShowDialog() = DialogResult.OK Then

            Dim DialogZdroj = New DialogImportNastaveni(ciel, False, open.FileName)

            If DialogZdroj.ShowDialog() <> DialogResult.OK Then Exit Sub
            If Not Info.Yn($"Importom nastavení sa nenávratne prepíšu nastavenia používateľa {ciel.LoginMeno}!", "Pokračovať?") Then Exit Sub

            Try
                ' Every path that shows the wait indicator hides it after End Try. On an exception
                ' it is also hidden inside Catch, so the message box is not covered by the
                ' indicator.
                SpolFun.WaitForStartApp(True, "Prebieha import nastavení...", "ČP", AplikaciaWin.MainForm, Nothing, False)

                ' Tabs are closed only when settings are part of the import and the target is the
                ' logged-in user, matched by Oid. This happens before the import overwrites the
                ' settings those tabs use.
                If DialogZdroj.ImpExpSettings Then
                    If ciel.Oid = oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid Then AplikaciaWin.MainForm.TabbedViewMain.Controller.CloseAll()
                End If

                oAplikaciaWin.AplikaciaData.ImportZoSuboru(ciel, open.FileName, DialogZdroj.ImpExpParametre, DialogZdroj.ImpExpSettings, DialogZdroj.ImpExpOpravnenia)

            Catch ex As Exception
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                Info.Zakaz({"Pri importe nastavení sa vyskytla chyba", ex.Message})
            End Try
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        End If

    End Sub

    ''' <summary>
    ''' Global import has no part-selection dialog, so the whole chosen file goes to
    ''' ImportGlobalZoSuboru after a single confirmation.
    ''' </summary>
    Public Shared Sub ImportNastaveniGlobalZoSuboru(oAplikaciaWin As AplikaciaWin)

        Dim open = GetOpenFileDialogNastavenia("Načítať globálne nastavenia", "gset", oAplikaciaWin.AplikaciaData)

        If open.ShowDialog() = DialogResult.OK Then
            If Not Info.Yn($"Importom globálnych nastavení sa nenávratne prepíšu aktuálne nastavenia!", "Pokračovať?") Then Exit Sub

            Try
                SpolFun.WaitForStartApp(True, "Prebieha import nastavení...", "ČP", AplikaciaWin.MainForm, Nothing, False)
                oAplikaciaWin.AplikaciaData.ImportGlobalZoSuboru(open.FileName)

            Catch ex As Exception
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                Info.Zakaz({"Pri importe nastavení sa vyskytla chyba", ex.Message})
            End Try
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        End If


    End Sub
    ''' <summary>
    ''' Copies settings from one user to another inside the database, with no file involved. The
    ''' dialog picks the source user zdroj. The method exits silently when ciel is Nothing, when the
    ''' dialog is cancelled, or when no source is chosen.
    ''' </summary>
    Public Shared Sub ImportNastaveniOdUzivatela(ciel As tUzivatelBase, oAplikaciaWin As AplikaciaWin)

        If ciel Is Nothing Then Exit Sub

        Dim DialogZdroj = New DialogImportNastaveni(ciel, False, "")
        If DialogZdroj.ShowDialog() <> DialogResult.OK Then Exit Sub

        If DialogZdroj.zdroj Is Nothing Then Exit Sub

        If Not Info.Yn($"Importom nastavení sa nenávratne prepíšu nastavenia používateľa {ciel.LoginMeno}!", "Pokračovať?") Then Exit Sub

        ' The unit-of-work type comes from SpolocneAppData.TypUow and is created by reflection
        ' with AplikaciaData as its constructor argument. Both users are reloaded through it, so
        ' the import methods receive objects from one session. The unit of work is disposed at End
        ' Using.
        Using uow As UnitOfWorkSun = CType(Activator.CreateInstance(oAplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, New Object() {oAplikaciaWin.AplikaciaData}), UnitOfWorkSun)

            Dim dZdroj = uow.GetObjectByOid(Of tUzivatelBase)(DialogZdroj.zdroj)
            Dim dCiel = uow.GetObjectByOid(Of tUzivatelBase)(ciel)

            ' If the source user cannot be loaded in this unit of work, nothing is imported and no
            ' message is shown.
            If Not dZdroj Is Nothing Then
                Try
                    SpolFun.WaitForStartApp(True, "Prebieha import nastavení...", "ČP", AplikaciaWin.MainForm, Nothing, False)

                    ' Parts run in a fixed order: parameters, then settings, then permissions. An
                    ' exception in one part skips the parts after it.
                    If DialogZdroj.ImpExpParametre Then oAplikaciaWin.AplikaciaData.ImportParametrovUzivatela(dZdroj, dCiel)
                    If DialogZdroj.ImpExpSettings Then
                        If dCiel.Oid = oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid Then AplikaciaWin.MainForm.TabbedViewMain.Controller.CloseAll()
                        oAplikaciaWin.AplikaciaData.ImportSettings(dZdroj, dCiel)
                    End If
                    If DialogZdroj.ImpExpOpravnenia Then oAplikaciaWin.AplikaciaData.ImportOpravnenia(dZdroj, dCiel)

                Catch ex As Exception
                    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                    Info.Zakaz({"Pri importe nastavení sa vyskytla chyba", ex.Message})
                End Try
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
            End If
        End Using


    End Sub

    ''' <summary>
    ''' The folder is written to the registry before the export runs, so it is remembered even if
    ''' the export then fails.
    ''' </summary>
    Public Shared Sub ExportNastaveniGlobalDoSuboru(oAplikaciaWin As AplikaciaWin)

        Dim save = GetSaveFileDialogNastavenia("Uložiť globálne nastavenia", "Nastavenie_Global", "gset", oAplikaciaWin.AplikaciaData)

        If save.ShowDialog() = DialogResult.OK Then
            Try
                SpolFun.WaitForStartApp(True, "Prebieha export nastavení...", "ČP", AplikaciaWin.MainForm, Nothing, False)
                Systemove.RegKeyObneDor().SetValue("NastaveniaExpImpPath", Path.GetDirectoryName(save.FileName))

                oAplikaciaWin.AplikaciaData.ExportGlobalDoSuboru(save.FileName)

            Catch ex As Exception
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                Info.Zakaz({"Pri exporte nastavení sa vyskytla chyba", ex.Message})
            End Try
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        End If

    End Sub
    ''' <summary>
    ''' The part-selection dialog, in export mode, comes before the save dialog. The suggested file
    ''' name is Nastavenie_ plus the login, e.g. login "novak" gives "Nastavenie_novak" with
    ''' extension "set".
    ''' </summary>
    Public Shared Sub ExportNastaveniDoSuboru(zdroj As tUzivatelBase, oAplikaciaWin As AplikaciaWin)

        Dim DialogZdroj = New DialogImportNastaveni(zdroj, True, "")
        If DialogZdroj.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim save = GetSaveFileDialogNastavenia("Uložiť nastavenia používateľa " & zdroj.LoginMeno, "Nastavenie_" & zdroj.LoginMeno, "set", oAplikaciaWin.AplikaciaData)

        If save.ShowDialog() = DialogResult.OK Then
            Try
                SpolFun.WaitForStartApp(True, "Prebieha export nastavení...", "ČP", AplikaciaWin.MainForm, Nothing, False)
                Systemove.RegKeyObneDor().SetValue("NastaveniaExpImpPath", Path.GetDirectoryName(save.FileName))

                oAplikaciaWin.AplikaciaData.ExportDoSuboru(zdroj, save.FileName, DialogZdroj.ImpExpParametre, DialogZdroj.ImpExpSettings, DialogZdroj.ImpExpOpravnenia)
            Catch ex As Exception
                SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                Info.Zakaz({"Pri exporte nastavení sa vyskytla chyba", ex.Message})
            End Try
            SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        End If

    End Sub

    ''' <summary>
    ''' The starting folder is the stored registry value when one exists, otherwise
    ''' Cesty.SettingsZalohy. The filter shows only the given extension, e.g. ext "gset" lists
    ''' "*.gset".
    ''' </summary>
    Private Shared Function GetOpenFileDialogNastavenia(title As String, ext As String, oAplikaciaData As AplikaciaData) As OpenFileDialog

        Dim openFD = New OpenFileDialog With {
            .Filter = $"Súbory nastavení|*.{ext}",
            .Title = title,
            .AddExtension = True,
            .DefaultExt = ext,
            .InitialDirectory = Systemove.RegKeyObneDor().GetValue("NastaveniaExpImpPath", oAplikaciaData.Cesty.SettingsZalohy).ToString()
        }
        Return openFD

    End Function
    ''' <summary>
    ''' Unlike the open dialog, this one always starts in Cesty.SettingsZalohy and ignores the
    ''' stored registry folder. It pre-fills the suggested name, and AddExtension appends ext when
    ''' the user types none.
    ''' </summary>
    Private Shared Function GetSaveFileDialogNastavenia(title As String, FileName As String, ext As String, oAplikaciaData As AplikaciaData) As SaveFileDialog

        Dim saveFD = New SaveFileDialog With {
            .Filter = $"Súbory nastavení|*.{ext}",
            .Title = title,
            .AddExtension = True,
            .DefaultExt = ext,
            .FileName = FileName,
            .InitialDirectory = oAplikaciaData.Cesty.SettingsZalohy
        }
        Return saveFD
    End Function

End Class
