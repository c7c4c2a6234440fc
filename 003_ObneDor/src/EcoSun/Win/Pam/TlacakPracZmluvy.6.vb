' Handles printing of employment contracts. A nested Snap helper saves the rendered contract as an
' RTF file in a per-user folder, then passes the file's folder and name to the preview panel as an
' attachment. The form's own members find the pay item valid in the current period, prefill a
' telework home address from the chosen employment relationship, and let the user pick a folder
' for the XML output.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Snap
Imports DevExpress.Snap.Core.API
Imports DevExpress.Snap.Core.Commands
Imports DevExpress.XtraSpreadsheet.Menu
Imports DevExpress.Office.History
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam

Partial Public Class TlacakPracZmluvy
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Maps toolbar button IDs to actions; only the save-to-attachment ID is handled, and other IDs
    ''' do nothing.
    ''' </summary>
    Private Class SnapHelperEcoSunZmluvy

        Inherits SnapHelperEcoSun

        Public Sub New(ByVal lTlacakBase As TlacakBase, ZoznamID As eIDTlacitka())
            MyBase.New(lTlacakBase, ZoznamID)
        End Sub

        Public Overrides Sub VolajMetodu(ByVal IdMetody As eIDTlacitka, ByVal SnapControl1 As SnapControl)
            Select Case IdMetody
                Case eIDTlacitka.UlozDoPrilohy
                    MetodaUlozDoPrilohy(SnapControl1)
            End Select
        End Sub

        Private Sub MetodaUlozDoPrilohy(ByVal SnapControl1 As SnapControl)
            Dim NovyNazov As String = "PracovnaZmluva.rtf"
            Dim PriecinokZmluvy As String
            Dim mPrPomer As XPObjectObneDor = Nothing
            Dim PracPomer As tPamPracovnyPomer = Nothing
            Dim Zam As tPamKmen = Nothing
            Dim Zamestnanec As String = String.Empty
            Dim Meno As String = String.Empty
            Dim Pocitadlo As Integer

            Dim NazovDatSource As String = "PracovnaZmluva"
            ' The first record of the first data source decides the file name. It is either a
            ' print record whose PracovnyPomer member holds the employment relationship, or the
            ' relationship itself. The types are compared exactly, so any other type keeps the
            ' default name.
            Dim lDataSource As DataSourceInfo = SnapControl1.Document.DataSources(0)
            If Not lDataSource Is Nothing Then
                NazovDatSource = lDataSource.DataSourceName
                mPrPomer = DirectCast(CType(lDataSource.DataSource, XPCollectionSun).Object(0), XPObjectObneDor)
                If mPrPomer.GetType Is GetType(tTlacakPam) Then
                    PracPomer = DirectCast(mPrPomer.GetMemberValue("PracovnyPomer"), tPamPracovnyPomer)
                ElseIf mPrPomer.GetType Is GetType(tPamPracovnyPomer) Then
                    PracPomer = DirectCast(mPrPomer, tPamPracovnyPomer)
                End If
                If Not PracPomer Is Nothing Then
                    Zam = PracPomer.Zamestnanec
                    If Not Zam Is Nothing Then
                        Zamestnanec = Zam.Priezvisko
                        Meno = Zam.Meno
                    End If
                End If
            End If

            ' The name becomes DataSourceName_Surname_FirstName.rtf only when a surname was found;
            ' otherwise PracovnaZmluva.rtf is kept.
            If Not String.IsNullOrEmpty(Zamestnanec) Then
                NovyNazov = NazovDatSource & "_" & Zamestnanec & "_" & Meno & ".rtf"
            End If

            PriecinokZmluvy = oSnapPreview.AplikaciaData.Cesty.UsersDir("Pracovné zmluvy", False, DirectCast(oSnapPreview.AplikaciaData.AktualnyUzivatel, tUzivatelBase).LoginMeno, "", False)

            Subory.AdresarKontrolaVytvor(PriecinokZmluvy, True)

            Pocitadlo = 0
            Dim NovyNazovPom As String = NovyNazov
            ' The counter is prefixed to the base name, not to the previous try: if X.rtf and
            ' (1)X.rtf exist, the loop stops at (2)X.rtf.
            While My.Computer.FileSystem.FileExists(IO.Path.Combine(PriecinokZmluvy, NovyNazovPom))
                Pocitadlo += 1
                NovyNazovPom = "(" & Pocitadlo & ")" & NovyNazov
            End While
            If Pocitadlo > 0 Then
                NovyNazov = NovyNazovPom
            End If

            SnapControl1.Document.ExportDocument(IO.Path.Combine(PriecinokZmluvy, NovyNazov), DevExpress.XtraRichEdit.DocumentFormat.Rtf)

            ' The folder and file name are stored separately so the preview panel can attach the
            ' exported file.
            oSnapPreview.UPanelSnap1.PrilohaCesta = PriecinokZmluvy
            oSnapPreview.UPanelSnap1.PrilohaNazovSuboru = NovyNazov

        End Sub

    End Class

    ''' <summary>
    ''' Returns the pay record of the given employment relationship with the matching pay item code
    ''' whose validity overlaps the current period's month, or Nothing if none matches. The period
    ''' number is used as the month: period 2 gives the 1st of month 2 through the day before the
    ''' 1st of month 3.
    ''' </summary>
    Private Function VratZakladnuMzdovuPolozku(lUow As UnitOfWorkEcoSun, lPracPomer As tPamPracovnyPomer, lDefMzdPolozkaKod As String) As tPamMzdove
        Dim mMzda As tPamMzdove
        Dim mRok As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie
        Dim mCisRok As Integer = CInt(DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok)

        Dim lDatumOd As Date = New Date(mCisRok, mRok, 1)
        ' For period 12 the end rolls over to month 1 of the next year, and subtracting a day then
        ' gives the last day of December.
        Dim lDatumDo As Date = New Date(CType(IIf(mRok = 12, mCisRok + 1, mCisRok), Integer), CType(IIf(mRok = 12, 1, mRok + 1), Integer), 1)
        lDatumDo = lDatumDo.AddDays(-1)

        ' Records with no PlatnostDo count as still valid; if several records match, only one is
        ' returned.
        mMzda = Uow.FindObject(Of tPamMzdove)(CriteriaOperator.Parse(String.Format("{0}<=? And ({1}>=? Or Isnull({2})) And {3}=? And {4}.{5}=?", "PlatnostOd", "PlatnostDo", "PlatnostDo", "PamPracovnyPomer", "MzdovaPolozka", "Kod"), lDatumDo, lDatumOd, lPracPomer.Oid, lDefMzdPolozkaKod))

        VratZakladnuMzdovuPolozku = mMzda
    End Function

    Private Sub BCheckedComboBoxEditPracovnyPomer_Validated(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditPracovnyPomer.Validated
        Dim mPrPomer As tPamPracovnyPomer
        ' Reacts only for the list-of-persons contract print. It copies the first selected
        ' relationship's address and leaves the field unchanged when the employee has no
        ' addresses.
        If oTlacakTree.Index = TlacakMenuNode.Pam_Pam_Zmluvy_ZmluvaListOsob AndAlso MaHodnotu(BCheckedComboBoxEditPracovnyPomer.EditValue) Then
            Dim mPracPomery As XPCollectionSunDisplay = TlacakObjektPam.PripravKolekciuOznacenychZaznamov(Uow, BCheckedComboBoxEditPracovnyPomer, oTlacakParametreEcoSun, oTlacakTree)

            mPrPomer = Nothing
            If mPracPomery.Count > 0 Then
                mPrPomer = DirectCast(mPracPomery.Object(0), tPamPracovnyPomer)
            End If

            If Not mPrPomer Is Nothing AndAlso mPrPomer.Zamestnanec.Adresy.Count > 0 Then
                BTextEditAdresaDomaTelePrace.EditValue = mPrPomer.Zamestnanec.AdresaZamestnanca.CelaAdresa
                BTextEditAdresaDomaTelePrace.Refresh()
            End If
        End If

    End Sub

    Private Sub BButtonEditVykazy_ButtonClick(sender As Object, e As EventArgs) Handles BButtonEditUlozenieXML.ButtonClick
        Dim FolderBrowserDialog1 As New System.Windows.Forms.FolderBrowserDialog()

        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.SelectedPath = oAplikaciaWin.AplikaciaData.Cesty.UserDir("")
        FolderBrowserDialog1.Description = "Priečinok pre ukladanie XML informačnej karty"

        ' Creates the preset folder if it is missing; if that fails, a message is shown and the
        ' dialog opens anyway.
        If Not My.Computer.FileSystem.DirectoryExists(FolderBrowserDialog1.SelectedPath) Then
            Try
                My.Computer.FileSystem.CreateDirectory(FolderBrowserDialog1.SelectedPath)
            Catch ex As Exception
                Info.Zakaz("Nie je možné vytvoriť priečinok: """ & FolderBrowserDialog1.SelectedPath & """!")
            End Try
        End If

        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            BButtonEditUlozenieXML.EditValue = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

End Class

End Namespace
