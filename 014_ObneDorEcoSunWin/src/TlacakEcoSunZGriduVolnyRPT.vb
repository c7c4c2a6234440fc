' Provides the grid-based print form for EcoSun. It prints the panel held in
' oTlacakParametreEcoSun.Panel and picks the kind of output from the tree node's ParentIndex. Tlac
' forces the grid parameter group and runs the base Tlac first, then dispatches on ParentIndex:
' 100001 and 100002 build a report, 100003 builds and runs a Snap document, and 100005 and 100006
' hand off to the panel's pivot form or dashboard. While a report or Snap document is being
' prepared, the form exposes itself through oTlacakEcoSunZGridu and clears that reference
' afterwards.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Public Class TlacakEcoSunZGriduVolnyRPT
    Inherits TlacakEcoSunZGridu

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Overrides Sub PrepniNastavnia(lTypOznacovaniaVX As VXOznacAttribute.TypOznacovaniaVX)

        ' Nodes with Index 100005 or 100006 call preverradioButton instead of the base settings
        ' switch, and lTypOznacovaniaVX is ignored for them.
        If oTlacakTree.Index = 100005 Or oTlacakTree.Index = 100006 Then
            preverradioButton()
        Else

            MyBase.PrepniNastavnia(lTypOznacovaniaVX)
        End If

    End Sub


    Public Sub New(lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        InitializeComponent()
        TypParametrov = eGroupNastavenieTlace.PodlaGridu
    End Sub


    ''' <summary>
    ''' Returns True in every case, including when there is no panel or the base Tlac fails, so the
    ''' result does not report whether anything was printed.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean


        If Not oTlacakParametreEcoSun.Panel Is Nothing Then

            ' Whatever the caller passes in odkial, the base Tlac always receives PodlaGridu.
            odkial = eGroupNastavenieTlace.PodlaGridu
            If MyBase.Tlac(odkial, cotlacim) Then
                Select Case oTlacakTree.ParentIndex


                    Case 100001     'Rpt opis grid

                        oTlacakEcoSunZGridu = Me
                        Dim lReporthelper As New ReportHelperEcoSun(Me, New Fw.Win.eIDTlacitka() {})
                        lReporthelper.idTlace = oTlacakTree.ParentIndex
                        lReporthelper.VolanyPanel = oTlacakParametreEcoSun.Panel
                        lReporthelper.NadpisReportu = TlacUni.DajNazovRodicaPanelu(oTlacakParametreEcoSun.Panel) + " OpisGrid"

                        ' Uses the fixed template prefix "rpt_Grid_Opis_", the same for every
                        ' panel.
                        PripravReport("rpt_Grid_Opis_", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, lReporthelper, False)

                        oTlacakEcoSunZGridu = Nothing

                    Case 100002     'vlastný RPT

                        Dim lReporthelper As New ReportHelperEcoSun(Me, New Fw.Win.eIDTlacitka() {})
                        lReporthelper.idTlace = oTlacakTree.ParentIndex
                        lReporthelper.VolanyPanel = oTlacakParametreEcoSun.Panel
                        lReporthelper.NadpisReportu = TlacUni.DajNazovRodicaPanelu(oTlacakParametreEcoSun.Panel) + " Vlastný RPX"
                        oTlacakEcoSunZGridu = Me

                        ' The template name depends on the panel. For a panel named PanelA and
                        ' node name N, this asks for "rpt_Grid_PanelA" with the title "N_PanelA".
                        PripravReport("rpt_Grid_" & oTlacakParametreEcoSun.Panel.Name.ToString, oTlacakTree.NodeNazov & "_" & oTlacakParametreEcoSun.Panel.Name.ToString, Nothing, Nothing, Nothing, lReporthelper, False)

                        oTlacakEcoSunZGridu = Nothing


                    Case 100003     'Snap Grid

                        ' The Snap helper gets a one-element button array, whereas both report
                        ' cases pass an empty array.
                        Dim lReporthelper As New SnapHelperEcoSun(Me, New Fw.Win.eIDTlacitka(0) {})
                        lReporthelper.idTlace = oTlacakTree.ParentIndex
                        lReporthelper.VolanyPanel = oTlacakParametreEcoSun.Panel
                        lReporthelper.NadpisSnapu = TlacUni.DajNazovRodicaPanelu(oTlacakParametreEcoSun.Panel) + " Snap"

                        Dim lSnapPrehlad As Fw.Win.SnapPrehladBase = Nothing
                        oTlacakEcoSunZGridu = Me
                        Dim nazovSnapu As String = oTlacakTree.NodeNazov & "_" & oTlacakParametreEcoSun.Panel.Name.ToString
                        ' These steps must run in order: create the Snap document, fill its data
                        ' source under the same name, then run it.
                        lSnapPrehlad = PripravSnap("snp_Grid_" & oTlacakParametreEcoSun.Panel.Name.ToString, nazovSnapu, lReporthelper)
                        PripravDataSourceSnap(lSnapPrehlad, nazovSnapu)
                        SpustiSnap(lSnapPrehlad)
                        oTlacakEcoSunZGridu = Nothing

                    Case 100005

                        ' Cases 100005 and 100006 produce no report; the panel itself opens the
                        ' pivot form or the dashboard.
                        oTlacakParametreEcoSun.Panel.SpustiPivotForm()


                    Case 100006

                        oTlacakParametreEcoSun.Panel.DashboardGridu()


                End Select

            End If

        End If
        Return True

    End Function

End Class
