' Drives a print dialog for health-insurer reports: it prepares a collection of tZdravPoistovna,
' validates the month and year, and shapes the layout by the tree item's Index (2220, 2221 or
' 2225). The month and year are locked to the application's current period when the form loads,
' and RokMesiac is built from the same values in PoShowGroup. PoShowGroup replaces the unit of
' work, binds the insurer lookups and sets rate labels by year. BindujHodnotyVykazu and
' ZrusBinding bind and unbind the eighteen numeric editors to lVykazZP, and NastavEditaciuUdajov
' makes those editors editable or read-only and keeps the lock button in step.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Namespace EcoSun.Win.Pam
Partial Class TlacakVykazyZP
    Inherits TlacakEcoSun

    Private lTlacoveSubory As Boolean = False
    ''' <summary>
    ''' Sets the sorting default to PodpisuBezTitulov and the print type to Pracovna, then creates
    ''' the unit of work and the PDF exporter that the other methods use.
    ''' </summary>
    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        AplikaciaData = oAplikaciaWin.AplikaciaData
        InitializeComponent()
        SetParams(BEnumGridLookUpEditTriedenie, Nothing, Nothing, GetType(enumTriedenieOSCZamestRC))
        BEnumGridLookUpEditTriedenie.EditValue = enumTriedenieOSCZamestRC.PodpisuBezTitulov
        TypTlacenia = eTypTlaceniaTlacak.Pracovna
        tempDirectory = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.TempAppSun, EnumDefDir.TempDirectory)
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        lExportPDF = New ExportToFDFVykazy
    End Sub

    Public Overloads Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        ' The base preparation must succeed before the collection is set up; on failure
        ' MainCollection is left as it was.
        PripravMainKolekciu = MyBase.PripravMainKolekciu(odkial)
        If PripravMainKolekciu Then
            TypCollection = GetType(tZdravPoistovna)
            MainCollection = New ObneDor.Fw.Data.XPCollectionSunDisplay(Uow, TypCollection)
        Else
            PripravMainKolekciu = False
        End If
    End Function

    Public Overloads Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
    Public Overloads Overrides Function Validator() As Boolean
        ' For Pracovna printing the base validator decides alone and the month and year are not
        ' checked.
        If OdkialTlacim = eGroupNastavenieTlace.Pracovna Then
            Return MyBase.Validator()
        End If
        ' CInt of an empty EditValue gives 0, so an empty editor fails here as well as an explicit
        ' zero.
        If CInt(BCalcEditMesiac.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu mesiac !")
            Return False
        End If
        If CInt(BCalcEditRok.EditValue) = 0 Then
            Info.Vystraha("Zadajte hodnotu rok !")
            Return False
        End If
        Return True
    End Function


    Private Sub TlacakVykazyZP_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Month and year come from the application's current period and are disabled, so Validator
        ' normally sees nonzero values here.
        BCalcEditMesiac.EditValue = Uow.AplikaciaData.ROT.Obdobie
        BCalcEditMesiac.Enabled = False
        BCalcEditRok.EditValue = Uow.AplikaciaData.ROT.AppRok.Rok
        BCalcEditRok.Enabled = False
    End Sub

    Public Overrides Sub PoShowGroup()
        ' Does nothing when UzInitializoval is already true.
        If UzInitializoval Then Exit Sub
        MyBase.PoShowGroup()
        ' A fresh unit of work replaces the one from the constructor; the state lookup and the
        ' insurer lookups below use this one.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        ' If the own organisation, its invoice address or its state is missing, the state is
        ' looked up by StatKod "703"; a state with a different code is replaced by the same
        ' lookup.
        If Uow.VlastnaOrganizacia?.FakturacnaAdresa?.Stat Is Nothing Then
            lStatSK = Uow.FindObject(Of tStat)(
                CriteriaOperator.Parse(
                    String.Format("{0}=?",
                                NameOf(tStat.StatKod)), "703"))
        Else
            lStatSK = Uow.VlastnaOrganizacia.FakturacnaAdresa.Stat
            If lStatSK.StatKod <> "703" Then
                lStatSK = Uow.FindObject(Of tStat)(CriteriaOperator.Parse(String.Format("{0}=?",
                                        NameOf(tStat.StatKod)), "703"))
            End If
        End If
        ' Setup stops with a warning only when the state held is non-null and its code is not
        ' "703"; a Nothing result from the lookup lets setup continue.
        If lStatSK IsNot Nothing AndAlso lStatSK.StatKod <> "703" Then
            Info.Vystraha("Chyba výberu štátu pre výkaz do ZP!")
            Exit Sub
        End If
        ' Year and zero-padded month are concatenated and parsed, e.g. year 2025 and period 3 give
        ' "2025" & "03" = 202503.
        RokMesiac = CInt(Uow.AplikaciaData.ROT.AppRok.Rok & Uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"c))

        ' Both insurer lookups share this one server collection source, showing the insurer code
        ' and name.
        Dim lColl = New XPServerCollectionSourceSun(Uow, GetType(tZdravPoistovna))
        BindXpoGridLookup(BGridLookUpEditXnoZdravPoistovna, "Nazov", lColl, NameOf(tZdravPoistovna.Nazov),
                      {NameOf(tZdravPoistovna.ZpKodPoistovne), NameOf(tZdravPoistovna.Nazov)}, Nothing, 0, "")
        BindXpoGridLookup(BGridLookUpEditXnoZPVykaz, "Nazov", lColl, NameOf(tZdravPoistovna.Nazov),
                      {NameOf(tZdravPoistovna.ZpKodPoistovne), NameOf(tZdravPoistovna.Nazov)}, Nothing, 0, "")
        ' CharakterDavky on EditObject is bound to the enum values, and RiadnaIIpolrok is the
        ' default.
        SetParams(ComboBoxCharakterDavky, EditObject, NameOf(tVykazZdravotnaPoistovna.CharakterDavky), GetType(enumCharakterDavky))
        ComboBoxCharakterDavky.EditValue = enumCharakterDavky.RiadnaIIpolrok
        ' Defaults for all indexes: sorting is shown and the insurer choice is hidden; the cases
        ' below override them.
        LayoutControlItemTriedenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        LayoutZdravPoist.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' 2220 hides the report group and shows page numbering; 2221 and 2225 show the insurer
        ' choice. Other indexes keep the defaults.
        Select Case oTlacakTree.Index
            Case 2220
                LayoutControlGroupVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LCStrankovanieZostavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case 2221
                LayoutZdravPoist.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case 2225
                LayoutZdravPoist.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End Select
        ' For 2221 and 2225 sorting and page numbering are hidden and CSV generation is checked;
        ' for 2221 the CSV option also cannot be changed.
        If oTlacakTree.Index = 2221 Or oTlacakTree.Index = 2225 Then
            LayoutControlItemTriedenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlGroupVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LCStrankovanieZostavy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BCheckEditGenerovatCSV.Checked = True
            If oTlacakTree.Index = 2221 Then
                LayoutControlItemGenerovatCSV.Enabled = False
            End If
        End If
        ' 2221 shows the monthly report group and the lock button, 2225 shows the dividend group,
        ' and 2220 hides both and the report listing group.
        Select Case oTlacakTree.Index
            Case 2221
                LClGroupDividendy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LClGroupMesacnyVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                BLCZamok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case 2225
                LClGroupDividendy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LClGroupMesacnyVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLCZamok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case 2220
                LClGroupDividendy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LClGroupMesacnyVykaz.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LCGroupVypisVykazu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLCZamok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select
        NacitanieVykazuPreZP()
        VyberPoistovnePreVypisVykazu()
        ' Sets the rate labels by application year: 2026 and later sets R6, R7, R13 and R14;
        ' 2024–2025 (e.g. 2025) sets only R6 to 11% and R13 to 5.5%; earlier years set 10% and 5%.
        ' R7 and R14 are not changed before 2026. The interpolated branches format with the
        ' current culture, so their decimal separator can differ from the fixed "5,5%".
        If Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger() >= 2026 Then
            BLabelR6_2.Text = "11%"
            BLabelR7_2.Text = "5%"
            BLabelR13_2.Text = "5,5%"
            BLabelR14_2.Text = "2,5%"
        ElseIf Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok.ToInteger() >= 2024 Then
            BLabelR6_2.Text = $"{11D}%"
            BLabelR13_2.Text = $"{5.5D}%"
        Else
            BLabelR6_2.Text = $"{10D}%"
            BLabelR13_2.Text = $"{5D}%"
        End If
        ' The report attachment item is shown only for index 2221.
        If oTlacakTree.Index = 2221 Then
            lciPrilohaVykazu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lciPrilohaVykazu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' True makes all eighteen editors read-only, clears the lock button and labels it "Povoliť";
    ''' False reverses this and labels it "Zakázať".
    ''' </summary>
    Private Sub NastavEditaciuUdajov(in_Nastav As Boolean)
        BCalcEditPocetPrihlasenych.ReadOnly = in_Nastav
        BCalcEditVsetciZamestnanci.ReadOnly = in_Nastav
        BCalcEditPocetZamesZdr.ReadOnly = in_Nastav
        BCalcEditPocetDniZdr.ReadOnly = in_Nastav
        BCalcEditCelkovyPrijemZdr.ReadOnly = in_Nastav
        BCalcEditVymeriavaciZakladZdr.ReadOnly = in_Nastav
        BCalcEditPoistneZamestnavatelZdr.ReadOnly = in_Nastav
        BCalcEditPoistneZamestnanecZdr.ReadOnly = in_Nastav
        BCalcEditPoistneZdr.ReadOnly = in_Nastav
        BCalcEditPocetZamesInv.ReadOnly = in_Nastav
        BCalcEditPocetDniInv.ReadOnly = in_Nastav
        BCalcEditCelkovyPrijemInv.ReadOnly = in_Nastav
        BCalcEditVymeriavaciZakladInv.ReadOnly = in_Nastav
        BCalcEditPoistneZamestnavatelInv.ReadOnly = in_Nastav
        BCalcEditPoistneZamestnanecInv.ReadOnly = in_Nastav
        BCalcEditPoistneInv.ReadOnly = in_Nastav
        BCalcEditPoistneCelkom.ReadOnly = in_Nastav
        BCalcEditDopocetMinZP.ReadOnly = in_Nastav
        BCheckButtonZamok.Checked = Not in_Nastav
        BCheckButtonZamok.Text = IIf(BCheckButtonZamok.Checked, "Zakázať", "Povoliť").ToString
    End Sub
    ''' <summary>
    ''' Does nothing without a loaded lVykazZP. Existing bindings are cleared first, so each call
    ''' starts from editors with no bindings left from a previously loaded report.
    ''' </summary>
    Private Sub BindujHodnotyVykazu()
        If lVykazZP Is Nothing Then Exit Sub
        ZrusBinding()
        BindXpoTextEdit(BCalcEditPocetPrihlasenych, NameOf(tVykazZdravotnaPoistovna.PocetPrihlasenych), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditVsetciZamestnanci, NameOf(tVykazZdravotnaPoistovna.PocetVsetkych), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPocetZamesZdr, NameOf(tVykazZdravotnaPoistovna.PocetZamesZdr), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPocetDniZdr, NameOf(tVykazZdravotnaPoistovna.PocetDniZdr), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditCelkovyPrijemZdr, NameOf(tVykazZdravotnaPoistovna.CelkovyPrijemZdr), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditVymeriavaciZakladZdr, NameOf(tVykazZdravotnaPoistovna.VymeriavaciZakladZdr), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPoistneZamestnavatelZdr, NameOf(tVykazZdravotnaPoistovna.PoistneZamestnavatelZdr), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPoistneZamestnanecZdr, NameOf(tVykazZdravotnaPoistovna.PoistneZamestnanecZdr), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPoistneZdr, NameOf(tVykazZdravotnaPoistovna.PoistneZdr), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPocetZamesInv, NameOf(tVykazZdravotnaPoistovna.PocetZamesInv), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPocetDniInv, NameOf(tVykazZdravotnaPoistovna.PocetDniInv), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditCelkovyPrijemInv, NameOf(tVykazZdravotnaPoistovna.CelkovyPrijemInv), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditVymeriavaciZakladInv, NameOf(tVykazZdravotnaPoistovna.VymeriavaciZakladInv), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPoistneZamestnavatelInv, NameOf(tVykazZdravotnaPoistovna.PoistneZamestnavatelInv), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPoistneZamestnanecInv, NameOf(tVykazZdravotnaPoistovna.PoistneZamestnanecInv), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPoistneInv, NameOf(tVykazZdravotnaPoistovna.PoistneInv), lVykazZP, lVykazZP, False)
        BindXpoTextEdit(BCalcEditPoistneCelkom, NameOf(tVykazZdravotnaPoistovna.PoistneCelkom), lVykazZP,
                        lVykazZP, False)
        BindXpoTextEdit(BCalcEditDopocetMinZP, NameOf(tVykazZdravotnaPoistovna.DopocetDoMinPreZPZnec), lVykazZP,
                        lVykazZP, False)
    End Sub
    Private Sub ZrusBinding()
        ' Only BCalcEditPocetZamesInv's binding collection is checked, and it stands for all
        ' eighteen editors cleared below.
        If BCalcEditPocetZamesInv.DataBindings Is Nothing = False Then
            BCalcEditPocetPrihlasenych.DataBindings.Clear()
            BCalcEditVsetciZamestnanci.DataBindings.Clear()
            BCalcEditPocetZamesZdr.DataBindings.Clear()
            BCalcEditPocetDniZdr.DataBindings.Clear()
            BCalcEditCelkovyPrijemZdr.DataBindings.Clear()
            BCalcEditVymeriavaciZakladZdr.DataBindings.Clear()
            BCalcEditPoistneZamestnavatelZdr.DataBindings.Clear()
            BCalcEditPoistneZamestnanecZdr.DataBindings.Clear()
            BCalcEditPoistneZdr.DataBindings.Clear()

            BCalcEditPocetZamesInv.DataBindings.Clear()
            BCalcEditPocetDniInv.DataBindings.Clear()
            BCalcEditCelkovyPrijemInv.DataBindings.Clear()
            BCalcEditVymeriavaciZakladInv.DataBindings.Clear()
            BCalcEditPoistneZamestnavatelInv.DataBindings.Clear()
            BCalcEditPoistneZamestnanecInv.DataBindings.Clear()
            BCalcEditPoistneInv.DataBindings.Clear()

            BCalcEditPoistneCelkom.DataBindings.Clear()
            BCalcEditDopocetMinZP.DataBindings.Clear()
        End If
    End Sub
End Class
End Namespace
