''' <summary>
''' The small window of a report preview panel that shows what is being done (opening the designer,
''' building the document) and the progress the printing system reports through its ReflectorBar.
''' </summary>
Public Class FormReportProgress
    Inherits Form

    Private ReadOnly oPanel As Control
    Private ReadOnly LabelNadpis As New Label With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleCenter}
    Private ReadOnly ProgressBar1 As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 20}

    Public Sub New(lPanel As Control)
        oPanel = lPanel
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        Size = New Size(380, 110)
        Controls.Add(LabelNadpis)
        Controls.Add(ProgressBar1)
    End Sub

    ''' <summary>The progress reflector that moves this window's bar.</summary>
    Public Function Inicializuj() As DevExpress.XtraPrinting.ReflectorBar
        Return New DevExpress.XtraPrinting.ReflectorBar(ProgressBar1)
    End Function

    ''' <summary>Titles the window with the report's name.</summary>
    Public Sub DajNazov(lNazov As String)
        Text = lNazov
    End Sub

    ''' <summary>Shows what is being done; the kind of layout file (basic, shared, own) goes into the title.</summary>
    Public Sub ZmenNadpis(lText As String, lTyp As eTypDefSub)
        LabelNadpis.Text = lText
        If Not String.IsNullOrEmpty(lText) Then Text = lTyp.ToString()
    End Sub

End Class
