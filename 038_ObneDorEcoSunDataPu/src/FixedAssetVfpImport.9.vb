' Declares, within the partial import class, an enumeration of integer codes that identify import
' sections.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Tables
Imports ObneDor.Fw.Base

Partial Public Class FixedAssetVfpImport
    Inherits ImportVfpEcosun


    ''' <summary>
    ''' Every member has an explicit, non-contiguous value, so reordering or adding members leaves
    ''' existing codes unchanged.
    ''' </summary>
    Public Enum ImportVfpSection
        PenaznyDennik = 1
        Uzivatelia = 5
        Zakazky = 11
        DphDbf = 12
        CiselnikyEM = 20
        OdpisovanyEM = 21
        OstatnyEM = 22
        ju_pohyby = 23
        parametreDennika = 24
        juAgenda = 25
        PenaznyDennikPol = 26
        SocialnyFond = 27
        InePohladavkyZavazky = 28
    End Enum
End Class
