' Grid panel of information cards for EU and third-country workers, with print and XML export
' actions that act on the focused row. A flag set at construction decides, on every Layout event,
' whether the grid shows only third-country rows or only the others. The two print buttons pass 32
' or 33 to VolajTlacak, with a decision parameter of 1 for a third-country citizen and 0
' otherwise. XML export takes its target folder from the employee's social insurer or from the
' user's folder. It asks for a folder only when that lookup yields nothing, and it picks one of
' three exporters by termination and citizenship.
Imports System.IO
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class uPanelGridInfoKartaObcanEU
    Inherits ObneDor.Fw.Win.uPanelGrid


    ''' <summary>
    ''' Only the second constructor sets this flag. False makes the Layout filter show the rows that
    ''' are not third-country.
    ''' </summary>
    Private IbaTretieKrajiny As Boolean = False

#Region "Konstruktor"

  Public Sub New()
    InitializeComponent()

        If Not Fw.Base.Systemove.IsDesignMode Then
            ' This sets defVolbaTlacak on the base only at run time, never in the designer.
            MyBase.defVolbaTlacak = 0
        End If

    End Sub

    Public Sub New(ByVal in_TretieKrajiny As Boolean)

        InitializeComponent()

        If Not Fw.Base.Systemove.IsDesignMode Then
            MyBase.defVolbaTlacak = 0
        End If

        IbaTretieKrajiny = in_TretieKrajiny
    End Sub

#End Region

    Private Sub TlacVznik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles TlacVznik.ItemClick

        ' GetRow returns Nothing when no row is focused, and the check below then falls through to
        ' parameter 0.
        Dim aInfoKartaObcanEU As tPamInfoKartaObcanEU = GridView.GetRow(GridView.FocusedRowHandle)
        Dim param As New paramPreTlacak

        If aInfoKartaObcanEU IsNot Nothing AndAlso aInfoKartaObcanEU.ObcanTretejKrajiny Then
            param.RozhodovaciParameter = 1
        Else
            param.RozhodovaciParameter = 0
        End If

        oAplikaciaWin.VolajTlacak(Me, 32, param)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItem1.ItemClick

        Dim aInfoKartaObcanEU As tPamInfoKartaObcanEU = GridView.GetRow(GridView.FocusedRowHandle)
        Dim param As New paramPreTlacak

        If aInfoKartaObcanEU IsNot Nothing AndAlso aInfoKartaObcanEU.ObcanTretejKrajiny Then
            param.RozhodovaciParameter = 1
        Else
            param.RozhodovaciParameter = 0
        End If

        ' This follows the same logic as TlacVznik_ItemClick but passes 33.
        oAplikaciaWin.VolajTlacak(Me, 33, param)
    End Sub

    Private Sub BarButtonExportXml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonExportXml.ItemClick

        ExportSelectedXml(False)
    End Sub

    Private Sub BarButtonExportXmlKoniec_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonExportXmlKoniec.ItemClick

        ExportSelectedXml(True)
    End Sub

    ''' <summary>
    ''' When termination is True, the end-of-employment exporter is used whatever the citizenship.
    ''' When it is False, ObcanTretejKrajiny chooses between the third-country exporter and the EU
    ''' exporter.
    ''' </summary>
    Private Sub ExportSelectedXml(ByVal termination As Boolean)
        ' TryCast turns a missing row, or a row of another type, into Nothing, which leads to the
        ' warning instead of an exception.
        Dim aInfoKartaObcanEU As tPamInfoKartaObcanEU = TryCast(
            GridView.GetRow(GridView.FocusedRowHandle),
            tPamInfoKartaObcanEU)

        If aInfoKartaObcanEU Is Nothing Then
            Info.Vystraha("Nie je vybraná informačná karta.")
            Exit Sub
        End If

        Using aFolderDialog As New FolderBrowserDialog
            aFolderDialog.Description = If(
                termination,
                "Vyberte priečinok pre XML informačnej karty o skončení pracovnoprávneho vzťahu.",
                "Vyberte priečinok pre XML informačnej karty o vzniku pracovnoprávneho vzťahu."
            )

            ' A non-empty path here skips the dialog entirely, and the file is written straight
            ' into that folder.
            aFolderDialog.SelectedPath = DajCestuZoSocialnejPoistovne(aInfoKartaObcanEU)

            If String.IsNullOrEmpty(aFolderDialog.SelectedPath) Then
                aFolderDialog.ShowNewFolderButton = True

                ' If the user cancels, the method leaves without exporting.
                If aFolderDialog.ShowDialog(Me) <> DialogResult.OK Then
                    Exit Sub
                End If
            End If

            Try
                Dim savedFilename As String

                If termination Then
                    savedFilename = InformacnaKartaKoniecXmlExporter.Export(aInfoKartaObcanEU, aFolderDialog.SelectedPath, Nothing)
                    Info.Oznam("XML informačnej karty o skončení bolo vytvorené:", savedFilename)
                ElseIf aInfoKartaObcanEU.ObcanTretejKrajiny Then
                    savedFilename = InformacnaKartaXmlExporter.Export(aInfoKartaObcanEU, aFolderDialog.SelectedPath, Nothing)
                    Info.Oznam("XML informačnej karty o vzniku bolo vytvorené:", savedFilename)
                Else
                    savedFilename = InformacnaKartaEuXmlExporter.Export(aInfoKartaObcanEU, aFolderDialog.SelectedPath, Nothing)
                    Info.Oznam("XML informačnej karty o vzniku bolo vytvorené:", savedFilename)
                End If
            Catch ex As InformacnaKartaXmlExportException
                Info.Vystraha(ex.Message)
            Catch ex As Exception
                Info.Vystraha("XML informačnej karty sa nepodarilo vytvoriť." & Environment.NewLine & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Returns a folder ending in InformacnaKarta. It is built under the insurer's UlozenieOznameni
    ''' when that is set, and otherwise comes from the per-user folder via Cesty.UsersDir. Example:
    ''' UlozenieOznameni "D:\Ozn" gives "D:\Ozn\InformacnaKarta". The result is empty when no
    ''' insurer is linked or the folder check fails.
    ''' </summary>
    Private Function DajCestuZoSocialnejPoistovne(ByRef karta As tPamInfoKartaObcanEU) As String
        Dim usersInfoKartaDir As String = "InformacnaKarta"
        Dim aSocPoistovna As tSocPoistovna = Nothing
        Dim usersInfoKartaFullDir As String = String.Empty

        ' If any link in the card, employment, employee and insurer chain is missing, the user is
        ' warned and an empty string is returned, which makes the caller show the folder dialog.
        If karta?.PracPomer?.Zamestnanec?.SocPoistovna IsNot Nothing Then
            usersInfoKartaFullDir = karta.PracPomer.Zamestnanec.SocPoistovna.UlozenieOznameni
        Else
            Info.Vystraha("Nie je označený žiadny záznam!")
            Return usersInfoKartaFullDir
        End If

        If String.IsNullOrEmpty(usersInfoKartaFullDir) Then
            ' The subfolder name and the current user's login name are passed to UsersDir to build
            ' the per-user path.
            usersInfoKartaFullDir = oAplikaciaData.Cesty.UsersDir(
                usersInfoKartaDir,
                False,
                oAplikaciaData.AktualnyUzivatel.LoginMeno,
                "",
                False
            )
        Else
            usersInfoKartaFullDir = Path.Combine(usersInfoKartaFullDir, usersInfoKartaDir)
        End If

        Dim created As Boolean = ObneDor.Fw.Base.Subory.AdresarKontrolaVytvor(usersInfoKartaFullDir, True)

        ' A failed folder check warns with the path and returns empty, which again makes the
        ' caller fall back to the dialog.
        If Not created Then
            Info.Vystraha("Nie je vytvorený, alebo prístupný priečinok!", usersInfoKartaFullDir)
            Return String.Empty
        Else
            Return usersInfoKartaFullDir
        End If
    End Function

    ''' <summary>
    ''' Nastavenie zobrazenia záznamov na tretie a druhe krajiny
    ''' </summary>
    Private Sub uPanelGridInfoKartaObcanEU_Layout(sender As Object, e As LayoutEventArgs) _
        Handles Me.Layout

        ' The filter is ObcanTretejKrajiny = ? bound to False or True from IbaTretieKrajiny.
        ' Because it is reassigned on every Layout event, a filter changed in the grid is replaced
        ' at the next layout.
        If Not IbaTretieKrajiny Then
            GridView.ActiveFilterCriteria = CriteriaOperator.Parse(
              String.Format("{0}=?",
                  "ObcanTretejKrajiny"),
                  False)
        Else
            GridView.ActiveFilterCriteria = CriteriaOperator.Parse(
              String.Format("{0}=?",
                  "ObcanTretejKrajiny"),
                  True)
        End If

    End Sub

End Class
End Namespace
