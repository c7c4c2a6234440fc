' s17 g021f: the movement-type codes 021's VFP import (ImportVfpFENREVEL.16) compares tTypPohybu.Kod with (another
' version's name). ZvysenieMD: the issued invoice (200), the movement that raises the receivable's debit (MD) side and
' carries the generated "Korekcia zaokr.pre DPH" line; 100/200 are the base pair of ZoznamProtitypov.
Partial Public Class tTypPohybu
    Public Enum eKodTypPohybu
        ZvysenieMD = 200
    End Enum
End Class
