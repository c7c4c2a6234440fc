' Handles opening of the analytics form: it checks rights and closes the form with a message if
' they are missing, then sets up the choice lists. When the form is opened with a filter, the
' snapshot's rights are checked and the form is restored from it; otherwise defaults are filled in
' and data loads at once.
Option Compare Text

Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormFenrevelAnalytika
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Pairs a value with a display name; ToString returns the name, so lists show it.
    ''' </summary>
    Private Class Volba(Of T)
        Public Property Hodnota As T
        Public Property Nazov As String
        Public Overrides Function ToString() As String
            Return Me.Nazov
        End Function
    End Class

    Private Async Sub FormFenrevelAnalytika_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips all loading and rights checks in the designer.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub

        If Not FenrevelAnalytikaNacitanie.MaPristup(Me.ADE) Then
            Dim msg = "Analytické prehľady sú dostupné iba vo vývojárskom móde s právami na ekonomické prehľady a maržu/nákupné ceny."
            XtraMessageBox.Show(Me, msg, "Analytické prehľady")
            Me.Close()
            Exit Sub
        End If

        NastavVolby()

        If Me.FilterPriOtvoreni IsNot Nothing Then
            If Not FenrevelAnalytikaNacitanie.MaPristupSnimke(Me.ADE, Me.SnimkaPriOtvoreni) Then
                Dim msg = "Práva alebo používateľ snímky sa zmenili. Načítajte dáta znova v pôvodnom okne."
                XtraMessageBox.Show(Me, msg, "Analytické prehľady")
                Me.Close()
                Exit Sub
            End If
            InicializujSnimku()
        Else
            Me.datumDo.DateTime = Today
            ' For the "predikcie" section the range starts on 1 January three years back,
            ' otherwise on 1 January of this year; Option Compare Text makes this comparison
            ' ignore case.
            Me.datumOd.DateTime = New Date(If(Me.Sekcia = "predikcie", Today.Year - 3, Today.Year), 1, 1)
            cmbClenenie.Properties.Items.AddRange(New Object() {"Deň", "Mesiac", "Rok", "Týždeň", "Kvartál"})
            ' Index 1 selects "Mesiac".
            Me.cmbClenenie.SelectedIndex = 1
            ' The comparison period is the main range shifted one year earlier.
            Me.datumPorovnanieOd.DateTime = Me.datumOd.DateTime.AddYears(-1)
            Me.datumPorovnanieDo.DateTime = Me.datumDo.DateTime.AddYears(-1)
            Me.cmbZdroj.SelectedIndex = 0
            Me.cmbPrehlad.SelectedIndex = 0
            NacitajUlozenePohlady()
            NastavPanelPohladu()
            Me.Inicializujem = False
            Me.btnDetail.Enabled = False
            Me.btnExport.Enabled = False
            Await NacitajAsync()
        End If
    End Sub

    Private Async Sub btnNacitaj_Click(sender As Object, e As EventArgs) Handles btnNacitaj.Click
        Await NacitajAsync()
    End Sub

End Class
End Namespace
