' Written from its caller (frmMDIEcoSunMain.8.vb opens the settings on the own company's page after a new start):
' the page numbers are the Index values of the settings tree (frmParametre.VytvorZoznamNastaveni); 125 is the
' own organisation page (parGlobalneVlastnaOrg), the one SprievodcaImportVFP opens by number.

''' <summary> Pages of the settings window that the program opens by name. </summary>
Public Enum eStranaNastaveni
    Firma = 125
End Enum
