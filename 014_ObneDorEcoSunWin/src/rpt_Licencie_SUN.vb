' DevExpress report whose constructor builds its layout and whose setter fills two labels from
' caller strings.
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Data

Public Class rpt_Licencie_SUN
    Inherits rptDataEcoSun

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Overwrites the labels' current text, so call it before the report is shown.
    ''' </summary>
    Public Sub SetReportParametere(ByVal LicSTring As String, ByVal param2 As String, param3 As String)
        Me.XrLabelLic.Text = LicSTring
        Me.XrLabel4.Text = param2
    End Sub

End Class
