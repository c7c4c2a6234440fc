''' <summary>
''' Written from its callers (part 039 registers the data and window bridges under these keys).
''' The bridges are looked up by eAplikaciaTyp (MostikyDataEcoSun, MostikyWinEcosun), so each
''' key has the value of the module it stands for.
''' </summary>
Public Enum eAplikaciaTypEcosun
    PamDll = Global.ObneDor.Fw.Base.eAplikaciaTyp.Pam
    EswDll = Global.ObneDor.Fw.Base.eAplikaciaTyp.Esw
    EscDll = Global.ObneDor.Fw.Base.eAplikaciaTyp.Esc
    PuDll = Global.ObneDor.Fw.Base.eAplikaciaTyp.Pu
    JuDll = Global.ObneDor.Fw.Base.eAplikaciaTyp.Ju
    VtzDll = Global.ObneDor.Fw.Base.eAplikaciaTyp.Vtz
    FenrevelDll = Global.ObneDor.Fw.Base.eAplikaciaTyp.Fenrevel
    MelvavelDll = Global.ObneDor.Fw.Base.eAplikaciaTyp.Melvavel
End Enum
