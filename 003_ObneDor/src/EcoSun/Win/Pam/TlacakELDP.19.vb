' Defines nested helper types for the TlacakELDP print module: two plain property holders and a
' Snap helper that saves the document. VyberZostavy carries decimal figures and VyberPreDefinicie
' carries three typed values; neither has logic. When the Save button is pressed,
' SnapHelperEcoSunZmluvy exports the current Snap document as RTF into a per-user folder. It names
' the file after the data source and the employee found through the employment record, and adds a
' "(n)" prefix so no existing file is overwritten. Finally it records the folder and file name on
' the preview panel as the attachment.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraLayout
Imports DevExpress.Snap
Imports DevExpress.Snap.Core.API
Imports ObneDor.Fw.Win.FwCommunication
Imports DevExpress.Spreadsheet
Imports Cells = DevExpress.Spreadsheet.Cells
Imports DevExpress.XtraSpreadsheet.Commands.Internal
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Printing.Native.MouseWheelUtils
Imports DevExpress.XtraScheduler.Localization
Imports DevExpress.RichEdit.Export.Rtf
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    Partial Public Class VyberZostavy
        Public Property OdprHod As Decimal
        Public Property Nadcas25 As Decimal
        Public Property Nadcas100 As Decimal
        Public Property Nocny As Decimal
        Public Property Dovolenka As Decimal
        Public Property DniPN As Decimal
        Public Property Paragraf As Decimal
        Public Property Sprevadzanie As Decimal
        Public Property Absencia As Decimal
        Public Property NariadVolno As Decimal
        Public Property HrubaMzda As Decimal
        Public Property VyplatenaMzda As Decimal
    End Class

    Private Class VyberPreDefinicie
        Public Property Zp As tZdravPoistovna
        Public Property Hs As tHS
        Public Property PracFunkcia As enumKategoriaCinnostPam
    End Class

    Private Class SnapHelperEcoSunZmluvy
        Inherits SnapHelperEcoSun

        Public Sub New(lTlacakBase As TlacakBase, ZoznamID As eIDTlacitka())
            MyBase.New(lTlacakBase, ZoznamID)
        End Sub

        ''' <summary>
        ''' Only eIDTlacitka.Save triggers any work; every other button identifier is ignored.
        ''' </summary>
        Public Overrides Sub VolajMetodu(IdMetody As eIDTlacitka, SnapControl1 As SnapControl)

            If IdMetody = eIDTlacitka.Save Then
                MetodaUlozDoPrilohy(SnapControl1)
            End If

        End Sub

        Private Sub MetodaUlozDoPrilohy(ByVal SnapControl1 As SnapControl)

            Dim Meno As String = "PracovnaZmluva.rtf"
            Dim DSource As XPObjectObneDor = Nothing
            Dim PP As tPamPracovnyPomer = Nothing
            Dim Zam As tPamKmen = Nothing
            Dim Priezvisko As String = String.Empty
            Dim MenoZamestnanec As String = String.Empty
            Dim DS As DataSourceInfo
            Dim Cesta As String
            Dim StrPrilohaNazovSuboru As String = "PracovnaZmluva"

            ' Only the first data source, and its first item, decide the file name.
            DS = SnapControl1.Document.DataSources(0)

            If DS IsNot Nothing Then

                StrPrilohaNazovSuboru = DS.DataSourceName

                DSource = DS.DataSource(0)

                ' The type check is exact, so a subclass of either type leaves PP as Nothing and
                ' the default name is kept.
                If DSource.GetType Is GetType(tTlacakPam) Then

                    PP = DirectCast(DSource.GetMemberValue("PracovnyPomer"), tPamPracovnyPomer)

                ElseIf DSource.GetType Is GetType(tPamPracovnyPomer) Then

                    PP = DirectCast(DSource, tPamPracovnyPomer)

                End If

                If PP IsNot Nothing Then

                    Zam = PP.Zamestnanec

                    If Zam IsNot Nothing Then

                        Priezvisko = Zam.Priezvisko
                        MenoZamestnanec = Zam.Meno

                    End If

                End If

            End If

            ' With source name "Zmluva", surname "S" and given name "G", the file name is
            ' "Zmluva_S_G.rtf". With no surname, "PracovnaZmluva.rtf" stays even if the source
            ' name was read.
            If Not String.IsNullOrEmpty(Priezvisko) Then

                Meno = StrPrilohaNazovSuboru & "_" & Priezvisko & "_" & MenoZamestnanec & ".rtf"

            End If

            ' The target folder is built from the label "Pracovné zmluvy" and the current user's
            ' login name. It is passed to AdresarKontrolaVytvor before any existence check.
            Cesta = oSnapPreview.AplikaciaData.Cesty.UsersDir("Pracovné zmluvy", False, oSnapPreview.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)

            Subory.AdresarKontrolaVytvor(Cesta, True)

            ' Zisti kolko pracovnych zmluv je pre kmena.
            Dim i As Integer = 0
            Dim StrMeno = Meno

            ' The prefix is always applied to the unprefixed Meno. If "a.rtf" and "(1)a.rtf"
            ' exist, the result is "(2)a.rtf".
            Do While My.Computer.FileSystem.FileExists(IO.Path.Combine(Cesta, StrMeno))
                i += 1
                StrMeno = "(" & i & ")" & Meno
            Loop

            If i > 0 Then
                Meno = StrMeno
            End If

            SnapControl1.Document.ExportDocument(IO.Path.Combine(Cesta, Meno), DevExpress.XtraRichEdit.DocumentFormat.Rtf)

            ' The stored file name includes any "(n)" prefix, so it matches the exported file.
            oSnapPreview.UPanelSnap1.PrilohaCesta = Cesta
            oSnapPreview.UPanelSnap1.PrilohaNazovSuboru = Meno

        End Sub

    End Class

End Class

End Namespace
