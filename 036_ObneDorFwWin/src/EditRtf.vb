Imports ObneDor.Fw.Base

Public Class EditRtf
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        'Volanie InitProperties
        InitProperties()
    End Sub

    Private Sub InitProperties()
        'Predpoklada sa len jedna priloha s templatom dokumentu (RTF text)
        Dim SablonaNazov As String = MyBase.EDP.PomocnyObjekt?.ToString()

        'Zistovanie, ci sa jedna o sablonu, alebo len nazov template pre BD
        Dim NazovTemplate As String
        Dim NazovSablony As String
        ' A null PomocnyObjekt makes this test Nothing, which is read as False, so the template
        ' name stays Nothing. "A;B;C" gives template "A" and key "B", and the rest is dropped.
        If SablonaNazov?.Contains(";") Then
            NazovTemplate = SablonaNazov.Split(";"c)(0)
            NazovSablony = SablonaNazov.Split(";"c)(1)
        Else
            NazovTemplate = SablonaNazov
            NazovSablony = String.Empty
        End If

        'Nastavenie DataBinding
        BindXpoRtfPanel(Me.RtFpanel1, NazovTemplate)

        'Nastavenie SablonyKluc, ak existuje
        If Not NazovSablony.IsEmpty() Then
            ' An empty key, as in "A;", leaves SablonaKluc as it was.
            Me.RtFpanel1.SablonaKluc = NazovSablony
        End If
    End Sub

    Private Sub EditRtf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.UcStyriEditTlacitka1.cmdDalsi.Visible = False
        Me.UcStyriEditTlacitka1.cmdPredosly.Visible = False
    End Sub

End Class
