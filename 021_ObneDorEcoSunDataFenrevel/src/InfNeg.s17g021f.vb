''' <summary>
''' s17 g021f: the negative control codes the VFP import (ImportVfpFENREVEL.21) passes to ImportPriebeh as infoValue,
''' by the codes AplikaciaWin.AktualizujProgress (036) handles.
''' </summary>
Public Enum InfNeg
    ''' <summary>-1: opens the progress splash with info3 as its maximum (start of an import)</summary>
    eImportPariod = -1
    ''' <summary>-3: closes the progress splash (end of an import)</summary>
    eImportKoniec = -3
    ''' <summary>-7: changes only the second text line (one record's line, as the other per-record lines use)</summary>
    eImportPriebehTiket = -7
End Enum
