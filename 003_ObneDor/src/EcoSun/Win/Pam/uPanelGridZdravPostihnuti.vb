' Exports the tPamStatisInvalid records of the application's current year from this grid panel
' into a semicolon-separated CSV file. The constructor hides the new and copy toolbar buttons. The
' CSV toolbar button runs the export: it queries the rows through the panel's unit of work, asks
' for a target folder, builds the whole file as one string and writes it in a single step.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports System.IO

Namespace EcoSun.Win.Pam
Public Class uPanelGridZdravPostihnuti
    Inherits Fw.Win.uPanelGrid

    Dim AdresarDialog As FolderBrowserDialog = New FolderBrowserDialog()

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        NovyDisabled = True
        BarButtonItemNovy.Visibility = BarItemVisibility.Never
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub BarVytvorCSVsubor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarVytvorCSVsubor.ItemClick
        ' Loads only rows whose ZaRok equals the application year (ROT.AppRok.Rok converted to
        ' integer), ordered by Identifikator ascending, which fixes the row order in the CSV.
        Dim lViac As XPCollectionSun(Of tPamStatisInvalid) = New XPCollectionSun(Of tPamStatisInvalid)(Me.Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "ZaRok"), ToInteger(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)), New SortProperty() {New SortProperty(String.Format("{0}", "Identifikator"), DevExpress.Xpo.DB.SortingDirection.Ascending)})

        ' With no rows for the year the handler ends silently, without a dialog or message.
        If lViac.Count > 0 Then
            AdresarDialog.RootFolder = System.Environment.SpecialFolder.MyComputer
            AdresarDialog.SelectedPath = CType(Uow.AplikaciaData, AplikaciaBase).Cesty.UserDir("")
            AdresarDialog.Description = "Priečinok pre ukladanie výkazov"

            If My.Computer.FileSystem.DirectoryExists(AdresarDialog.SelectedPath) = False Then
                Try
                    My.Computer.FileSystem.CreateDirectory(AdresarDialog.SelectedPath)
                Catch ex As Exception
                    ' A failed creation only shows a message, and the folder dialog still opens
                    ' afterwards.
                    Info.Zakaz("Nie je možné vytvoriť priečinok: """ & AdresarDialog.SelectedPath & """!")
                End Try
            End If

            ' Cancelling the dialog writes nothing.
            If AdresarDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim lcsvText As String = String.Empty

                ' The header names eleven columns, and every row below emits eleven fields: ten
                ' ending in a semicolon and the last ending in the line break.
                lcsvText = lcsvText & "ico;typ_identifikator;hodnota_identifikator;meno;priezvisko;kod_zamestnanie;trvanie_pp_od;trvanie_pp_do;trvanie_invalidity_od;trvanie_invalidity_do;percentualna_miera_poklesu" & vbNewLine

                For Each lItem As tPamStatisInvalid In lViac

                    lcsvText = lcsvText & CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.ICO & ";"
                    lcsvText = lcsvText & lItem.TypIdentifikator.ToString & ";"
                    lcsvText = lcsvText & lItem.Identifikator & ";"
                    lcsvText = lcsvText & lItem.Zamestnanec.Meno & ";"
                    lcsvText = lcsvText & lItem.Zamestnanec.Priezvisko & ";"

                    ' A missing KodSkIsco still writes its separator, which keeps the later
                    ' columns aligned.
                    If Not lItem.KodSkIsco Is Nothing Then lcsvText = lcsvText & lItem.KodSkIsco.Kod & ";" Else lcsvText = lcsvText & ";"

                    ' Comparing with Nothing tests for the type's default value, which is exported
                    ' as an empty field. Other dates drop their time part and become dd.MM.yyyy,
                    ' so day 5 of month 3 is written as 05.03 followed by the four-digit year.
                    If lItem.PracPomerOd = Nothing Then
                        lcsvText = lcsvText & ";"
                    Else
                        lcsvText = lcsvText & lItem.PracPomerOd.Date.ToString("dd.MM.yyyy") & ";"
                    End If

                    If lItem.PracPomerDo = Nothing Then
                        lcsvText = lcsvText & ";"
                    Else
                        lcsvText = lcsvText & lItem.PracPomerDo.Date.ToString("dd.MM.yyyy") & ";"
                    End If

                    If lItem.InvaliditaOd = Nothing Then
                        lcsvText = lcsvText & ";"
                    Else
                        lcsvText = lcsvText & lItem.InvaliditaOd.Date.ToString("dd.MM.yyyy") & ";"
                    End If

                    If lItem.InvaliditaDo = Nothing Then
                        lcsvText = lcsvText & ";"
                    Else
                        lcsvText = lcsvText & lItem.InvaliditaDo.Date.ToString("dd.MM.yyyy") & ";"
                    End If

                    ' A MieraPoklesu of zero or less leaves the last column empty, but the row
                    ' still ends with a line break.
                    If lItem.MieraPoklesu > 0 Then
                        lcsvText = lcsvText & lItem.MieraPoklesu.ToString & vbNewLine
                    Else
                        lcsvText = lcsvText & vbNewLine
                    End If

                Next

                ' The application year is part of the file name, so exporting the same year to the
                ' same folder again replaces the earlier file.
                Dim fullFileName As String = Retazce.AddBs(AdresarDialog.SelectedPath) & "ZamestnanciSoZdravotPostih_" & CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok & ".csv"

                ' Using closes the file even if Write throws.
                Using lovs As StreamWriter = New StreamWriter(fullFileName)
                    lovs.Write(lcsvText)
                End Using
            End If
        End If
    End Sub
End Class
End Namespace
