''' <summary>
''' Caller keys of the second (grid) spreadsheet import that menu items pass in MostikParams.VolaciObjekt.
''' 10 opens the grid import (GridImportXLSNovy), as the bridges' ImportZExcelu* read it (012 MostikWinJuDll).
''' </summary>
Public Enum eVolanyObjektImportXLS2
    PU_Kniha = 10
End Enum
