Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data


''' <summary>
''' Serializable lets the value be copied by serializers that require the attribute.
''' </summary>
<Serializable>
Public Structure tskoly
    Public kodsko As String
    Public nazov As String
    Public mesto As String
    Public typ As String
End Structure

<Serializable>
Public Structure tkov
    Public kod As String
    Public nazov As String
End Structure


Public Interface iTlacDokladu
    ReadOnly Property PocetKopii() As Short
    ReadOnly Property ZjednotitKopie() As Boolean
End Interface


''' <summary>
''' Values are explicit and not consecutive; keep them when adding members.
''' </summary>
Public Enum eVytvoritTypDokladu
    <ComponentModel.Description("Objednávku")> Objednavku = 0
    <ComponentModel.Description("Objednávku + Predfaktúru")> Objednavka_PF = 10
    <ComponentModel.Description("Dodací list")> Dodak = 15
    <ComponentModel.Description("Dodací list + Faktúru")> Dodak_FA = 20
    <ComponentModel.Description("Faktúru")> Fakturu = 25
End Enum

Public Enum eTypOknaParametrov
    Standardne = 0
    ''' <summary>
    ''' It implicitly takes the value 1.
    ''' </summary>
    AktivaciaESW

End Enum

Public Enum eTypNovehoPrikazu
    ZoNorritec
    Prazdny
End Enum


Public Enum eTypStav
    Nic
    MaVlastne
    jeVlastny
    ' m012: another version's names of a plain row (012 TlacakObjektPu: reports and group rows alike, as Nic here)
    Normalny = Nic
    Ziadny = Nic
    Ziaden = Nic ' g003f: 003 TlacakObjektPam's spelling
    ' g002: 002's name of a plain print row (TlacakObjektFenrevel)
    Standardny = Nic
    ' g002: 002's print dialogs: a user's own report row (ChcemPridatVlastne with its ParentIndex), a row with own reports
    Vlastny = jeVlastny
    Vlastne = jeVlastny
    ma = MaVlastne
    eStandardny = Nic
    _03Vlastne = MaVlastne ' g012: 012 TlacakPuPokladnicnaKniha (a report with own variants)
End Enum

''' <summary>
''' Member names are Slovak, and DescriptionEN supplies the English text.
''' </summary>
Public Enum eTypSkolenia
    <DescriptionEN("All")>
    Všetky = 0
    <DescriptionEN("Completed")>
    Absolvované = 1
    <DescriptionEN("Planned")>
    Plánované = 2
End Enum

Public Enum eTypTlace
    Report = 0
    Designer = 1
    OpisGridu = 2
    VlastnaZostava = 3
    TlacitZVyberom = 4
    TlacitPriamo = 5
    ExportTo = 6
    DesignerRibon = 7
    <System.ComponentModel.Browsable(False)> VynutenyNajnix = 100 ' 003 MostikWinPamDll: another version's forced print mode (value unknown; no branch here names it)
End Enum

Public Enum eTypTlaceniaTlacak
    Ziaden
    Report
    Snap
    FDF
    ExcelObjektov
End Enum
