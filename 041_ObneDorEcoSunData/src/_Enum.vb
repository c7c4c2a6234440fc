' Enumerations used as stored codes and list choices. Description gives Slovak display text,
' DescriptionEN gives English text, and OrderByValue sets a list order that is independent of the
' value. Browsable(False) keeps a member out of lists. Several members are declared equal to
' another member, so two names share one value. The four packaging-material enums classify the
' same materials at growing detail, and each is numbered from 1 on its own.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

''' <summary>
''' Its only member is 0, so the default value of this type is always Firemná.
''' </summary>
Public Enum eFENREVELTypLicApp
	Firemná = 0
End Enum

''' <summary>
''' Level values are independent of each other: value 4 is NapojovýKartón here but PapierLepenka in
''' eObalMatUroven2, so a cast from one level to another changes the material.
''' </summary>
Public Enum eObalMatUroven1
	<Description("Sklo")> Sklo = 1
	<Description("Plasty")> Plasty = 2
	<Description("Papier a lepenka")> PapierLepenka = 3
	<Description("Kompozit na báze lepenky (nápojový kartón)")> NapojovýKartón = 4
	<Description("Kovy")> Kovy = 5
	<Description("Drevo")> Drevo = 6
	<Description("Ostatné")> Ostatné = 7
End Enum

Public Enum eObalMatUroven2
	<Description("Sklo")> Sklo = 1
	<Description("Plasty bez PET")> PlastyBezPET = 2
	<Description("Plasty PET")> PlastyPET = 3
	<Description("Papier a lepenka")> PapierLepenka = 4
	<Description("Kompozit na báze lepenky (nápojový kartón)")> NapojovýKartón = 5
	<Description("Železné kovy")> ŽeleznéKovy = 6
	<Description("Hliník")> Hliník = 7
	<Description("Drevo")> Drevo = 8
	<Description("Ostatné")> Ostatné = 9
End Enum

''' <summary>
''' The comments group the members under the level-2 heading they refine, and the values run without
''' gaps from 1 to 17.
''' </summary>
Public Enum eObalMatUroven3

	' Sklo
	<Description("Sklo")> Sklo = 1

	' Plasty bez PET
	<Description("PE, LDPE, HDPE")> PE_LDPE_HDPE = 2
	<Description("PP")> PP = 3
	<Description("PS")> PS = 4
	<Description("EPS, XPS")> EPS_XPS = 5
	<Description("PVC")> PVC = 6
	<Description("Ostatné plasty")> OstatnéPlasty = 7
	<Description("Biologicky rozložiteľné plasty")> BiologickyRozložiteľnéPlasty = 8
	<Description("Kompozitné plasty")> KompozitnéPlasty = 9

	' Plasty PET
	<Description("PET transparentný, farebný")> PET_Transparentný_Farebný = 10
	<Description("PET nepriehľadný")> PET_Nepriehľadný = 11

	' Papier a lepenka
	<Description("Papier a lepenka")> PapierLepenka = 12

	' Kompozit na báze lepenky (nápojový kartón)
	<Description("Kompozit na báze lepenky (nápojový kartón)")> NapojovýKartón = 13

	' Železné kovy
	<Description("Železné kovy")> ŽeleznéKovy = 14

	' Hliník
	<Description("Hliník")> Hliník = 15

	' Drevo
	<Description("Drevo")> Drevo = 16

	' Ostatné
	<Description("Ostatné")> Ostatné = 17

End Enum

''' <summary>
''' Values run without gaps from 1 to 25, and each comment names the broader group of the block
''' below it.
''' </summary>
Public Enum eObalMatUroven4
	' Sklo
	<Description("Sklo")> Sklo = 1
	<Description("Kompozitné sklo")> KompozitnéSklo = 2

	' Plastové bez PET
	<Description("LDPE")> LDPE = 3
	<Description("HDPE")> HDPE = 4
	<Description("PP")> PP = 5
	<Description("PS")> PS = 6
	<Description("EPS")> EPS = 7
	<Description("XPS")> XPS = 8
	<Description("PVC")> PVC = 9
	<Description("Iné plasty")> InéPlasty = 10
	<Description("Biologicky rozložiteľné plasty")> BiologickyRozložiteľnéPlasty = 11
	<Description("Kompozitné plasty")> KompozitnéPlasty = 12

	' PET
	<Description("PET")> PET = 13

	' Papier
	<Description("Papier")> Papier = 14
	<Description("Lepenka")> Lepenka = 15
	<Description("Nasávaná kartonáž")> NasávanáKartonáž = 16
	<Description("Kompozitný papier")> KompozitnýPapier = 17

	' Kompozit na báze lepenky (nápojový kartón)
	<Description("Kompozit na báze lepenky (nápojový kartón)")> NapojovýKartón = 18

	' Železné kovy
	<Description("Železné kovy")> ŽeleznéKovy = 19
	<Description("Kompozitné železné kovy")> KompozitnéŽeleznéKovy = 20

	' Hliník
	<Description("Hliník")> Hliník = 21
	<Description("Kompozitný hliník")> KompozitnýHliník = 22

	' Drevo
	<Description("Drevo")> Drevo = 23
	<Description("Kompozit s nedrevenými časťami")> KompozitSNedrevenýmiČasťami = 24

	' Ostatné
	<Description("Ostatné")> Ostatné = 25
End Enum

Public Enum ePUTypLicApp
	Firemná = 0
	Neziskovka = 1
End Enum

#Region "Pokladňa"
''' <summary>
''' OrderByValue puts Nič (value 9) first in lists, followed by Príjem, Výdaj and Prevod. Members
''' without it carry no list order.
''' </summary>
Public Enum ePoklPohyb
	<ObneDor.Fw.Data.OrderByValue(1)> Príjem = 0
	''' <summary>
	''' Shares value 0 with Príjem and is hidden from lists. Because two names sit on one value,
	''' Enum.ToString may return either name, so compare values rather than names.
	''' </summary>
	<System.ComponentModel.Browsable(False)> Prijem = Príjem ' s18f: 002 ImportIneXstationWelvaTor (other version's name)
	<ObneDor.Fw.Data.OrderByValue(2)> Výdaj = 1
	<ObneDor.Fw.Data.OrderByValue(0)> Nič = 9
	' Names another version of the program uses (014 r5f callers).
	Neurcene = 10
	PrijemVydaj = 11
	<ObneDor.Fw.Data.OrderByValue(3)> Prevod = 12 ' r5e: a transfer (EditPenaznyDennikBase)
	' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
	ObalovyUcet = 13
End Enum
#End Region

''' <summary>
''' The values are the sign itself, so CInt(Mínus) multiplied by an amount negates it.
''' </summary>
Public Enum eKontrolnyFunkcia
	Plus = 1
	Mínus = -1
End Enum

Public Enum eKontrolnyPlatca
	Mesačný
	Kvartálny
End Enum

Public Enum eKontrolnyVykazStav
	Riadny
	Opravný
	Dodatočný
End Enum

Public Enum ePredajPodCenu
	<Description("Povolený")>
	<DescriptionEN("Allowed")>
	Povolený = 0
	<Description("Na otázku")>
	<DescriptionEN("Ask")>
	NaOtázku = 1
	<Description("Zakázaný")>
	<DescriptionEN("Prohibited")>
	Zakázaný = 2
End Enum

''' <summary>
''' Zero defers to the global parameter, so a new or unset value follows that parameter.
''' </summary>
Public Enum ePovolitZaporNaKarte
	<Description("Podľa globálneho parametra")> PodlaGlobalnehoParametra = 0
	<Description("Nepovoliť výdaj pod stav na karte")> Nepovolit = 1
	<Description("Povoliť výdaj pod stav na karte")> Povolit = 2

End Enum

#Region "Polozka"
''' <summary>
''' DatumDodania has no initializer, so it takes 4, one above DatumZml. Udalost then continues at 5
''' with no overlap.
''' </summary>
Public Enum ePolozkaTyp
	<DescriptionEN("No date")>
	DatumNic = 0
	<DescriptionEN("Request date")>
	DatumPoziadavky = 1
	<DescriptionEN("Tender dates")>
	DatumVk = 2
	<DescriptionEN("Contract dates")>
	DatumZml = 3
	<DescriptionEN("Delivery date")>
	DatumDodania
    ' r5c: calendar entry kinds uPanelResourceTreePripadKalendar (014) colours
    Udalost = 5
    Ulohy = 6
    Lehota = 7
    Volno = 8
    PrazdneDni = 9
End Enum

#End Region

#Region "Majetok"

Public Enum eMajetkovaSkladovaOperacia
	Nič = 0
	Zaradenie = 1
	Vyradenie = 2
End Enum

''' <summary>
''' Values 3 to 8 are unused, and Nezmenený is 9.
''' </summary>
Public Enum eMajetokOdpis
	Rovnomerný = 0
	Zrýchlený = 1
	RovnomernýMesačný = 2
	Nezmenený = 9
	' Names another version of the program uses (014 r5f callers).
	Nezvolene = 10
	Clenenym = 11
	' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
	Mimoriadny = 12
End Enum

''' <summary>
''' Nevykonava has no Description, unlike the first two members.
''' </summary>
Public Enum eMajetokOdpis1rok
	<Description("Alikvótne")> Alikvotne = 0
	<Description("Plnou čiastkou")> Plnou_čiastkou = 1
	' Names another version of the program uses (014 r5f callers).
	Nevykonava = 2
End Enum

Public Enum eMajetokTyp
	Hmotný = 0
	Nehmotný = 1
	' g012d: names of 038's VFP import (ImportVfpPU, FixedAssetVfpImport)
	OM = 2
	OdpisovaneDHIM = 3
	DrobnyHmotny = 4
	DrobnyNehmotny = 5
End Enum

''' <summary>
''' For the three mathematical modes, the value minus one is the number of decimal places: NaStotiny
''' is 3, which gives 2.
''' </summary>
Public Enum eMajetokZaokruhlovanie
	<Description("Podľa daňových odpisov")>
	<DescriptionEN("By tax depreciation")>
	PodlaDanovych = 0
	<Description("Matematicky na celé čísla")>
	<DescriptionEN("Round to whole numbers")>
	NaCele = 1
	<Description("Matematicky na desatiny")>
	<DescriptionEN("Round to tenths")>
	NaDesatiny = 2
	<Description("Matematicky na stotiny")>
	<DescriptionEN("Round to hundredths")>
	NaStotiny = 3
End Enum

#End Region

''' <summary>
''' FIFO has only DescriptionEN and no Slovak Description.
''' </summary>
Public Enum eMetodaOcenovania
	<Description("Vážený priemer")>
	<DescriptionEN("Weighted average")>
	Vážený_priemer = 10
	<DescriptionEN("FIFO")>
	FIFO = 20
End Enum

''' <summary>
''' Rok and _2000 carry no Description, unlike the first three members.
''' </summary>
Public Enum eMierka
	<Description("Dni")> Dni = 0
	<Description("Týždne")> Tyzdne = 1
	<Description("Mesiace")> Mesiace = 2
    ' r5c: scales ImportExcelVTZ (014) names
    Rok = 3
    _2000 = 4
End Enum

''' <summary>
''' The order is Parna 0, Neparna 1, Ziadna 2. This does not match the numbering of
''' System.IO.Ports.Parity, so a cast between the two changes the setting.
''' </summary>
Public Enum eParity
	<Description("Párna")> Parna = 0
	<Description("Nepárna")> Neparna = 1
	<Description("Žiadna")> Ziadna = 2
	<Description("Značka")> Znacka = 3
	<Description("Medzera")> Medzera = 4
End Enum
