''' <summary>
''' Written from its callers (tDokladODPFV: MostikFenrevel.VolajVolbu(..., eVolaciObjektFENREVEL.ExportStavuOBJ, ...)):
''' the job codes the Fenrevel data bridge (021 MostikDataFenrevelDll.VolajVolbu) selects on; 4 runs the export of
''' order states (SpustiExportStavovObj).
''' </summary>
Public Enum eVolaciObjektFENREVEL
    ExportStavuOBJ = 4
End Enum
