' Builds the tree of printable reports for the eFenrevel application by calling pridajRiadok once
' per row in a fixed source order, then hands over to the base class's NaplnZoznam. Each call
' passes these values: two labels, a number, the number of the group row it sits under, two
' printing-class types, an AkoZapnutGridove value or Nothing, the grid panel type, and further
' settings. The root row is number 1 with 0 after it, and group rows pass 1. Which rows appear
' depends on state read while the method runs: module settings and visibility, boolean flags on
' SpolocneAppData reached through several casts, a licence flag, the current user's VidietMarzu
' right, the Panel and oTlacakParametreSelneRix members, and a database query for standing orders.
' Option Compare Text makes the one string equality test, on Panel.GridID, ignore case.
Option Compare Text
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win.Pu

Namespace SelneRix.Win.Fenrevel

    ''' <summary>
    ''' This class is the report tree for eAplikaciaTyp.eFenrevel. NaplnZoznam adds a root, then groups
    ''' under it, then reports under the groups. Each row ties a printing class to a grid panel.
    ''' Many rows depend on module settings, licence flags, SpolocneAppData flags or the current
    ''' user's rights.
    ''' </summary>
    Public Class TlacakObjektFenrevel
        Inherits TlacakObjekt

        ''' <summary>
        ''' Returns a fixed value. It takes no input and reads no state, so every instance reports
        ''' the same application type however it was constructed.
        ''' </summary>
        Public Overrides Function Aplikacia() As eAplikaciaTyp
            Return eAplikaciaTyp.eFenrevel
        End Function

        ''' <summary>
        ''' Returns a string literal equal to the class name. The literal is not derived from the
        ''' type, so renaming the class leaves this value unchanged unless it is edited by hand.
        ''' </summary>
        Public Overrides ReadOnly Property NazovObjektu As String
            Get
                Return "TlacakObjektFenrevel"
            End Get
        End Property

        ''' <summary>
        ''' Passes all four arguments to the base constructor unchanged and does nothing else. No
        ''' rows are built here; they appear only when NaplnZoznam runs.
        ''' </summary>
        Public Sub New(ByVal lpTlacakParametreSelneRix As TlacakParametreSelneRix, kohoRozbalit As Integer, lAkuVlastnuZostavu As String, lAplikaciaWin As AplikaciaWin)
            MyBase.New(lpTlacakParametreSelneRix, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
            Return
        End Sub 'New

        ''' <summary>
        ''' Emits rows strictly in source order, each group row before its reports. Conditional
        ''' groups keep their children inside the same If; otherwise the group is unconditional.
        ''' Each flag or setting is read at the moment its If runs, so a change made between two
        ''' calls changes the rows produced by the next call. The base NaplnZoznam is called only
        ''' after the last row.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()

            ' Declared but never assigned, so it stays Nothing. Every row that passes it therefore
            ' passes Nothing in the seventh position, exactly like the rows that write Nothing
            ' there directly. Assigning it here would change every report row that uses it at
            ' once.
            Dim zglobalNullToTrue As AkoZapnutGridove = Nothing
            ' Built once and reused by these rows: Odbyt po položkách 1471, the pivot and
            ' dashboard rows 133, 134 and 151, and the cash rows 110 and 115. It differs from the
            ' AkoZapnutGridove values built inline for the SSCC and packaging rows only in its
            ' third argument, True instead of False.
            Dim VlastnostiParent As New AkoZapnutGridove(eAkeZaznamyGridu.Aky1, True, True)
            ' Built once and passed only by Preceňovací protokol 343 under group 14 and Komponenty
            ' 370 under group 37. It is the only value here that uses eAkeZaznamyGridu.All instead
            ' of Aky1.
            Dim zPrihlasenieNullToFalse As New AkoZapnutGridove(eAkeZaznamyGridu.All, True, False)

            ' Root row: number 1 with 0 in the fourth position, and every group row below passes 1
            ' there. Group rows typically pair TlacakBaseEmpty in both printing-class positions
            ' with Nothing in the seventh position, 1 in the tenth and eTypStav.Ziadny. Every row
            ' in the method passes False as the ninth argument.
            pridajRiadok("Reporty ", "", 1, 0,
                         GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziadny, "")

            ' Only this row is filtered by Panel. With no Panel the row is always added. With a
            ' Panel it appears only when GridID equals Obchodne_odbytPoPolozkach, and under Option
            ' Compare Text that equality ignores case, so obchodne_odbytpopolozkach matches too.
            ' OrElse skips reading GridID when Panel is Nothing. The row's last argument repeats
            ' the same grid id.
            If Panel Is Nothing OrElse Panel.GridID = "Obchodne_odbytPoPolozkach" Then
                ' Sits directly under the root, with 1 in the fourth position, rather than under a
                ' group. It passes the shared VlastnostiParent object rather than Nothing.
                pridajRiadok("Odbyt po položkách", "Odbyt po položkách", 1471, 1,
                             GetType(TlacakOdbytPoPolozkach), GetType(TlacakSelneRixZGridu), VlastnostiParent, GetType(uPanelGridPrehlady), False, 2, Nothing, eTypStav.Standardny, "Obchodne_odbytPoPolozkach")
            End If

            ' Group 1460 and both SSCC label rows exist only while FenrevelModulyPaletoveSSCC is
            ' visible. The children stay inside this If so they are never added without their
            ' parent.
            If ADE.DajViditelnost("FenrevelModulyPaletoveSSCC") = True Then
                ' The group passes uPanelGrid and SSCC_Palety, the same panel type and last
                ' argument as its two children.
                pridajRiadok("Palety a SSCC", "", 1460, 1,
                             GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGrid), False, 1, Nothing, eTypStav.Ziadny, "SSCC_Palety")

                ' Rows 1461 and 1462 pass identical printing, parameter and panel types and the
                ' same inline AkoZapnutGridove arguments. Within these calls only the label and
                ' the number tell the two layouts apart.
                pridajRiadok("SSCC etikety paliet", "SSCC etikety paliet", 1461, 1460,
                             GetType(TlacakPaletySSCC), GetType(TlacakSelneRixZGridu), New AkoZapnutGridove(eAkeZaznamyGridu.Aky1, True, False), GetType(uPanelGrid), False, 2, GetType(TlacakPaletySSCCparametre), eTypStav.Standardny, "SSCC_Palety")
                pridajRiadok("SSCC etikety paliet – verzia 2 (2× na A4)", "SSCC etikety paliet – verzia 2 (2× na A4)", 1462, 1460,
                             GetType(TlacakPaletySSCC), GetType(TlacakSelneRixZGridu), New AkoZapnutGridove(eAkeZaznamyGridu.Aky1, True, False), GetType(uPanelGrid), False, 2, GetType(TlacakPaletySSCCparametre), eTypStav.Standardny, "SSCC_Palety")

            End If

            ' Group 10 and every report under it pass uPanelGridVI as the panel type and VI as the
            ' last argument. The conditional reports below repeat 10, uPanelGridVI and VI.
            pridajRiadok("Výdaj interný", "", 10, 1,
                         GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVI), False, 1, Nothing, eTypStav.Ziadny, "VI")

            ' Always present under group 10, unlike its siblings, which depend on AZ, the
            ' multiple-positions setting, the FenrevelModulyZapozicky visibility or Welsalio.
            pridajRiadok("Výdajka", "Výdajka", 101, 10,
                         GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVI), False, 2, GetType(TlacakVIparametre), eTypStav.Standardny, "VI")

            ' CType throws InvalidCastException if SpolocneAppDataSelneRix holds another type.
            ' Reading AZ fails if that property is Nothing. The same holds for every cast of this
            ' form below.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).AZ Then
                ' Unlike Výdajka 101, this row passes Nothing as the parameter class and an empty
                ' second label.
                pridajRiadok("Vyskladňovací list", "", 1012, 10,
                             GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVI), False, 2, Nothing, eTypStav.Standardny, "VI")
            End If

            ' Compared with = True, which for a Boolean gives the same result as testing it
            ' directly. The same setting later gates Vyskladňovací list - skladové pozície 1401 in
            ' group 13, so switching it adds or removes a row in both groups.
            If ADE.Nastavenia.Global.FenrevelModulyViacnasobnePozicie = True Then
                pridajRiadok("Výdajka - skladové pozície", "Výdajka - skladové pozície", 1011, 10,
                             GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVI), False, 2, Nothing, eTypStav.Standardny, "VI")
            End If

            ' Visibility here is read through oAplikaciaWin.AplikaciaData, while the SSCC block
            ' asks ADE. Rows 102 and 103 both depend on this one check.
            If oAplikaciaWin.AplikaciaData.DajViditelnost("FenrevelModulyZapozicky") Then
                ' Defaults used when ElneNex is off. At the call, lNazovLista goes in the first
                ' position and lNazovReport in the second. With ElneNex False, row 102 gets
                ' Výdajka - zápožičkový list then Zápožičkový list. With ElneNex True, both
                ' positions get Dodací list zapožičaného tovaru.
                Dim lNazovReport As String = "Zápožičkový list"
                Dim lNazovLista As String = "Výdajka - zápožičkový list"

                ' ElneNex changes only the two labels. Id 102, the printing class and the
                ' parameter class stay the same.
                If oAplikaciaWin.AplikaciaData.SpolocneAppData.ElneNex Then
                    lNazovReport = "Dodací list zapožičaného tovaru"
                    lNazovLista = "Dodací list zapožičaného tovaru"
                End If

                pridajRiadok(lNazovLista, lNazovReport, 102, 10,
                             GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVI), False, 2, GetType(TlacakVIparametre), eTypStav.Standardny, "VI")
                ' Its labels are fixed; ElneNex affects only row 102 above, not this one.
                pridajRiadok("Príjemka - Návratka zapožičaného tovaru", "Návratka zapožičaného tovaru", 103, 10,
                             GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVI), False, 2, GetType(TlacakVIparametre), eTypStav.Standardny, "VI")
            End If

            ' Welsalio adds a matching pair, 1013 and 1031. Both share the printing and parameter
            ' classes of Výdajka 101.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).Welsalio Then
                pridajRiadok("Výdaj požičané,poškodené,šrot", "Výdaj požičané,poškodené,šrot", 1013, 10,
                             GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVI), False, 2, GetType(TlacakVIparametre), eTypStav.Standardny, "VI")
                pridajRiadok("Návratka požičané,poškodené,šrot", "Návratka požičané poškodené šrot", 1031, 10,
                             GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVI), False, 2, GetType(TlacakVIparametre), eTypStav.Standardny, "VI")
            End If

            ' Group 12 and all its reports pass an empty last argument, unlike group 10 (VI) and
            ' group 13 (VE). Every row in this group uses uPanelGridCP.
            pridajRiadok("Cenové ponuky", "", 12, 1,
                         GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridCP), False, 1, Nothing, eTypStav.Ziadny, "")
            ' The language and currency variants follow a fixed numbering: 121 is the base, 1211
            ' foreign currency, 1212 CZ, 1213 EN and 1214 DE. The discount set below mirrors it
            ' with 122 and 1221 to 1224, and swaps TlacakCenPonParametre for
            ' TlacakCenPonZlavyParametre.
            pridajRiadok("Cenová ponuka", "Cenová ponuka", 121, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonParametre), eTypStav.Standardny, "")

            pridajRiadok("Cenová ponuka v zahraničnej mene", "Cenová ponuka v zahraničnej mene", 1211, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonParametre), eTypStav.Standardny, "")

            pridajRiadok("Cenová ponuka CZ", "Cenová ponuka CZ", 1212, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonParametre), eTypStav.Standardny, "")

            pridajRiadok("Cenová ponuka EN", "Cenová ponuka EN", 1213, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonParametre), eTypStav.Standardny, "")
            pridajRiadok("Cenová ponuka DE", "Cenová ponuka DE", 1214, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonParametre), eTypStav.Standardny, "")

            ' This flag is reached by casting oAplikaciaWin.AplikaciaData to AplikaciaData and
            ' then reading SpolocneAppData. That is a different route from the
            ' ADE.SpolocneAppDataSelneRix cast used for AZ. The cast throws InvalidCastException
            ' if the object is not an AplikaciaData. Row 1210 keeps the parameter class of the
            ' plain offers.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Obrefen Then
                pridajRiadok("Cenová ponuka kategorizovaná", "Cenová ponuka kategorizovaná", 1210, 12,
                             GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonParametre), eTypStav.Standardny, "")
            End If

            pridajRiadok("Cenová ponuka s vyčíslením zliav", "Cenová ponuka s vyčíslením zliav", 122, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonZlavyParametre), eTypStav.Standardny, "")

            pridajRiadok("Cenová ponuka s vyčíslením zliav v zahr. mene", "Cenová ponuka s vyčíslením zliav v zahr. mene", 1221, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonZlavyParametre), eTypStav.Standardny, "")

            pridajRiadok("Cenová ponuka s vyčíslením zliav CZ", "Cenová ponuka s vyčíslením zliav CZ", 1222, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonZlavyParametre), eTypStav.Standardny, "")

            pridajRiadok("Cenová ponuka s vyčíslením zliav EN", "Cenová ponuka s vyčíslením zliav EN", 1223, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonZlavyParametre), eTypStav.Standardny, "")
            pridajRiadok("Cenová ponuka s vyčíslením zliav DE", "Cenová ponuka s vyčíslením zliav DE", 1224, 12,
                         GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, GetType(TlacakCenPonZlavyParametre), eTypStav.Standardny, "")

            ' Pulz adds a price list under the offers group, printed by TlacakCenPon with no
            ' parameter class. It is separate from the Cenník group 50 near the end, which uses
            ' TlacakCennikov.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Pulz Then
                pridajRiadok("Cenník", "Cenník", 123, 12,
                             GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Both Alderio rows, 124 and 125, appear together and pass no parameter class.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Alderio Then
                pridajRiadok("Cenová ponuka Alderio", "Cenová ponuka Alderio", 124, 12,
                             GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Kalkulačný list Alderio", "Kalkulačný list Alderio", 125, 12,
                             GetType(TlacakCenPon), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCP), False, 2, Nothing, eTypStav.Standardny, "")
            End If
            ' Group 13 is the largest group. Every report under it passes uPanelGridVe and VE,
            ' including the conditional ones. The Zostavy rozvozu group 45 and the Komíny group 48
            ' further down use the same panel and tag.
            pridajRiadok("Výdaj externý", "", 13, 1,
                         GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 1, Nothing, eTypStav.Ziadny, "VE")


            ' The invoice variants all use TlacakFV with TlacakFVparametre, and only the language
            ' suffix in the label differs. The numbers do not follow label order: 132 base, 135
            ' foreign currency, 146 CZ, 136 EN, 137 DE, 138 HU, 145 RO.
            pridajRiadok("Faktúra", "Faktúra", 132, 13,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakFVparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Faktúra v zahraničnej mene", "Faktúra v zahraničnej mene", 135, 13,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakFVparametre), eTypStav.Standardny, "VE")


            pridajRiadok("Faktúra CZ", "Faktúra CZ", 146, 13,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakFVparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Faktúra EN", "Faktúra EN", 136, 13,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakFVparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Faktúra DE", "Faktúra DE", 137, 13,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakFVparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Faktúra HU", "Faktúra HU", 138, 13,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakFVparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Faktúra RO", "Faktúra RO", 145, 13,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakFVparametre), eTypStav.Standardny, "VE")
            ' Rallevik gates this row and, in a separate If further down, Dodací list zušľachťovák
            ' 1482. Both read the same flag through ADE.SpolocneAppDataSelneRix, so the two rows
            ' appear or disappear together.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).Rallevik Then
                pridajRiadok("Faktúra zušľachťovák", "Faktúra zušľachťovák", 1372, 13,
                             GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If
            ' Always present, but unlike the invoices around it, this row passes no parameter
            ' class.
            pridajRiadok("Penalizačná faktúra", "Penalizačná faktúra", 153, 13,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            ' Row 1600 reuses the invoice printing and parameter classes; only its number and
            ' labels set it apart.
            pridajRiadok("Opravný doklad §25a", "Opravný doklad §25a", 1600, 13,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakFVparametre), eTypStav.Standardny, "VE")

            ' The delivery-note variants use TlacakDL with TlacakDLparametre: 131 base, 147 CZ,
            ' 139 EN, 148 DE, 149 HU. No RO or foreign-currency variant is added here.
            pridajRiadok("Dodací list", "Dodací list", 131, 13,
                         GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakDLparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Dodací list CZ", "Dodací list CZ", 147, 13,
                         GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakDLparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Dodací list EN", "Dodací list EN", 139, 13,
                         GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakDLparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Dodací list DE", "Dodací list DE", 148, 13,
                         GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakDLparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Dodací list HU", "Dodací list HU", 149, 13,
                         GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakDLparametre), eTypStav.Standardny, "VE")
            ' Row 1500 uses its own printing class, TlacakDLKomponenty, and no parameter class.
            pridajRiadok("Tlač komponentov", "Tlač komponentov", 1500, 13,
                        GetType(TlacakDLKomponenty), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            ' A unit of work is opened only to ask whether any document type is flagged
            ' TrvalaObjednavka. Any stops at the first match, and End Using disposes the unit of
            ' work even if the query throws. The query runs against the data store on every call
            ' of this method, so once such a type exists the row appears the next time the list is
            ' filled.
            Using lUnitOfWork As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(ADE)
                'Getting back the result
                Dim lTrvaleObjednavky As Boolean = ((From t As tDokladTyp In New DevExpress.Xpo.XPQuery(Of tDokladTyp)(lUnitOfWork)
                                                     Where t.TrvalaObjednavka Select t).Any)

                ' Row 1310 passes TlacakBaseEmpty as the second printing class and Nothing in the
                ' seventh position, unlike the delivery notes around it. When no document type is
                ' flagged it is not added at all.
                If lTrvaleObjednavky Then
                    pridajRiadok("Dodací list - ihličková tlač",
                              "Dodací list - ihličková tlač",
                              1310,
                              13,
                              GetType(TlacakIhlickovaTlacFenrevel),
                              GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
                End If
            End Using

            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).Rallevik Then
                pridajRiadok("Dodací list zušľachťovák", "Dodací list zušľachťovák", 1482, 13,
                             GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If

            ' Always present and passes no parameter class, so it does not share TlacakDLparametre
            ' with the delivery-note language variants.
            pridajRiadok("Dodací list - Položky objednávok", "Dodací list - Položky objednávok", 1410, 13,
                         GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            ' Row 152 is printed by TlacakFV, the invoice class, not TlacakDL. It depends on
            ' FenrevelModulyVyrCisla visibility read through oAplikaciaWin.
            If oAplikaciaWin.AplikaciaData.DajViditelnost("FenrevelModulyVyrCisla") Then
                pridajRiadok("Záručný list", "Záručný list", 152, 13,
                             GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If
            ' Each of the label rows 1411, 1416 and 1417 has its own flag, read through different
            ' routes. Row 1411 is printed by TlacakVEVY and the other two by TlacakDL. Rows 1411
            ' and 1416 pass an empty second label.
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.Elektrosystemy Then
                pridajRiadok("Štítky s QR kódom", "", 1411, 13,
                             GetType(TlacakVEVY), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.Velvovik Then
                pridajRiadok("Tlač SSCC štítku", "", 1416, 13,
                             GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If
            ' Roofing also gates Tlač štítku 1625 under group 16, so this one flag adds a label
            ' row to two groups.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).Roofing Then
                pridajRiadok("Tlač štítku", "Tlač štítku", 1417, 13,
                             GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If

            ' Passes eTypStav.Ziadny although it is a report row; most report rows pass
            ' Standardny, and group rows pass Ziadny.
            pridajRiadok("Výdaj k zákazke", "Výdaj k zákazke", 150, 13,
                          GetType(TlacakVydajZakazky), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Ziadny, "VE")

            ' Rows 143 and 144 differ only in label and number. Both use TlacakVEVY with
            ' TlacakVEVYparametre, so within these calls the number is what tells the A4 and A5
            ' formats apart.
            pridajRiadok("Výdajka - formát A4 - Na výšku", "", 143, 13,
                         GetType(TlacakVEVY), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakVEVYparametre), eTypStav.Standardny, "VE")
            pridajRiadok("Výdajka - formát A5 - Na šírku", "", 144, 13,
                         GetType(TlacakVEVY), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, GetType(TlacakVEVYparametre), eTypStav.Standardny, "VE")
            ' Exactly one Vyskladňovací list row is added under group 13: 1402 when AZ is set, 140
            ' otherwise. For example, an installation without AZ gets 140, and turning AZ on
            ' replaces it with 1402 rather than adding a second row. Under group 10, AZ instead
            ' adds 1012 next to Výdajka without replacing anything.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).AZ Then
                pridajRiadok("Vyskladňovací list", "", 1402, 13,
                             GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            Else
                pridajRiadok("Vyskladňovací list", "", 140, 13,
                             GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If


            If ADE.Nastavenia.Global.FenrevelModulyViacnasobnePozicie = True Then
                pridajRiadok("Vyskladňovací list - skladové pozície", "", 1401, 13,
                             GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If

            ' Row 141 and its EN variant 15102 share TlacakDL and pass no parameter class.
            pridajRiadok("Potvrdenie o prijatí tovaru", "", 141, 13,
                         GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            pridajRiadok("Potvrdenie o prijatí tovaru EN", "", 15102, 13,
                         GetType(TlacakDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            ' The accounting entry 142 and the invoice book 151 pass TlacakBaseEmpty as the second
            ' printing class, as do the list-style rows after them in this group. Number 142 with
            ' this same label also appears under groups 14, 19 and 33.
            pridajRiadok("Účtovný predpis k FA", "", 142, 13,
                         GetType(TlacakFV), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            pridajRiadok("Kniha faktúr", "", 151, 13,
                         GetType(TlacakKnihaFaktur), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            ' AZ adds a per-user invoice book, 1511, beside 151, printed by
            ' TlacakKnihaFakturPouzivatelia.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).AZ Then
                pridajRiadok("Kniha faktúr - používatelia", "", 1511, 13,
                             GetType(TlacakKnihaFakturPouzivatelia), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If

            ' Rows 154 and 155 share TlacakZoznamPohybovFADL. The same class also prints the four
            ' reports of the Zostavy rozvozu group 45.
            pridajRiadok("Zoznam pohybov FA a DL", "", 154, 13,
                         GetType(TlacakZoznamPohybovFADL), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            pridajRiadok("Objednávky dokladu", "Objednávky dokladu", 155, 13,
                         GetType(TlacakZoznamPohybovFADL), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            pridajRiadok("Obraty s vyčíslením vratných obalov", "", 156, 13,
               GetType(TlacakObratyObalov), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            ' The Intrastat rows come in two mirrored triples: 331, 332 and 333 here under group
            ' 13, and 334, 335 and 336 under group 14. In each triple the XML row passes 10 in the
            ' tenth position with eTypStav.Ziadny, while the two statistics rows pass 2 with
            ' Standardny. All six pass Nothing in the seventh position.
            pridajRiadok("Intrastat XML", "Intrastat XML", 331, 13,
             GetType(TlacakIntrastat), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 10, Nothing, eTypStav.Ziadny, "VE")

            pridajRiadok("Intrastat - Sumárna štatistika pre výdaj", "Intrastat - Sumárna štatistika", 332, 13,
               GetType(TlacakIntrastat), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            pridajRiadok("Intrastat - Položková štatistika pre výdaj", "Intrastat - Položková štatistika", 333, 13,
               GetType(TlacakIntrastat), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            ' The four commission rows 1412 to 1415 share TlacakProvizie and appear only together,
            ' under Dallevio.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Dallevio Then
                pridajRiadok("Provízie - sumárne", "", 1412, 13,
                             GetType(TlacakProvizie), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

                pridajRiadok("Provízie - položkovo", "", 1413, 13,
                             GetType(TlacakProvizie), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

                pridajRiadok("Provízie - doklady", "", 1414, 13,
                             GetType(TlacakProvizie), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

                pridajRiadok("Provízie - firmy", "", 1415, 13,
                             GetType(TlacakProvizie), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")

            End If

            ' The pivot analysis row passes 9 in the tenth position and the dashboard row 10. Both
            ' pass the shared VlastnostiParent and eTypStav.Ziadny, as Analýza produktivity 151 in
            ' group 15 also does.
            pridajRiadok("Analýza dát FA vystavené", "", 133, 13,
                         GetType(TlacakFenrevelZGriduPivotPrehlady), GetType(TlacakBaseEmpty), VlastnostiParent, GetType(uPanelGridVe), False, 9, Nothing, eTypStav.Ziadny, "VE")

            pridajRiadok("Dashboard FA vystavené", "", 134, 13,
                GetType(TlacakSelneRixZGriduDashPrehlady), GetType(TlacakBaseEmpty), VlastnostiParent, GetType(uPanelGridVe), False, 10, Nothing, eTypStav.Ziadny, "VE")

            ' Welbenex adds the statistics row 1311, which passes Nothing in the seventh position.
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.Welbenex Then

                pridajRiadok("Štatistika odbytu", "", 1311, 13,
         GetType(TlacakStatistika), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If


            ' Group 50 and its only report, 501, pass uPanelGridExpediciaSarze and an empty last
            ' argument.
            pridajRiadok("Expedícia", "", 50, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridExpediciaSarze), False, 1, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Expredičný list", "Expredičný list", 501, 50, GetType(TlacakExpedicia), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridExpediciaSarze), False, 2, Nothing, eTypStav.Standardny, "")

            ' Group 14 and every report under it pass uPanelGridPe and PE.
            pridajRiadok("Príjem externý", "", 14, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPe), False, 1, Nothing, eTypStav.Ziadny, "PE")

            ' Rows 341 and 668 share their printing and parameter classes and differ only in label
            ' and number. Row 342 has no parameter class and passes eTypStav.Ziadny.
            pridajRiadok("Dodací list - príjemka", "Dodací list - príjemka", 341, 14, GetType(TlacakPEDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPe), False, 2, GetType(TlacakPEDLparametre), eTypStav.Standardny, "PE")
            pridajRiadok("Dodací list - príjemka s ON", "Dodací list - príjemka s ON", 668, 14, GetType(TlacakPEDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPe), False, 2, GetType(TlacakPEDLparametre), eTypStav.Standardny, "PE")
            pridajRiadok("Zaskladňovací list", "", 342, 14, GetType(TlacakPEDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPe), False, 2, Nothing, eTypStav.Ziadny, "PE")
            ' Here AZ is read through oAplikaciaWin.AplikaciaData cast to AplikaciaData. The AZ
            ' checks for groups 10, 13, 18 and 24 read ADE.SpolocneAppDataSelneRix instead. Rows
            ' 3411 and 3422 both depend on this check.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.AZ Then
                pridajRiadok("Príjemka s obrázkami A-Z", "Príjemka s obrázkami A-Z", 3411, 14, GetType(TlacakPEDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPe), False, 2, Nothing, eTypStav.Standardny, "PE")
                pridajRiadok("Naskladňovací list", "", 3422, 14, GetType(TlacakPEDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPe), False, 2, Nothing, eTypStav.Ziadny, "PE")
            End If
            ' VratJeZapnuty is called on the type, with ADE as its argument, and on its own
            ' decides whether row 3421 is added.
            If TerminalEanAndroidDorraTix.VratJeZapnuty(ADE) Then
                pridajRiadok("Zaskladňovací list pre DORRATIX", "", 3421, 14, GetType(TlacakPEDL), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPe), False, 2, Nothing, eTypStav.Ziadny, "PE")
            End If

            ' These rows repeat report kinds from group 13 under group 14: the accounting entry
            ' 142, and the invoice book, numbered 143 here. Preceňovací protokol 343 is the only
            ' row in this group that passes zPrihlasenieNullToFalse.
            pridajRiadok("Účtovný predpis k FA", "", 142, 14, GetType(TlacakFV), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridPe), False, 2, Nothing, eTypStav.Standardny, "PE")
            pridajRiadok("Kniha faktúr", "", 143, 14, GetType(TlacakKnihaFaktur), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridPe), False, 2, Nothing, eTypStav.Standardny, "PE")
            pridajRiadok("Preceňovací protokol", "", 343, 14, GetType(TlacakPrecProtokol), GetType(TlacakBaseEmpty), zPrihlasenieNullToFalse, GetType(uPanelGridPe), False, 2, Nothing, eTypStav.Standardny, "PE")
            pridajRiadok("Intrastat XML", "Intrastat XML", 334, 14,
             GetType(TlacakIntrastat), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPe), False, 10, Nothing, eTypStav.Ziadny, "PE")

            pridajRiadok("Intrastat - Sumárna štatistika pre príjem", "Intrastat - Sumárna štatistika", 335, 14,
               GetType(TlacakIntrastat), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPe), False, 2, Nothing, eTypStav.Standardny, "PE")

            pridajRiadok("Intrastat - Položková štatistika pre príjem", "Intrastat - Položková štatistika", 336, 14,
               GetType(TlacakIntrastat), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPe), False, 2, Nothing, eTypStav.Standardny, "PE")

            ' Group 15 passes VE as its last argument, while its only report, 151, passes an empty
            ' one. Both use uPanelGridUkolovyListok.
            pridajRiadok("Sledovanie produktivity", "", 15, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUkolovyListok), False, 1, Nothing, eTypStav.Ziadny, "VE")
            pridajRiadok("Analýza produktivity", "", 151, 15, GetType(TlacakFenrevelZGriduPivotPrehlady), GetType(TlacakBaseEmpty), VlastnostiParent, GetType(uPanelGridUkolovyListok), False, 9, Nothing, eTypStav.Ziadny, "")

            ' Group 16 and its rows pass uPanelGridODPFV and an empty last argument.
            pridajRiadok("Objednávky a predfaktúry", "", 16, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridODPFV), False, 1, Nothing, eTypStav.Ziadny, "")

            ' The proforma variants use TlacakODPFV with TlacakPFVparametre: 161 base, 164 foreign
            ' currency, 168 CZ, 166 EN, 167 DE.
            pridajRiadok("Predfaktúra", "Predfaktúra", 161, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakPFVparametre), eTypStav.Standardny, "")
            pridajRiadok("Predfaktúra v zahraničnej mene", "Predfaktúra v zahraničnej mene", 164, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakPFVparametre), eTypStav.Standardny, "")

            pridajRiadok("Predfaktúra CZ", "Predfaktúra CZ", 168, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakPFVparametre), eTypStav.Standardny, "")
            pridajRiadok("Predfaktúra EN", "Predfaktúra EN", 166, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakPFVparametre), eTypStav.Standardny, "")
            pridajRiadok("Predfaktúra DE", "Predfaktúra DE", 167, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakPFVparametre), eTypStav.Standardny, "")

            ' The order confirmations also use TlacakODPFV but switch to TlacakODparametre: 162
            ' base, 1621 CZ, 169 EN, 1623 DE, 1626 HU, 1627 RO. The flag-gated rows 1622, 1625 and
            ' 1624 below keep TlacakODparametre.
            pridajRiadok("Potvrdenie objednávky", "Potvrdenie objednávky", 162, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakODparametre), eTypStav.Standardny, "")
            pridajRiadok("Potvrdenie objednávky CZ", "Potvrdenie objednávky CZ", 1621, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakODparametre), eTypStav.Standardny, "")
            pridajRiadok("Potvrdenie objednávky EN", "Potvrdenie objednávky EN", 169, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakODparametre), eTypStav.Standardny, "")
            pridajRiadok("Potvrdenie objednávky DE", "Potvrdenie objednávky DE", 1623, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakODparametre), eTypStav.Standardny, "")
            pridajRiadok("Potvrdenie objednávky HU", "Potvrdenie objednávky HU", 1626, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakODparametre), eTypStav.Standardny, "")
            pridajRiadok("Potvrdenie objednávky RO", "Potvrdenie objednávky RO", 1627, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakODparametre), eTypStav.Standardny, "")

            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).Jaldebex Then
                pridajRiadok("Prevodka", "Prevodka", 1622, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakODparametre), eTypStav.Standardny, "")
            End If

            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).Roofing Then
                pridajRiadok("Tlač štítku", "Tlač štítku", 1625, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakODparametre), eTypStav.Standardny, "")
            End If
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.ZenvoLor Then
                pridajRiadok("Objednávky - ZenvoLor", "Objednávky - ZenvoLor", 1624, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, GetType(TlacakODparametre), eTypStav.Standardny, "")
            End If

            ' Passes TlacakBaseEmpty as the second printing class and Nothing in the seventh
            ' position. The same class, TlacakNevybObj, prints 177 under group 17 and the two
            ' Melnebex rows.
            pridajRiadok("Tlač nevybavených položiek objednávky", "", 163, 16, GetType(TlacakNevybObj), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridODPFV), False, 2, Nothing, eTypStav.Standardny, "")

            ' Torneria adds row 165, printed by TlacakRozvozObjednavok, a different class from the
            ' TlacakRozvoz rows of group 20.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Torneria Then
                pridajRiadok("Plán rozvozu", "Plán rozvozu", 165, 16, GetType(TlacakRozvozObjednavok), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, Nothing, eTypStav.Standardny, "")
            End If
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.Melnebex Then
                pridajRiadok("Pokrytie objednávok výrobou", "", 1611, 16, GetType(TlacakNevybObj), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridODPFV), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Pokrytie objednávok tovaru", "", 1613, 16, GetType(TlacakNevybObj), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridODPFV), False, 2, Nothing, eTypStav.Standardny, "")
            End If
            ' Always present, printed through TlacakODPFV with no parameter class.
            pridajRiadok("Prehľad objednávok - sumár komponentov", "Prehľad objednávok - sumár komponentov", 1612, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, Nothing, eTypStav.Standardny, "")

            pridajRiadok("Vysporiadanie úhrad predfaktúry", "Vysporiadanie úhrad predfaktúry", 1613, 16, GetType(TlacakODPFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, Nothing, eTypStav.Standardny, "")

            ' Row 1614 and its counterpart 1711 under group 17 share TlacakNevysporiadanychUhrad
            ' and the same second label; only their first labels differ.
            pridajRiadok("Súpis nevysporiadaných úhrad vystavených predfaktúr", "Súpis nevysporiadaných úhrad predfaktúr", 1614, 16, GetType(TlacakNevysporiadanychUhrad), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridODPFV), False, 2, Nothing, eTypStav.Standardny, "")

            ' Group 17 has the same first label as group 16. Only the panel type, uPanelGridOVPFD,
            ' sets the two group rows apart in the call, so a check on the label alone cannot tell
            ' them apart.
            pridajRiadok("Objednávky a predfaktúry", "", 17, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOVPFD), False, 1, Nothing, eTypStav.Ziadny, "")

            ' The order variants use TlacakOVPFD with TlacakOVparametre: 172 base, 174 SK in
            ' another currency, 173 EN, 175 DE.
            pridajRiadok("Objednávka", "Objednávka", 172, 17, GetType(TlacakOVPFD), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridOVPFD), False, 2, GetType(TlacakOVparametre), eTypStav.Standardny, "")
            pridajRiadok("Objednávka SK v cudzej mene", "Objednávka SK v cudzej mene", 174, 17, GetType(TlacakOVPFD), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridOVPFD), False, 2, GetType(TlacakOVparametre), eTypStav.Standardny, "")
            pridajRiadok("Objednávka EN", "Objednávka EN", 173, 17, GetType(TlacakOVPFD), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridOVPFD), False, 2, GetType(TlacakOVparametre), eTypStav.Standardny, "")
            pridajRiadok("Objednávka DE", "Objednávka DE", 175, 17, GetType(TlacakOVPFD), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridOVPFD), False, 2, GetType(TlacakOVparametre), eTypStav.Standardny, "")

            pridajRiadok("Súpis nevysporiadaných úhrad došlých predfaktúr", "Súpis nevysporiadaných úhrad predfaktúr", 1711, 17, GetType(TlacakNevysporiadanychUhrad), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOVPFD), False, 2, Nothing, eTypStav.Standardny, "")

            ' Oil adds row 176, which writes Nothing directly in the seventh position. Since
            ' zglobalNullToTrue is also Nothing, the value is the same as for its neighbours.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Oil Then
                pridajRiadok("Colnica Oznámenie o odbere", "Colnica- Oznámenie o odbere", 176, 17, GetType(TlacakOznamenieOOdbere), GetType(TlacakSelneRixZGridu), Nothing, GetType(uPanelGridOVPFD), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            pridajRiadok("Tlač nevybavených položiek objednávky", "", 177, 17, GetType(TlacakNevybObj), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOVPFD), False, 2, Nothing, eTypStav.Standardny, "")

            ' Group 18 passes 2 in the tenth position, where the other group rows pass 1; Pokladňa
            ' group 100 passes 7.
            pridajRiadok("Rekapitulácia skladu", "", 18, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridRekapitulacia), False, 2, Nothing, eTypStav.Ziadny, "")

            ' Every report in group 18 uses TlacakRekapitulacia, and the rows differ only in label
            ' and number. In source order the numbers are 181, 186, 187, 182, the conditional 188,
            ' 183, 184 and 185.
            pridajRiadok("Rekapitulácia skladu", "", 181, 18, GetType(TlacakRekapitulacia), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRekapitulacia), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Rekapitulácia po skladových kartách", "", 186, 18, GetType(TlacakRekapitulacia), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRekapitulacia), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Rekapitulácia po skladových kartách s ON", "", 187, 18, GetType(TlacakRekapitulacia), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRekapitulacia), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Výdaj po skladových kartách", "", 182, 18, GetType(TlacakRekapitulacia), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRekapitulacia), False, 2, Nothing, eTypStav.Standardny, "")
            ' Needs both AZ and the VidietMarzu right; AndAlso skips the rights lookup when AZ is
            ' off. For example, an AZ user without the right gets the other seven reports of the
            ' group but not 188.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).AZ AndAlso oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then pridajRiadok("Marža po tovarových skupinách", "", 188, 18, GetType(TlacakRekapitulacia), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRekapitulacia), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Výdaj po dokladoch", "", 183, 18, GetType(TlacakRekapitulacia), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRekapitulacia), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Príjem po skladových kartách", "", 184, 18, GetType(TlacakRekapitulacia), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRekapitulacia), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Príjem po dokladoch", "", 185, 18, GetType(TlacakRekapitulacia), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRekapitulacia), False, 2, Nothing, eTypStav.Standardny, "")


            ' Group 19 and its rows pass uPanelGridPDFV and PDFV. The later group 33, with the
            ' same first label, uses uPanelGridPDFD and PDFD.
            pridajRiadok("Preddavky", "", 19, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPDFV), False, 1, Nothing, eTypStav.Ziadny, "PDFV")
            pridajRiadok("Preddavková FA", "Preddavková FA", 191, 19, GetType(TlacakPDF), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPDFV), False, 2, GetType(TlacakPDFVparametre), eTypStav.Standardny, "PDFV")
            pridajRiadok("Preddavková FA v zahraničnej mene", "Preddavková FA v zahraničnej mene", 192, 19, GetType(TlacakPDF), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPDFV), False, 2, GetType(TlacakPDFVparametre), eTypStav.Standardny, "PDFV")
            pridajRiadok("Preddavková FA EN", "Preddavková FA EN", 193, 19, GetType(TlacakPDF), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPDFV), False, 2, GetType(TlacakPDFVparametre), eTypStav.Standardny, "PDFV")
            ' Reuses number 142 and the TlacakFV class of the accounting-entry rows in groups 13
            ' and 14, but passes TlacakSelneRixZGridu as the second class.
            pridajRiadok("Účtovný predpis k PDF", "", 142, 19, GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPDFV), False, 2, Nothing, eTypStav.Standardny, "PDFV")

            ' The three reports of group 20 share TlacakRozvoz and differ only in label and
            ' number: 204, 205 and 206.
            pridajRiadok("Rozvozy", "", 20, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridRozvozy), False, 1, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Rozvoz", "", 204, 20, GetType(TlacakRozvoz), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridRozvozy), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Rozvoz s výpisom DL", "", 205, 20, GetType(TlacakRozvoz), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridRozvozy), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Rozvoz so sumárom položiek", "", 206, 20, GetType(TlacakRozvoz), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridRozvozy), False, 2, Nothing, eTypStav.Standardny, "")

            pridajRiadok("Inventúra", "", 21, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")

            ' Group 21 is added for everyone, but Inventúrny podklad 211 only when the user's
            ' VidietMarzu right equals ePristup.Povoleny. Any other value leaves the group with
            ' Stav skladu 212 alone.
            If oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then
                pridajRiadok("Inventúrny podklad", "Inventúrny podklad", 211, 21, GetType(TlacakInvPodklad), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
            End If
            pridajRiadok("Stav skladu", "", 212, 21, GetType(TlacakInvPodklad), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")

            ' Group 220 passes Nothing as its panel type, and its children use two different
            ' panels. Rows 221 and 223 use uPanelGridVzajomnyZapocet; rows 222, 224, 227 and 228
            ' use uPanelGridJednostrannyZapocet.
            pridajRiadok("Zápočty", "", 220, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Vzájomný zápočet", "", 221, 220, GetType(TlacakVzajomnyZapocet), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVzajomnyZapocet), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Vzájomný zápočet EN", "", 223, 220, GetType(TlacakVzajomnyZapocet), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridVzajomnyZapocet), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Oznámenie o započítaní", "", 222, 220, GetType(TlacakJednostrannyZapocet), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridJednostrannyZapocet), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Oznámenie o započítaní EN", "", 224, 220, GetType(TlacakJednostrannyZapocet), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridJednostrannyZapocet), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Dohoda o započítaní", "", 227, 220, GetType(TlacakJednostrannyZapocet), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridJednostrannyZapocet), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Dohoda o započítaní EN", "", 228, 220, GetType(TlacakJednostrannyZapocet), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridJednostrannyZapocet), False, 2, Nothing, eTypStav.Standardny, "")

            ' Reports 231 and 232 appear here under group 23 with uPanelGridKartaKomis. They
            ' appear again under group 230, with uPanelGridKarta, when
            ' PovolitKomisNaSkladovejKarte is set.
            pridajRiadok("Komis", "", 23, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKartaKomis), False, 1, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Predaj komisného tovaru", "", 231, 23, GetType(TlacakKomisPredaj), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKartaKomis), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Predaj komisného tovaru po skladoch", "", 232, 23, GetType(TlacakKomisPredaj), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKartaKomis), False, 2, Nothing, eTypStav.Standardny, "")
            ' Group 24 and its rows pass uPanelGridPI and PI. Príjemka 241 reuses
            ' TlacakInternyDoklad and TlacakVIparametre from group 10.
            pridajRiadok("Príjem interný", "", 24, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPI), False, 1, Nothing, eTypStav.Ziadny, "PI")
            pridajRiadok("Príjemka", "Príjemka", 241, 24, GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPI), False, 2, GetType(TlacakVIparametre), eTypStav.Standardny, "PI")
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).AZ Then
                pridajRiadok("Naskladňovací list", "", 2411, 24, GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPI), False, 2, Nothing, eTypStav.Standardny, "PI")
            End If

            ' Single-line If: the whole pridajRiadok call is the conditional statement, so without
            ' Pelvino row 242 is not added.
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.Pelvino Then pridajRiadok("Reklamačný protokol", String.Empty, 242, 24, GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPI), False, 2, Nothing, eTypStav.Standardny, "PI")

            ' Brimedor alone gates row 243; the FenrevelModulyZapozicky visibility that controls
            ' 102 and 103 plays no part here.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).Brimedor Then
                pridajRiadok("Zápožičkový list", "Zápožičkový list", 243, 24, GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPI), False, 2, GetType(TlacakVIparametre), eTypStav.Standardny, "PI")
            End If

            ' Like group 21, group 25 is always added, but its only report, 251, needs the
            ' VidietMarzu right. A user without that right gets the group with no reports under
            ' it.
            pridajRiadok("Nepohyblivé zásoby", "", 25, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")

            If oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then pridajRiadok("Nepohyblivé zásoby", "Nepohyblivé zásoby", 251, 25, GetType(TlacakNepohyblivaZasoba), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")


            ' Reports 261 and 262 share TlacakZakazkyZaporneStavy and pass Nothing in the seventh
            ' position.
            pridajRiadok("Zákazky", String.Empty, 26, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridProjekt), False, 1, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Zákazky s nevráteným tovarom", String.Empty, 261, 26, GetType(TlacakZakazkyZaporneStavy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Zákazky so zápornými stavmi", String.Empty, 262, 26, GetType(TlacakZakazkyZaporneStavy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.Standardny, "")

            ' Bilancia 61 sits directly under the root, with 1 in the fourth position, yet it is a
            ' report row: it has its own printing class, 2 in the tenth position and
            ' eTypStav.Ziadny.
            pridajRiadok("Bilancia", String.Empty, 61, 1, GetType(TlacakZakazkyBilancia), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridProjekt), False, 2, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Cenové dopyty", "", 27, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridCD), False, 1, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Cenový dopyt", "Cenový dopyt", 271, 27,
                         GetType(TlacakCenDop), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridCD), False, 2, GetType(TlacakCenDopParametre), eTypStav.Standardny, "")


            ' Group 29 always has Mzdový lístok 291. The Rallevik and Velvorix blocks below add
            ' pairs with the same two labels but different numbers, 292 and 293 versus 294 and
            ' 295. With both flags set, the group lists each of those labels twice.
            pridajRiadok("Mzdy", "", 29, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUkolovyListok), False, 1, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Mzdový lístok", "Mzdový lístok", 291, 29,
                         GetType(TlacakVyroba), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridUkolovyListok), False, 2, Nothing, eTypStav.Standardny, "")

            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Rallevik Then
                pridajRiadok("Mzdový lístok zamestanca", "Mzdový lístok zamestanca", 292, 29,
                       GetType(TlacakMzdovyListok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUkolovyListok), False, 2, Nothing, eTypStav.Standardny, "")

                pridajRiadok("Mzdový lístok sumarizácia", "Mzdový lístok sumarizácia", 293, 29,
                       GetType(TlacakMzdovyListok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUkolovyListok), False, 2, Nothing, eTypStav.Standardny, "")

            End If

            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Velvorix Then

                pridajRiadok("Mzdový lístok zamestanca", "Mzdový lístok zamestanca", 294, 29,
                    GetType(TlacakMzdovyListok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUkolovyListok), False, 2, Nothing, eTypStav.Standardny, "")

                pridajRiadok("Mzdový lístok sumarizácia", "Mzdový lístok sumarizácia", 295, 29,
                    GetType(TlacakMzdovyListok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUkolovyListok), False, 2, Nothing, eTypStav.Standardny, "")

            End If

            ' Rallevik adds its own group, 290, directly under the root together with its single
            ' report, 2901.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Rallevik Then
                pridajRiadok("Skenované úkolové lístky", "", 290, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUkolovyListokSkenovanie), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Úkolové lístky po VP", "Úkolové lístky po VP", 2901, 290,
                          GetType(TlacakMzdovyListok), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridUkolovyListokSkenovanie), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Group 30 always has 305, 301, 310, 311 and 314, and Rallevik, Zalsania and Renvinia
            ' each add more rows. Rows 305, 301, 310, 311 and the Renvinia rows use TlacakVyroba,
            ' while 314 and the Rallevik and Zalsania rows use TlacakVyrobnyPrikaz.
            pridajRiadok("Výroba", "", 30, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVyrobnyPrikaz), False, 1, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Výrobný príkaz", "Výrobný príkaz", 305, 30, GetType(TlacakVyroba), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")

            ' Rallevik adds four rows, 306, 307, 308 and 3051, all with an empty second label.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Rallevik Then
                pridajRiadok("Výrobný príkaz D", String.Empty, 306, 30, GetType(TlacakVyrobnyPrikaz), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Výrobný príkaz F", String.Empty, 307, 30, GetType(TlacakVyrobnyPrikaz), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("VP - Výrobný list, Technologické kroky", String.Empty, 308, 30, GetType(TlacakVyrobnyPrikaz), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")


                pridajRiadok("Nedokončené zaradené VP", String.Empty, 3051, 30, GetType(TlacakVyrobnyPrikaz), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Zalsania is read through ADE.SpolocneAppDataSelneRix, unlike the Rallevik and
            ' Renvinia checks around it.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).Zalsania Then
                pridajRiadok("Výrobný príkaz S", "Výrobný príkaz S", 309, 30, GetType(TlacakVyrobnyPrikaz), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            pridajRiadok("Požiadavka na materiál", "Požiadavka na materiál", 301, 30, GetType(TlacakVyroba), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")

            pridajRiadok("Výrobný príkaz - sprievodka", "Výrobný príkaz - sprievodka", 310, 30, GetType(TlacakVyroba), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Výrobný príkaz - operácie", "Výrobný príkaz - operácie", 311, 30, GetType(TlacakVyroba), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Súpis VP", "Súpis VP", 314, 30, GetType(TlacakVyrobnyPrikaz), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")
            ' Renvinia adds rows 312 and 313, both printed by TlacakVyroba.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Renvinia Then
                pridajRiadok("Výrobný príkaz - štítok", "Výrobný príkaz - štítok", 312, 30, GetType(TlacakVyroba), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Výrobný príkaz - prehľad", "Výrobný príkaz - prehľad", 313, 30, GetType(TlacakVyroba), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVyrobnyPrikaz), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Rallevik adds group 40 with the single report 401, printed by TlacakVykonNorma.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Rallevik Then
                pridajRiadok("Výkonová norma", "", 40, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVykonovaNorma), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Výrobný príkaz", "Výrobný príkaz", 401, 40, GetType(TlacakVykonNorma), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVykonovaNorma), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' The saldo rows need both oTlacakParametreSelneRix and Panel, and AndAlso ensures
            ' Panel.ParentForm is read only when Panel exists. If either is missing, the whole
            ' block, group row included, is skipped.
            If Not oTlacakParametreSelneRix Is Nothing AndAlso Not Panel Is Nothing Then

                pridajRiadok("Saldo konto", "", 30, 1,
                             GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSaldo), False, 1, Nothing, eTypStav.Ziadny, "")


                ' All four labels start empty and are set only by one of the two TypeOf branches.
                ' When ParentForm is neither GridSaldoFD nor GridSaldoFV, the four rows are still
                ' added with empty first labels.
                Dim lNazovReport1 As String = String.Empty
                Dim lNazovReport2 As String = String.Empty
                Dim lNazov1 As String = String.Empty
                Dim lNazov2 As String = String.Empty

                ' The form type picks one of two label sets. For example, under a GridSaldoFV form
                ' row 301 is labelled Nevyrovnané pohľadávky and 304 Odsúhlasenie pohľadávok,
                ' while under GridSaldoFD the same numbers get the záväzky labels. The printing
                ' class and the numbers do not change.
                If TypeOf Panel.ParentForm Is GridSaldoFD Then
                    lNazovReport1 = "Nevyrovnané záväzky"
                    lNazovReport2 = "Nevyrovnané záväzky - Podľa splatnosti"
                    lNazov1 = "Nevyrovnané záväzky - Sumárna štatistika"
                    lNazov2 = "Odsúhlasenie záväzkov"
                ElseIf TypeOf Panel.ParentForm Is GridSaldoFV Then
                    lNazovReport1 = "Nevyrovnané pohľadávky"
                    lNazovReport2 = "Nevyrovnané pohľadávky - Podľa splatnosti"
                    lNazov1 = "Nevyrovnané pohľadávky - Sumárna štatistika"
                    lNazov2 = "Odsúhlasenie pohľadávok"
                End If

                ' All four saldo rows use TlacakPuSaldo with TlacakBaseEmpty and an empty second
                ' label; only the first label and the number, 301 to 304, differ.
                pridajRiadok(lNazovReport1, String.Empty, 301, 30,
                             GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Standardny, "")

                pridajRiadok(lNazovReport2, String.Empty, 302, 30,
                              GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Standardny, "")

                pridajRiadok(lNazov1, String.Empty, 303, 30,
                             GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Standardny, "")

                pridajRiadok(lNazov2, String.Empty, 304, 30,
                             GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Reports 321 and 322 of group 32 share the first label Pohyby; only the second label
            ' and the number tell them apart.
            pridajRiadok("Pohyby", "", 32, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Pohyby", "Pohyby na skladovej karte", 321, 32, GetType(TlacakPohybySkladKarta), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")

            pridajRiadok("Pohyby", "Pohyby EAN, paid_quantity", 322, 32, GetType(TlacakPohybySkladKarta), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")

            ' The same holds for group 11: both reports have Štítky as the first label, and only
            ' the second label shows 38 x 25 or A4.
            pridajRiadok("Štítky", "", 11, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Štítky", "Štítky 38 x 25", 111, 11, GetType(TlacakSklKartyStitky), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Štítky", "Štítky A4", 112, 11, GetType(TlacakSklKartyStitky), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")

            ' CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataSelnerix.
            ' The group 230 rows then never get added.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.PovolitKomisNaSkladovejKarte Then
                pridajRiadok("Komis", "", 230, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Predaj komisného tovaru", "", 231, 230, GetType(TlacakKomisPredaj), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Predaj komisného tovaru po skladoch", "", 232, 230, GetType(TlacakKomisPredaj), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Group 28 and all its rows appear only while FenrevelModulyBRILETOR is set.
            If ADE.Nastavenia.Global.FenrevelModulyBRILETOR Then
                pridajRiadok("Spotrebiteľské balenie liehu", "", 28, 1,
                       GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")

                pridajRiadok("Doklady a EANy", "Doklady a EANy", 281, 28,
                             GetType(TlacakBRILETOR), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("EANy a organizácie", "EANy a organizácie", 282, 28,
                             GetType(TlacakBRILETOR), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Organizácie a doklady", "Organizácie a doklady", 283, 28,
                             GetType(TlacakBRILETOR), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Zostatky na kartách", "Zostatky na kartách", 284, 28,
                             GetType(TlacakBRILETOR), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                ' Rows 286 to 289 switch to TlacakKarta and pass Nothing directly in the seventh
                ' position. Rows 281 to 284 use TlacakBRILETOR with zglobalNullToTrue, which is
                ' also Nothing.
                pridajRiadok("Stav zásob liehu v BRILETOR", "Stav zásob liehu v BRILETOR", 286, 28,
                             GetType(TlacakKarta), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Skladové prehľady BRILETOR", "Skladové prehľady BRILETOR", 287, 28,
                             GetType(TlacakKarta), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Záznam o príjme a výdaji BRILETOR", "Záznam o príjme a výdaji BRILETOR", 288, 28,
                             GetType(TlacakKarta), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Obraty, stav skladu a LA", "Obraty, stav skladu a LA", 289, 28,
                             GetType(TlacakKarta), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                ' The XML row needs both the FenrevelModulyBRILETOR setting and the ModFenrevelBRILETOR licence flag.
                ' The other rows of group 28 need only the setting.
                If CType(ADE.Licencie, tLicencieBase).ModFenrevelBRILETOR Then
                    pridajRiadok("XML pre Colnú správu", "XML pre Colnú správu", 285, 28,
                             GetType(TlacakBRILETOR), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
                End If

            End If

            ' Group 33 has the same first label as group 19, with uPanelGridPDFD and PDFD, and
            ' holds only the accounting entry 142.
            pridajRiadok("Preddavky", "", 33, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPDFD), False, 1, Nothing, eTypStav.Ziadny, "PDFD")
            pridajRiadok("Účtovný predpis k PDF", "", 142, 33, GetType(TlacakFV), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPDFD), False, 2, Nothing, eTypStav.Standardny, "PDFD")

            ' Group 35 passes an empty last argument, while its report 350 passes FIFO.
            pridajRiadok("Prehľady Fifo", "", 35, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPrehladSumareFifoWelbenex), False, 1, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Prehľady Fifo pohyby", "", 350, 35, GetType(TlacakFifoWelbenex), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPrehladSumareFifoWelbenex), False, 2, Nothing, eTypStav.Standardny, "FIFO")

            ' Report 360 of group 36 uses the label Preceňovací protokol, like 343 in group 14,
            ' but is printed by TlacakHistoriaCien.
            pridajRiadok("História cien", "", 36, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridHistoriaCeny), False, 1, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Preceňovací protokol", String.Empty, 360, 36, GetType(TlacakHistoriaCien), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridHistoriaCeny), False, 2, Nothing, eTypStav.Standardny, "")

            ' Rallevik adds group 37 and report 370, the second row that passes
            ' zPrihlasenieNullToFalse.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Rallevik Then
                pridajRiadok("Komponenty", String.Empty, 37, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")

                pridajRiadok("Komponenty", String.Empty, 370, 37,
                             GetType(TlacakKarta), GetType(TlacakSelneRixZGridu), zPrihlasenieNullToFalse, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Group 38 repeats the first label of group 10 but uses uPanelGridDoklVyrobPrikazu.
            ' Its report 380 has no parameter class and an empty last argument.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Rallevik Then
                pridajRiadok("Výdaj interný", "", 38, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDoklVyrobPrikazu), False, 1, Nothing, eTypStav.Ziadny, "")

                pridajRiadok("Výdajka E", "Výdajka E", 380, 38,
                             GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridDoklVyrobPrikazu), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Group 39 and its three TlacakRozpadZaistenosti reports, 390, 391 and 392, are added
            ' without any flag check.
            pridajRiadok("Rozpad zaistenosti", "", 39, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridRallevikPlanVyrobRozpad), False, 1, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Rozpis zaistenosti metariálu podľa plánu", "Rozpis zaistenosti metariálu podľa plánu", 390, 39, GetType(TlacakRozpadZaistenosti), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRallevikPlanVyrobRozpad), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Spočítaná potreba materiálu", "Spočítaná potreba materiálu", 391, 39, GetType(TlacakRozpadZaistenosti), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRallevikPlanVyrobRozpad), False, 2, Nothing, eTypStav.Standardny, "")
            pridajRiadok("Spočítaná potreba materiálu - rozpis", "Spočítaná potreba materiálu - rozpis", 392, 39, GetType(TlacakRozpadZaistenosti), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRallevikPlanVyrobRozpad), False, 2, Nothing, eTypStav.Standardny, "")

            ' Rallevik adds another Komponenty pair, 40 and 400, which use
            ' uPanelGridKartaKomponent rather than the uPanelGridKarta used by 37 and 370.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Rallevik Then
                pridajRiadok("Komponenty", String.Empty, 40, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKartaKomponent), False, 1, Nothing, eTypStav.Ziadny, "")

                pridajRiadok("Komponenty", String.Empty, 400, 40,
                             GetType(TlacakKarta), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKartaKomponent), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Group 41 and its report 411 are unconditional.
            pridajRiadok("Skladové pozície", String.Empty, 41, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSkladovaPozicia), False, 1, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Skladové pozície", String.Empty, 411, 41,
                            GetType(TlacakSkladovaPozicia), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridSkladovaPozicia), False, 2, Nothing, eTypStav.Standardny, "")

            ' Duty adds group 42 and report 420; both carry the same text in both label positions.
            If CType(ADE.SpolocneAppDataSelneRix, SpolocneAppData).Duty Then
                pridajRiadok("Mesačný výkaz k spotrebnej dani", "Mesačný výkaz k spotrebnej dani", 42, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Mesačný výkaz k spotrebnej dani", "Mesačný výkaz k spotrebnej dani", 420, 42, GetType(TlacakKarta), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Rallevik adds group 43 and report 430, which use uPanelGridKarta and are printed by
            ' TlacakKarta with Nothing in the seventh position.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaData).SpolocneAppData.Rallevik Then
                pridajRiadok("Provízie", "Provízie", 43, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Provízie", "Provízie", 430, 43, GetType(TlacakKarta), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Kalkulácie jedál is gated by a module setting on ADE.Nastavenia.Global, not by a
            ' SpolocneAppData flag.
            If ADE.Nastavenia.Global.FenrevelModulyKalkulaciaJedal Then
                pridajRiadok("Kalkulácie jedál", "Kalkulácie jedál", 44, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Kalkulácie jedál", "Kalkulácie jedál", 444, 44, GetType(TlacakKarta), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' FenrevelModulyRozvozy adds group 45 with four reports that use uPanelGridVe and VE.
            ' Rows 451 and 453 share the first label Zadanie do výroby and differ in the second.
            If ADE.Nastavenia.Global.FenrevelModulyRozvozy Then
                pridajRiadok("Zostavy rozvozu", "Zostavy rozvozu", 45, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridVe), False, 1, Nothing, eTypStav.Ziadny, "VE")
                pridajRiadok("Zadanie do výroby", "Zadanie do výroby", 451, 45, GetType(TlacakZoznamPohybovFADL), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
                pridajRiadok("Rozvoz po linkách", "Rozvoz po linkách", 452, 45, GetType(TlacakZoznamPohybovFADL), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
                pridajRiadok("Zadanie do výroby", "Rozvoz po linkách sumárne", 453, 45, GetType(TlacakZoznamPohybovFADL), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
                pridajRiadok("Zoznam DL za príslušný rozvoz", "Zoznam DL za príslušný rozvoz", 450, 45, GetType(TlacakZoznamPohybovFADL), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If

            ' Unlike most groups, this group row passes TlacakSelneRixZGridu as its second class
            ' and zglobalNullToTrue rather than Nothing. Both the group and its report 501 pass
            ' eTypStav.Ziadny.
            pridajRiadok("Cenník", String.Empty, 50, 1, GetType(TlacakBaseEmpty), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelCennik), False, 1, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Cenník", String.Empty, 501, 50, GetType(TlacakCennikov), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelCennik), False, 2, Nothing, eTypStav.Ziadny, "")
            ' This casts ADE itself to AplikaciaData, not ADE.SpolocneAppDataSelneRix as the
            ' blocks above do. CType throws InvalidCastException if ADE is of another type.
            If CType(ADE, AplikaciaData).SpolocneAppData.Quatavia Then
                pridajRiadok("Cenník podľa tovarových skupín", String.Empty, 502, 50, GetType(TlacakCennikov), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelCennik), False, 2, Nothing, eTypStav.Ziadny, "")
            End If

            ' Group 100 passes 7 in the tenth position. Its two reports, 110 and 115, share
            ' TlacakPokladnicnyDoklad and the shared VlastnostiParent, and differ only in label
            ' and number.
            pridajRiadok("Pokladňa", String.Empty, 100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSaldoPol), False, 7, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Pokladničný doklad", String.Empty, 110, 100,
                         GetType(TlacakPokladnicnyDoklad), GetType(TlacakBaseEmpty), VlastnostiParent, GetType(uPanelGridSaldoPol), False, 2, Nothing, eTypStav.Standardny, "")

            pridajRiadok("Pokladničný doklad v cudzej mene", String.Empty, 115, 100,
                          GetType(TlacakPokladnicnyDoklad), GetType(TlacakBaseEmpty), VlastnostiParent, GetType(uPanelGridSaldoPol), False, 2, Nothing, eTypStav.Standardny, "")

            ' Quatavia adds two groups at once: 47, using uPanelGridODPFV, with reports 471 and
            ' 472; and 48, using uPanelGridVe with VE, with reports 481 and 482. All four reports
            ' use TlacakObjednavkaKominov.
            If CType(ADE, AplikaciaData).SpolocneAppData.Quatavia Then
                pridajRiadok("Komíny", String.Empty, 47, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 1, Nothing, eTypStav.Ziadny, "")

                pridajRiadok("Objednávka komínov", String.Empty, 471, 47,
                             GetType(TlacakObjednavkaKominov), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Cenová ponuka komínov", String.Empty, 472, 47,
                             GetType(TlacakObjednavkaKominov), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridODPFV), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Komíny", String.Empty, 48, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 1, Nothing, eTypStav.Ziadny, "VE")

                pridajRiadok("Faktúra komínov", String.Empty, 481, 48,
                             GetType(TlacakObjednavkaKominov), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
                pridajRiadok("Dodací list komínov", String.Empty, 482, 48,
                             GetType(TlacakObjednavkaKominov), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridVe), False, 2, Nothing, eTypStav.Standardny, "VE")
            End If

            ' Group 60 is always added. Its report 1501 passes Vahy as the last argument, while
            ' the group passes an empty one.
            pridajRiadok("Položky dokladov", "", 60, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridPolFS), False, 1, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Štítok", "", 1501, 60, GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPolFS), False, 2, Nothing, eTypStav.Standardny, "Vahy")
            ' Rows 555 and 556 build their own AkoZapnutGridove with the same arguments as the
            ' SSCC rows, share TlacakObalyParametre and pass eTypStav.Ziadny. They differ in the
            ' tenth argument: 2 for 555 and 4 for the CSV row 556, the same 4 that DSN PDF 852
            ' uses.
            pridajRiadok("Zálohované jednorazové obaly", "Zálohované jednorazové obaly", 555, 60,
                         GetType(TlacakFV), GetType(TlacakSelneRixZGridu), New AkoZapnutGridove(eAkeZaznamyGridu.Aky1, True, False), GetType(uPanelGridPolFS), False, 2, GetType(TlacakObalyParametre), eTypStav.Ziadny, "")
            pridajRiadok("Zálohované jednorazové obaly – CSV", "Zálohované jednorazové obaly – CSV", 556, 60,
                        GetType(TlacakFV), GetType(TlacakSelneRixZGridu), New AkoZapnutGridove(eAkeZaznamyGridu.Aky1, True, False), GetType(uPanelGridPolFS), False, 4, GetType(TlacakObalyParametre), eTypStav.Ziadny, "")

            ' Zalletec adds group 70, a second Položky dokladov group, which uses uPanelGridPol
            ' instead of uPanelGridPolFS.
            If CType(ADE, AplikaciaData).SpolocneAppData.Zalletec Then
                pridajRiadok("Položky dokladov", "", 70, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridPol), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Štítok", "", 701, 70, GetType(TlacakInternyDoklad), GetType(TlacakSelneRixZGridu), zglobalNullToTrue, GetType(uPanelGridPol), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' VeldeTro adds group 80 with its one report, 801, printed by TlacakPlanVyrobyBJ.
            If CType(ADE, AplikaciaData).SpolocneAppData.VeldeTro Then
                pridajRiadok("Tlač plán výroby", "", 80, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridbjPlanVyrobyPanel), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Krabicový dodací list", "", 801, 80, GetType(TlacakPlanVyrobyBJ), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridbjPlanVyrobyPanel), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Rallevik adds group 81 with report 810, printed by TlacakRallevikPlanovanieVyroby.
            If CType(ADE, AplikaciaData).SpolocneAppData.Rallevik Then
                pridajRiadok("Plán výroby", "", 81, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridRallevikPlanVyroby), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Plánované kapacity výrobných operácií", "", 810, 81, GetType(TlacakRallevikPlanovanieVyroby), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridRallevikPlanVyroby), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' Group 82 and its report 820 are unconditional and use uPanelGridDeleniePol.
            pridajRiadok("Štítky", "", 82, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDeleniePol), False, 1, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Štítok balíka", "", 820, 82, GetType(TlacakVyroba), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridDeleniePol), False, 2, Nothing, eTypStav.Standardny, "")

            If CType(ADE, AplikaciaData).SpolocneAppData.LorreRex Then
                pridajRiadok("Delenie", "", 83, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDelenie), False, 1, Nothing, eTypStav.Ziadny, "")
                ' Row 830 reverses the usual order of the two printing-class positions:
                ' TlacakBaseEmpty comes first and TlacakDelenie second. It is the only row whose
                ' second position holds a class other than TlacakSelneRixZGridu or
                ' TlacakBaseEmpty.
                pridajRiadok("Delenie", "", 830, 83, GetType(TlacakBaseEmpty), GetType(TlacakDelenie), zglobalNullToTrue, GetType(uPanelGridDelenie), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' AZ adds the same pair of rows, 84 and 840 printed by TlacakKatalog, twice: once with
            ' uPanelGridKatalog and once with uPanelGridKarta. The two pairs differ only in the
            ' panel type.
            If CType(ADE, AplikaciaData).SpolocneAppData.AZ Then
                pridajRiadok("Preceňovací protokol", "", 84, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKatalog), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Preceňovací protokol", "Preceňovací protokol", 840, 84,
                             GetType(TlacakKatalog), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKatalog), False, 2, Nothing, eTypStav.Standardny, "")
                pridajRiadok("Preceňovací protokol", "", 84, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKarta), False, 1, Nothing, eTypStav.Ziadny, "")
                pridajRiadok("Preceňovací protokol", "Preceňovací protokol", 840, 84,
                             GetType(TlacakKatalog), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(uPanelGridKarta), False, 2, Nothing, eTypStav.Standardny, "")
            End If

            ' The DSN rows pass GridPrehladDSN and GridDanovePriznanieDSN in the panel-type
            ' position, and every one of them passes eTypStav.Ziadny.
            pridajRiadok("Prehľady DSN", "", 84, 1,
                         GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(GridPrehladDSN), False, 1, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Výdaj", "Výdaj", 841, 84,
                         GetType(TlacakDSNPohyb), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(GridPrehladDSN), False, 2, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Príjem", "Príjem", 842, 84,
                         GetType(TlacakDSNPohyb), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(GridPrehladDSN), False, 2, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Sumár", "Sumár", 843, 84,
                         GetType(TlacakDSNSumar), GetType(TlacakBaseEmpty), zglobalNullToTrue, GetType(GridPrehladDSN), False, 2, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("DSN", "", 85, 1,
                         GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(GridDanovePriznanieDSN), False, 1, Nothing, eTypStav.Ziadny, "")
            ' DSN XML passes 7 and DSN PDF passes 4 in the tenth position. Elsewhere, 7 appears
            ' only for Pokladňa group 100 and 4 only for the CSV row 556.
            pridajRiadok("DSN XML", "DSN XML", 851, 85,
                         GetType(TlacakDSNXml), GetType(TlacakBaseEmpty), Nothing, GetType(GridDanovePriznanieDSN), False, 7, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("DSN PDF", "DSN PDF", 852, 85,
                         GetType(TlacakDSNPdf), GetType(TlacakBaseEmpty), Nothing, GetType(GridDanovePriznanieDSN), False, 4, Nothing, eTypStav.Ziadny, "")

            ' Called last, after every conditional block has run, so the base implementation runs
            ' only once every row above has been added.
            MyBase.NaplnZoznam()

        End Sub

    End Class

End Namespace
