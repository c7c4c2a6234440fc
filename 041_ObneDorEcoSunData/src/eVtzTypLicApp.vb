''' <summary>
''' Same members and values as eUtzTypLicApp; values after 0 are positional.
''' </summary>
Public Enum eVtzTypLicApp
	Lokálna_verzia = 0
	Sieťová_verzia_pre_1_organizáciu
	Sieťová_verzia_pre_max_5_organizácií
	Sieťová_verzia_pre_max_30_organizácií
	Sieťová_verzia_pre_neobmedzený_počet_organizácií
	' Named by 014's VTZWizardForm (r5d).
	DohladOprava = 5
End Enum
