Imports System.ComponentModel

Public Enum eKohoPredkontovat
	DL
	FADL
	FA
	' s13g002f: names of the other data version the document windows (002, issue 23) use
	<System.ComponentModel.Browsable(False)> OdberatelskyUonline = 10
	<System.ComponentModel.Browsable(False)> Dodanie = 11
End Enum

''' <summary>
''' Všetky is -1, kept apart from the level values 100 and 200.
''' </summary>
Public Enum ePredkontHlavPol
	Všetky = -1
	Hlavička = 100
	Položka = 200
	' s18g: the other version's level for both header and item (002 EditPredkontaciaOasis lists the header templates and these)
	<System.ComponentModel.Browsable(False)> Obojak = 300
End Enum

Public Enum eModulPredkontPu
	Všetky = 0
	Pokladňa = 1
	Banka = 2
	' Names another version of the program uses (014 r5f callers).
	Prijemka = 3
	Vydajka = 4
	' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
	PU = 5
	[OF] = 6
End Enum

''' <summary>
''' Banka and Pokladna swap values compared with eModulPredkontPu, so do not cast between the
''' two enums.
''' </summary>
Public Enum eModulPredkontJu
	<Description("Banka")> Banka = 1
	<Description("Pokladňa")> Pokladna = 2
	<Description("Iný príjem / iný výdaj")> Iný_Prijem_Iny_Vydaj = 3
	<Description("Všetky")> Vsetky = 0
End Enum
