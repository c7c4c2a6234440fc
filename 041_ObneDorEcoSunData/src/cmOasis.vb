''' <summary>
''' Written from its callers (tKatalog: which price lists a changed price reprices): the OASIS names of the
''' automatic repricing settings of a price list (tCennik.AutomatickyPrecenovat): eamNEM off, eamUHG price 1,
''' eamHGL1 to eamHGL7 prices 2 to 8, eamNSC the purchase price, eamNSO the purchase price with acquisition costs.
''' </summary>
Public NotInheritable Class cmOasis
    Public Const eamNEM As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.Vypnute
    Public Const eamUHG As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.Cena_1
    Public Const eamHGL1 As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.Cena_2
    Public Const eamHGL2 As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.Cena_3
    Public Const eamHGL3 As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.Cena_4
    Public Const eamHGL4 As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.Cena_5
    Public Const eamHGL5 As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.Cena_6
    Public Const eamHGL6 As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.Cena_7
    Public Const eamHGL7 As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.Cena_8
    Public Const eamNSC As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.CenaNakup
    Public Const eamNSO As tCennik.eCennikAutomatickyPrecenovat = tCennik.eCennikAutomatickyPrecenovat.CenaNakupON
End Class
