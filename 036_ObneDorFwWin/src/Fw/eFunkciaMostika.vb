''' <summary>
''' Numbers of the actions a module's window bridge runs in MostikWin.VolajVolbu (the Select Case of the module's
''' bridge): the main menu names them instead of the bare numbers.
''' </summary>
Public Enum eFunkciaMostika
    ''' <summary>Fenrevel: import of issues from an Excel file (the menu item's Tag names the setting).</summary>
    FenrevelExcelNast = 13
    ''' <summary>Fenrevel: import of the ZALDENIA documents.</summary>
    FenrevelImportZALDENIA = 19
    ''' <summary>Fenrevel: other imports; MostikParams.VolaciObjekt names the source.</summary>
    FenrevelImportyInych = 23
    ''' <summary>Fenrevel: basis for payroll (piece-work tickets).</summary>
    FenrevelPrehladPodkladyNaMzdy = 29
    ''' <summary>Fenrevel: basis for payroll, Pelvino variant.</summary>
    FenrevelPrehladPodkladyNaMzdyPelvino = 31
    ''' <summary>Fenrevel: sales overview (side overview 34).</summary>
    FenrevelPrehladOdbytu = 34
    ''' <summary>Fenrevel: purchase overview (side overview 35).</summary>
    FenrevelPrehladNakupu = 35
    ''' <summary>Fenrevel: the discounts of an organization (MostikParams.ParentObject; read only in Zobraz mode), case 3 of the bridge (ShowGridKartaSkupina).</summary>
    OrganizaciaZlavy = 3
    ''' <summary>Fenrevel: shop sale dialog for the payment of a cash invoice (MostikParams.ParagonOid, PomocnyObjekt the
    ''' shop unit of work), case 10 of the bridge (ShowEditShopPredajUhrada).</summary>
    SpracovatNaformatovanyPoklDopladDokladNaFormatovanyPD = 10
End Enum
