' Shows, in a grid panel, the journal entries whose document period month is 13, sorted by
' document kind, number and item, with EditDennik as the entry editor. All loading runs in the
' Load handler, and both constructors only build the components.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class GridUzatvaraciaDavka
    Inherits bXtraFormEcoSun

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.P
    Dim typZobrazenieDennika As Integer = 0
    Dim sirkaokna As Integer

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lucet As tUcetAnalytika, ByVal lhs As tHS, ByVal lParamObjekt As ParametreObdobiaPreUow, ByVal lsirkaokna As Integer)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Function NastavNadpis(ByVal Nadpis As String) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Nastavenie gridu podla dodaneho Uow 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.UrobNadpisRot("Uzatváracia dávka", True)
        UPanelGridDennik.RokVisible = True

        ' A new unit of work is created on every load, and the collection below reads through it.
        Dim UowHS As Data.UnitOfWorkEcoSun = New Data.UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim lcDennik As XPServerCollectionSourceSun
        ' The value 13 is bound to the single ? placeholder, so only records with that period
        ' month are listed.
        lcDennik = New XPServerCollectionSourceSun(UowHS, GetType(tDennik), DevExpress.Data.Filtering.CriteriaOperator.Parse("DennikDoklad.ObdobieMesiac=?", 13), False)
        ' The keys apply in the order given: kind, then number, then item.
        lcDennik.DefaultSorting = "DruhDokladu.Druh; CisloDokladu; Polozka"
        ' The panel gets the collection and the editor type together, so editing works on the same
        ' records.
        Me.UPanelGridDennik.InitAsParent(lcDennik, GetType(EditDennik), Me.AplikaciaWin, False, False)
    End Sub  ' end private load

End Class
End Namespace
