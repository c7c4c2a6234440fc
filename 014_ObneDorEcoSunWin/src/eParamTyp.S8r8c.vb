' Written for the eighth round (r8c) from its only caller, parLicMELVAVEL (licence page of MELVAVEL), whose button
' goes back to a page of the parameter tree by this list. The keys are the struTree.Index values of
' ParametreBase.VytvorZoznamNastaveni; Esw is the licence root (10), where the sibling licence pages' same
' button goes (PrepniNod(10)).
Public Enum eParamTyp
    Esw = 10
End Enum
