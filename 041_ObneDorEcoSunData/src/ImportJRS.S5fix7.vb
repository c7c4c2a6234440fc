Imports DevExpress.Data.Filtering
' Written from its caller (ImportJRS.5.vb: source insurer code "3", which names no insurer code of the program):
' the two-argument form keeps the employee's current health insurer, as the three-argument form does when
' its code finds no insurer.
Partial Public Class ImportJRS
    Private Sub NastavZdravotnuPoistovnu(ByRef impuow As UnitOfWorkEcoSun, ByRef novyZamestannec As tPamKmen)
        Dim lSucasna As tZdravPoistovna = novyZamestannec.PamKmenParametre.ZdravotnaPoist
        If lSucasna IsNot Nothing Then
            NastavZdravotnuPoistovnu(impuow, novyZamestannec, lSucasna.ZpKodPoistovne)
        End If
    End Sub
End Class
