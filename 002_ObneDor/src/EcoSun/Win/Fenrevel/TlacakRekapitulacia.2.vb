' Prints a warehouse recap report. The constructor opens its own unit of work and requires the
' parameters' panel to be the recap grid. Only then does it build the recap print settings and
' preset the date range. The tree item's index decides which report kind applies, and checkbox and
' radio choices then pick the report name. NastavVyberZostavyMarza must fill and select the radio
' group before DajTypZostavyMarza reads it.
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakRekapitulacia
    Inherits TlacakEcoSun

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()

        Uow = New EcoSun.Data.UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
        panel = lParamParEcoSun.Panel

        ' Any other panel type gets a warning and the constructor returns early, so
        ' nastavenieTlace stays unset and the date editors keep their designer values.
        Dim lGridDotahy = TryCast(panel, uPanelGridRekapitulacia)
        If lGridDotahy Is Nothing Then
            Info.Vystraha("Táto voľba tlače funguje správne len z rekapitulácie skladu!")
            Return
        End If
        nastavenieTlace = New NastavenieTlaceRekapitulacie(Uow, lGridDotahy)
        NastavDeafaultDatumy()
    End Sub

#Region "DefaultNastavenie"

    ''' <summary>
    ''' The start date always comes before the end date in both branches.
    ''' </summary>
    Private Sub NastavDeafaultDatumy()
        ' For a calendar year the range runs from 1 January of the current year up to now, time of
        ' day included. For any other year it runs from the year's start date to today, clamped
        ' into that year.
        If Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim prvyRok = New Date(DateTime.Today.Year, 1, 1)
            BDateEditOd.DateTime = prvyRok
            BDateEditDo.DateTime = Now
        Else
            Dim lAppRok = Uow.AplikaciaData.ROT.AppRok
            BDateEditOd.DateTime = lAppRok.RokuZaciatok.Date
            ' If today falls after the year's end, the end date becomes the year's last day. If
            ' today falls before the year's start, both editors show the start day.
            BDateEditDo.DateTime = If(DateTime.Today < lAppRok.RokuZaciatok.Date, lAppRok.RokuZaciatok.Date,
                                      If(DateTime.Today > lAppRok.RokuKoniec.Date, lAppRok.RokuKoniec.Date, DateTime.Today))
        End If
    End Sub

#End Region

    Private Function JeReportVydajPoSkladovychKartach() As Boolean
        Return oTlacakTree.Index = 182
    End Function

    Private Function JeReportVydajPoDokladoch() As Boolean
        Return oTlacakTree.Index = 183
    End Function

    Private Function JeReportPrijemPoSkladovychKartach() As Boolean
        Return oTlacakTree.Index = 184
    End Function

    Private Function JeReportPrijemPoDokladoch() As Boolean
        Return oTlacakTree.Index = 185
    End Function

    Private Function JeReportMarzaPoTovarovychSkupinach() As Boolean
        Return oTlacakTree.Index = 188
    End Function

    Private Function DajReportMenoPreRekapVydajTovar() As String
        ' Debug.Assert only checks in debug builds, so a release build still returns a name for
        ' any index.
        Debug.Assert(JeReportVydajPoSkladovychKartach())
        Return If(BCheckEditMedzisuctyPoHS.Checked, "RPT_FENREVEL_RekapVydajTovarHS", "RPT_FENREVEL_RekapVydajTovar")
    End Function

    Private Function DajTypZostavyMarza() As eTypZostavyMarzaTovaroveSkupiny
        ' This needs a valid SelectedIndex, and NastavVyberZostavyMarza sets it to 0.
        Dim lItem = BRadioGroupData.Properties.Items(BRadioGroupData.SelectedIndex)
        ' The item's value converts to Integer and then implicitly to the enum.
        Return CInt(lItem.Value)
    End Function

    Private Function DajReportMenoPreMarzuPoTovarovychSkupinach() As String
        Debug.Assert(JeReportMarzaPoTovarovychSkupinach())
        If DajTypZostavyMarza() = eTypZostavyMarzaTovaroveSkupiny.Sumarna Then Return "RPT_FENREVEL_MarzaPoTovarovychSkupinachSumarna_AZ"
        Return "RPT_FENREVEL_MarzaPoTovarovychSkupinachSklady_AZ"
    End Function

    Private Sub NastavVyberZostavyMarza()
        ' Clearing first keeps a repeated call from adding the two options twice.
        BRadioGroupData.Properties.Items.Clear()
        BRadioGroupData.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(eTypZostavyMarzaTovaroveSkupiny.Sumarna, "Sumárna"))
        BRadioGroupData.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(eTypZostavyMarzaTovaroveSkupiny.PoSkladochATovarovychSkupinach, "Po skladoch a tovarových skupinách"))
        BRadioGroupData.Properties.Columns = 1
        BRadioGroupData.SelectedIndex = 0
        BLayoutControlItemGroupData.Text = "Typ zostavy"
        BLayoutControlItemGroupData.CustomizationFormText = "Typ zostavy"
    End Sub

    Public Function DajTypyDokladovVEVI() As DevExpress.XtraEditors.Controls.CheckedListBoxItem()
        ' The filter and sort run in the XPO query up to ToArray. Select then builds list items in
        ' memory, with Oid as the value and "Kod Nazov" as the caption.
        Dim typyDokladov = (From dokladTyp As EcoSun.Data.tDokladTyp In New XPQuery(Of EcoSun.Data.tDokladTyp)(Uow)
                            Where dokladTyp.TypPohybu.Tpoh = eTypVydajaInt.Vydaj OrElse
                                dokladTyp.TypPohybu.Tpoh = eTypVydajaInt.Prijem
                            Order By dokladTyp.Kod).ToArray.Select(
                                Function(dokladTyp) New DevExpress.XtraEditors.Controls.CheckedListBoxItem(dokladTyp.Oid, String.Format("{0} {1}", dokladTyp.Kod, dokladTyp.Nazov))
                            ).ToArray()
        Return typyDokladov
    End Function


End Class
End Namespace
