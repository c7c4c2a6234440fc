' Holds the user's options for generating an accounting batch and runs the selected generators.
' GenerovanieUctovnejDavky first runs the base step, then creates each generator whose flag is
' set, passing this object so it can read the range, period, dates and selected register or bank.
Imports ObneDor.Fw.Data

Public Class GenerovanieDavkyPu: Inherits GenerovanieDavky
    Property RozsahGenerovania As eRozsahGener
    Property Obdobie As String
    Property DatumOd As Date
    Property DatumDo As Date
    Property Pokladna As Boolean
    Property Banka As Boolean
    Property OpravnePolozky As Boolean

    Property VybranaPokladna As Guid
    Property VybranaBanka As Guid


    Property PohybyMajetok As Boolean
    Property OdpisyMajetok As Boolean
    Property KoncorocnyKoeficient As Boolean
    Property DruhDokladuOdpisy As tDruhUctDokladu
    Property CisloDokladuOdpisy As Long

    Public Sub New(lAppData As AplikaciaDataEcosun)
        MyBase.New(lAppData)
    End Sub
    Public Overrides Sub GenerovanieUctovnejDavky()
        MyBase.GenerovanieUctovnejDavky()

        ' The order is fixed: cash, bank, asset movements, depreciation, year-end coefficient,
        ' then adjustment items.
        If Pokladna Then GenerujDavku(New GeneratorDavkyPokladna(Me))
        If Banka Then GenerujDavku(New GeneratorDavkyBanka(Me))
        If PohybyMajetok Then GenerujDavku(New GeneratorDavkyPohybyMajetok(Me))
        If OdpisyMajetok Then GenerujDavku(New GeneratorDavkyOdpisyMajetok(Me))
        If KoncorocnyKoeficient Then GenerujDavku(New GeneratorDavkyKK(Me))
        If OpravnePolozky Then GenerujDavku(New GeneratorDavkyOpravnePolozky(Me))

    End Sub


End Class
