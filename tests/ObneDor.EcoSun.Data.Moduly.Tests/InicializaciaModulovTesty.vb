''' <summary>
''' The start's set-up on a new database runs the data bridge of each licensed module (KonverzieEcosun.NaplnenieDatPoPoradi
''' through MostikyDataEcoSun.Instance), which fills the module's code lists and raises its marker in tCiselnikyData.
''' </summary>
<Collection("Moduly")>
Public Class InicializaciaModulovTesty
    Private ReadOnly m As ModulyProstredie

    Public Sub New(m As ModulyProstredie)
        Me.m = m
    End Sub

    <Fact>
    Public Sub MostikyModulovNaplniaCiselnikyNovejDatabazy()
        Using uow As New UnitOfWorkEcoSun(m.App)
            Dim nadrocne = uow.FindObject(Of tCiselnikyData)(CriteriaOperator.Parse("Rok = ?", "ROKUNI"))
            Dim rocne = uow.FindObject(Of tCiselnikyData)(CriteriaOperator.Parse("Rok = ?", m.App.ROT.AppRok.Rok))
            ' Esw: the bridge ran (InicializaciaEsw has no code list of its own).
            Assert.Equal(1, nadrocne.ESW_CISELNIKY)
            ' Esc: the domestic meal allowance bands (built in when no DefData file is given) and the trip order permissions.
            Assert.Equal(4, nadrocne.ESC_CISELNIKY)
            Assert.Equal({5D, 12D, 18D}, New XPCollection(Of tStravaSk)(uow).Select(Function(s) s.StravaCasOd).OrderBy(Function(x) x).ToArray())
            ' Fenrevel: the units.
            Assert.Equal(48, rocne.Oasis_CISELNIKY)
            Assert.NotNull(uow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod = ?", "ks")))
            ' Pu: the kinds of accounting documents.
            Assert.Equal(63, rocne.PU_CISELNIKY)
            Assert.Equal("RRMMCC", uow.FindObject(Of tDruhUctDokladu)(CriteriaOperator.Parse("Druh = ?", "ID")).Maska)
        End Using
        ' Melvavel: the start's set-up does not call its bridge; its initialisation (with the conversion) runs on its own.
        Using k As New KonverzieEcosun(m.App, EcoSpustit.Startovacieparametre)
            MostikyDataEcoSun.Instance.MostikMelvavel.InitData(m.App, k, eRocneKonverzie.AjRocneAjNadrocne)
        End Using
    End Sub
End Class
