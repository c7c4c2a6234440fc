''' <summary>
''' Values run from 1 to 6. There is no zero member, so an unset field falls outside the list.
''' </summary>
Public Enum eKategoriaDokladu
	Kat1 = 1
	Kat2 = 2
	Kat3 = 3
	Kat4 = 4
	Kat5 = 5
	Kat6 = 6
	' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
	InePohladavkyZavazky = 7
End Enum
