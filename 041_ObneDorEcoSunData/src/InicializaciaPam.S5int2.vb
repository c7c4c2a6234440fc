''' <summary>
''' Written from its caller (InicializaciaPam.4.vb GetMzdovaPolozka: a new main payroll item gets its code, text and
''' number here before it is saved; TestMzdovejPolozky's comment says the new item receives its Poradie this way).
''' </summary>
Partial Public Class InicializaciaPam

    ''' <summary>
    ''' Code, name (also as description, as DoplnPodpolozky fills a sub-item) and order of a new payroll item.
    ''' </summary>
    Private Sub NaplnMzdovuPolozku(uow As UnitOfWorkEcoSun, mzdPolozka As tDefiniciaMzdovaPolozka, kod As String, nazov As String, poradie As Integer)
        mzdPolozka.Kod = kod
        mzdPolozka.Nazov = nazov
        mzdPolozka.Popis = nazov
        mzdPolozka.Poradie = poradie
    End Sub

End Class
