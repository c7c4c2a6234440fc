Imports System.ComponentModel

Namespace EcoSun.Win.Pam
    ' s15 g003g: enums 003's print forms name and no part holds. The tree ones hold the index of the entry (the third
    ' argument of TlacakObjektPam.pridajRiadok) whose caption the form's branch shows; TlacakForm.TreeItem.ParentIndex
    ' is the entry's own index.

    ''' <summary>TlacakVyberOdDo: "Zoznam zamestnancov podľa dátumu narodenia" (5).</summary>
    Public Enum eRPTZamestnanciPodlaNarodenia
        RPT_ZamestnanciPodlaNarodenia = 5
    End Enum

    ''' <summary>TlacakVyberOdDo: "Štvrťročný výkaz o cene práce ISCP" (8001), the ISCP XML for Trexima.</summary>
    Public Enum eRPTISCP
        ISCP_TREXIMA_XML = 8001
    End Enum

    ''' <summary>TlacakRodinniPrislusnici: "Prehľad rodinných príslušníkov" (8).</summary>
    Public Enum eTlacakTree
        RodinniPrislusnici = 8
    End Enum

    ''' <summary>The working period's month (AplikaciaData.ROT.Obdobie, 1-12); 0 while none is set.</summary>
    Public Enum eObdobieMesiaca
        NedefinovanyMesiac = 0
    End Enum

    ' TlacakRegistracneListyZP (the insurers' notices, opened by MostikWinPamDll with the panel's default print choice):
    ' another version's tree entries, none in this tree: values outside its indexes.
    Public Enum eTlacest16PAM_Win
        <Browsable(False)> OznameniaZP = 90201
        <Browsable(False)> OznameniaZP_Poistovne = 90202
        <Browsable(False)> OznameniaZP_Poistovna = 90203
    End Enum

    Public Enum eTreeItemsNastaveniaTlace
        <Browsable(False)> tlacak16PAM_Win_PAM_ZDRAVOTNEPOISTOVNE = 90211
        <Browsable(False)> tlacak16PAM_Win_PAM_POISTOVNA = 90212
    End Enum
    ''' <summary>Which insurance reports DatoveFunkciePAM.NastavNacitanieVykazov marks for recalculation (its lKtoreVykazy:
    ''' 2 = social insurance, regular income; 4 = social insurance, irregular income), as TlacakVykazySP passes them.</summary>
    Public Enum eRezimNacitaniaVykazu
        VPP = 2
        VPPnepravidelny = 4
    End Enum
    ''' <summary>TlacakVykazySP: what PripravMainKolekciu(odkial) is asked for when the form recalculates the reports
    ''' itself: the master collection, started from none of the places eGroupNastavenieTlace tells apart.</summary>
    Public Enum enumSposobTlactKolekcie
        PripravMaster = eGroupNastavenieTlace.Nedefinovane
    End Enum
    ''' <summary>TlacakPracZmluvy: the contract print that lists several employees ("Oboznamovací list zamestnancov", 216,
    ''' the one print of the contracts branch made for a set of marked employment relations).</summary>
    Public Enum TlacakMenuNode
        Pam_Pam_Zmluvy_ZmluvaListOsob = 216
    End Enum
    ''' <summary>TlacakELDP: "Fond pracovnej doby" (8004).</summary>
    Public Enum eMiezeNakladyPAM
        FondPracovnejDoby = 8004
    End Enum

    ''' <summary>TlacakELDP: "Prehľad dochádzky" (6001), "Dochádzka zamestnancov" (6006).</summary>
    Public Enum eZostavyPAM
        Prehlad_dochadzky = 6001
        EvidenciaDochadzky = 6006
    End Enum

    ''' <summary>TlacakELDP: "Evidenčný list dôchodkového poistenia" (1301), the regular ELDP.</summary>
    Public Enum ListTreeZals
        PravidelnyELDP = 1301
    End Enum

    ' TlacakELDP: the variant ExportToXMLPam.ReplaceAllNodes is asked for (another version's; the monthly overview for
    ' the tax office or the payments overview, the own broadcasting-fee case): no counterpart here.
    Public Enum eTypDatumkuELDP
        <Browsable(False)> tdMzdPrehlUrad = 1
        <Browsable(False)> tdPrehladPlatieb = 2
    End Enum

    Public Enum eAudiovysielanieVlastny
        <Browsable(False)> audiovysielanie = 1
    End Enum
End Namespace
