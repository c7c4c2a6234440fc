' Prepares an XML export of a tax-return statement. RozhodniAkyXml takes the object already set on
' the base exporter, picks a template name from the year the return period starts, passes that
' name and the caller's flags to the base initialiser, and then runs the conversion.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Enum
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Fenrevel.CiselnikyForm
Imports ObneDor.EcoSun.Win.Pu.CenovePonukyForm
Imports ObneDor.EcoSun.Win.Pu.ChybnyDokladForm
Imports ObneDor.EcoSun.Win.Pu.CiselnikyForm.IntrastatKodForm
Imports ObneDor.EcoSun.Win.Pu.CiselnikyForm.PolozkovyRozpocetForm
Imports ObneDor.EcoSun.Win.Pu.CiselnikyForm.PopisTextForm
Imports ObneDor.EcoSun.Win.Pu.CiselnikyForm.UctovnaOsnovaForm
Imports ObneDor.EcoSun.Win.Pu.CiselnikyForm.ViacrociselnyKodForm
Imports ObneDor.EcoSun.Win.Pu.PartnerForm
Imports ObneDor.EcoSun.Win.Pu.StratyNadbytkyPolozkaForm
Imports ObneDor.EcoSun.Win.Pu.ZasobaForm
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows
Imports System.Xml

Namespace EcoSun.Win.Pu
    Partial Public Class ExportToXmlDanovePriznanie
        Inherits ExportToXML
        ''' <summary>
        ''' Holds the source object after the cast and is overwritten on each RozhodniAkyXml call.
        ''' </summary>
        Public lDP As ObneDor.EcoSun.Data.tDanovePriznanieVykaz
        Private tempUserDirectory As String

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
        End Sub

        Public Sub RozhodniAkyXml(ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)
            ' With no source object the method returns before initialising or exporting anything.
            If sourceObject Is Nothing Then
                Return
            End If

            ' DirectCast throws if the source object is some other type.
            Me.lDP = DirectCast(sourceObject, ObneDor.EcoSun.Data.tDanovePriznanieVykaz)


            Dim lExportFile2 As String = String.Empty

            Dim lTemplateFile As String = String.Empty


            ' 2022 and 2023 share one template. Any year not matched here, such as 2019 or 2026,
            ' falls through to dppo2025.
            If Me.lDP.DatumPriznaniaOd.Year = 2020 Then
                lTemplateFile = "dppo2020"
            ElseIf Me.lDP.DatumPriznaniaOd.Year = 2021 Then
                lTemplateFile = "dppo2021"
            ElseIf Me.lDP.DatumPriznaniaOd.Year = 2022 Or Me.lDP.DatumPriznaniaOd.Year = 2023 Then
                lTemplateFile = "dppo2022"
            ElseIf Me.lDP.DatumPriznaniaOd.Year = 2024 Then
                lTemplateFile = "dppo2024"
            Else
                lTemplateFile = "dppo2025"
            End If

            ' The same base name plus ".xml" is passed in two places, e.g. dppo2024.xml. This call
            ' comes before the conversion so the parameters are already set when it runs.
            MyBase.InicializujParametre("DPHDP", tempUserDirectory, lTemplateFile & ".xml", "", lTemplateFile & ".xml", "", lAke, lNeprepisuj)

            ' The same conversion routine runs whichever template year was chosen.
            DanovePriznanie2Xml2020(lAke)

        End Sub

    End Class
End Namespace
