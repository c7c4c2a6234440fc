' Reads 20-character IDs and builds short activation (AK) and update (UP) codes, using fixed
' character reorderings plus Matematicke.Hash as a check value. IDDekoduj removes dashes, undoes
' the ID reordering with IDOdkoduj and accepts the ID only when its last three characters equal
' the hash of the first seventeen. It then splits the ID into fields and turns each set bit of a
' base-36 bitmask into a module record, which ModulHladaj finds in the ZoznamModulovVsetky
' catalogue. AKGeneruj and UPGeneruj build a plain string and pass it through AKZakoduj or
' UPZakoduj. One application letter links the parts: KodAplikacie maps a short name to a letter,
' and AplikaciaNazov and AplikaciaNazovCely map a letter back to a name.
Imports ObneDor.Fw.Base

''' <summary>
''' Trieda na generovanie a overovanie AK
''' </summary>
Public Class VfpOchrana
    ''' <summary>
    ''' Holds the fields that IDDekoduj reads out of a valid ID. It is filled only after the hash
    ''' check passes.
    ''' </summary>
    Public Structure IDInfo
        Public App As String
        Public AppKod As Char
        ''' <summary>
        ''' Grows by one element for each set bit in the bitmask. It stays Nothing when no bit is
        ''' set.
        ''' </summary>
        Public Moduly() As Modul
        Public FirmaDisk As Char
        Public FirmaCislo As String
        Public FirmaDiskCislo As String
        Public HashICO As String
        Public HashSNDisk As String
    End Structure
    ''' <summary>
    ''' One row of the module catalogue. Within an application, pc is the 1-based bit position that
    ''' IDDekoduj uses to look the module up.
    ''' </summary>
    Public Structure Modul
        Public app As String
        Public pc As Integer
        Public pc_i As Integer
        Public popis As String
        Public zapnuty As Boolean
        Public modul As String
        Public uroven As Integer
    End Structure
    ''' <summary>
    ''' Sizes the array in ZoznamModulovVsetky, so it must match the number of rows filled there
    ''' (r(0) to r(26)).
    ''' </summary>
    Const PocetModulovCelkom As Integer = 27

    ''' <summary>
    ''' Funkcia na dekodovanie ID
    ''' </summary>
    ''' <param name="ID">Odkódované ID 20 znakov</param>
    ''' <param name="IDI">Predané ID</param>
    Public Shared Function IDDekoduj(ID As String, ByRef IDI As IDInfo) As Boolean
        Dim bin As String
        Dim i As Integer = 0

        ' Dashes are removed first, so a grouped ID is accepted as long as 20 characters remain.
        Dim Preklad As String = Retazce.ChrTran(ID, "-", "")
        If (Preklad.Length <> 20) Then Return False
        ' IDOdkoduj reads positions 0 to 19, which the length check above guarantees.
        Preklad = IDOdkoduj(Preklad)
        ' The first 17 characters carry the data and the remaining three must equal their hash. On
        ' failure IDI is left untouched.
        If (Preklad.Substring(17) <> Matematicke.Hash(Left(Preklad, 17))) Then Return False

        ' Layout after reordering: 0 is the app letter, 1 to 7 the module bitmask, 8 the disk
        ' letter, 9 to 10 the company number, 11 to 13 and 14 to 16 two stored hashes, 17 to 19
        ' the check value.
        IDI.AppKod = Preklad.Substring(0, 1)
        IDI.App = AplikaciaNazovCely(IDI.AppKod)
        IDI.FirmaDisk = Preklad.Substring(8, 1)
        IDI.FirmaCislo = Matematicke.B362DEC(Preklad.Substring(9, 2)).ToString
        ' For example, disk "C" and number 7 give "C007". PadLeft never shortens, so a four-digit
        ' number stays as it is.
        IDI.FirmaDiskCislo = IDI.FirmaDisk + IDI.FirmaCislo.PadLeft(3, "0")
        IDI.HashICO = Preklad.Substring(11, 3)
        IDI.HashSNDisk = Preklad.Substring(14, 3)
        ' The seven base-36 characters become a binary string padded on the left to 36 digits. The
        ' loop reads the digits left to right.
        bin = Matematicke.B362BIN(Preklad.Substring(1, 7)).PadLeft(36, "0")
        ' Digit o maps to catalogue position pc = o + 1, so the leftmost digit selects module 1.
        For o As Integer = 0 To 35
            If (bin.Substring(o, 1) = "1") Then
                ReDim Preserve IDI.Moduly(i)
                ' If the app has no row with this pc (for example "pam" or "ism", which have no
                ' rows), ModulHladaj returns an empty Modul, and that still takes up a slot.
                IDI.Moduly(i) = ModulHladaj(AplikaciaNazov(IDI.AppKod), o + 1)
                i += 1
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Reorders the 20 characters in a fixed order that uses each index 0 to 19 exactly once. For
    ''' example, output character 0 is input character 15. Input shorter than 20 characters throws.
    ''' </summary>
    Private Shared Function IDOdkoduj(ID As String) As String
        Dim odkodenie As String = ""
        odkodenie = odkodenie + ID.Substring(15, 1)
        odkodenie = odkodenie + ID.Substring(11, 1)
        odkodenie = odkodenie + ID.Substring(19, 1)
        odkodenie = odkodenie + ID.Substring(16, 1)
        odkodenie = odkodenie + ID.Substring(8, 1)
        odkodenie = odkodenie + ID.Substring(2, 1)
        odkodenie = odkodenie + ID.Substring(1, 1)
        odkodenie = odkodenie + ID.Substring(4, 1)
        odkodenie = odkodenie + ID.Substring(6, 1)
        odkodenie = odkodenie + ID.Substring(0, 1)
        odkodenie = odkodenie + ID.Substring(3, 1)
        odkodenie = odkodenie + ID.Substring(5, 1)
        odkodenie = odkodenie + ID.Substring(18, 1)
        odkodenie = odkodenie + ID.Substring(17, 1)
        odkodenie = odkodenie + ID.Substring(12, 1)
        odkodenie = odkodenie + ID.Substring(9, 1)
        odkodenie = odkodenie + ID.Substring(14, 1)
        odkodenie = odkodenie + ID.Substring(7, 1)
        odkodenie = odkodenie + ID.Substring(10, 1)
        odkodenie = odkodenie + ID.Substring(13, 1)
        Return odkodenie
    End Function

    ''' <summary>
    ''' Generovanie číselného kódu pre aktivovanie dongla
    ''' </summary>
    ''' <param name="ID">ID 20 znakov</param>
    ''' <param name="PocetLAN">Počet pracovných staníc v sieti</param>
    ''' <param name="VsetkyUP">Pri aktivácií na roky 2006 a vyšších spojene s UP je potrebné zaškrtnúť, predchádza "zabitiu ostrého disku".</param>
    Public Shared Function AKGeneruj(ID As String, PocetLAN As Integer, VsetkyUP As Boolean) As String
        ' Dashes are removed here, but the length is not checked. Every character of the ID goes
        ' into the hash.
        Dim Preklad As String = ID.Replace("-", "")
        Dim Pomocna As String = ""
        Dim hash As String

        ' Two base-36 digits for the workstation count, for example 5 gives "05".
        Pomocna = Pomocna + Matematicke.DEC2B36(PocetLAN).PadLeft(2, "0")
        Pomocna = Pomocna + CType(IIf(VsetkyUP, "1", "0"), String)
        ' Hashing the ID together with the parameters ties the resulting code to this one ID.
        hash = Matematicke.Hash(Preklad + Pomocna)
        Pomocna = Pomocna + hash

        ' AKZakoduj keeps only positions 0 to 5, so the result holds the three parameter
        ' characters and the first three hash characters.
        Return AKZakoduj(Pomocna)
    End Function

    ''' <summary>
    ''' Returns input positions 3, 5, 1, 2, 0, 4 in that order. It needs at least six characters.
    ''' </summary>
    Private Shared Function AKZakoduj(AK As String) As String
        Dim zakodene As String = ""
        zakodene = zakodene + AK.Substring(3, 1)
        zakodene = zakodene + AK.Substring(5, 1)
        zakodene = zakodene + AK.Substring(1, 1)
        zakodene = zakodene + AK.Substring(2, 1)
        zakodene = zakodene + AK.Substring(0, 1)
        zakodene = zakodene + AK.Substring(4, 1)
        Return zakodene
    End Function

    ''' <summary>
    '''  Generovanie číselného kódu pre zapnutie UP v SW ochranách
    ''' </summary>
    ''' <param name="ICO">Identifikačné číslo firmy</param>
    ''' <param name="Rok">Rok dátumu, na ktorý sa UP vygeneruje</param>
    ''' <param name="Aplikacia">Názov aplikácia (pu, oasis, ju, pam, ism, shop)</param>
    ''' <returns></returns>
    Public Shared Function UPGeneruj(ICO As String, Rok As Integer, Aplikacia As String) As String
        ' Layout is the ICO hash, then one year character, then the app letter, then one check
        ' character. When Hash returns three characters this fills exactly the six positions that
        ' UPZakoduj reads.
        Dim Preklad As String = ""
        Preklad = Preklad + Matematicke.Hash(ICO)
        Preklad = Preklad + Chr(Rok - 1935)
        ' An unknown application name gives "X", so it still produces a code.
        Preklad = Preklad + KodAplikacie(Aplikacia)
        ' The check character is the first character of the hash of everything built so far.
        Preklad = Preklad + Left(Matematicke.Hash(Preklad), 1)
        Return UPZakoduj(Preklad)
    End Function


    ''' <summary>
    ''' Returns input positions 4, 3, 0, 2, 5, 1 in that order. Anything past position 5 is dropped.
    ''' </summary>
    Private Shared Function UPZakoduj(UP As String) As String
        Dim zakodene As String = ""
        zakodene = zakodene + UP.Substring(4, 1)
        zakodene = zakodene + UP.Substring(3, 1)
        zakodene = zakodene + UP.Substring(0, 1)
        zakodene = zakodene + UP.Substring(2, 1)
        zakodene = zakodene + UP.Substring(5, 1)
        zakodene = zakodene + UP.Substring(1, 1)
        Return zakodene
    End Function

    ''' <summary>
    ''' Builds a new array on every read. ModulHladaj reads it once per lookup, so IDDekoduj
    ''' rebuilds it once per set bit.
    ''' </summary>
    Public Shared ReadOnly Property ZoznamModulovVsetky() As Modul()
        Get
            ' pc counts from 1 within each app. pc_i numbers only the add-on modules (uroven 1),
            ' and the base editions have 0.
            Dim r(PocetModulovCelkom - 1) As Modul
            r(0) = ModulyPridajZaznam("shop", 1, 0, "STANDARD", True, "STANDARD", 0)
            r(1) = ModulyPridajZaznam("shop", 2, 1, "Fiškálny modul FM20", False, "FM_20", 1)
            r(2) = ModulyPridajZaznam("shop", 3, 2, "Fiškálny modul FM40", True, "FM_40", 1)
            r(3) = ModulyPridajZaznam("ju", 1, 0, "STANDARD", True, "STANDARD", 0)
            r(4) = ModulyPridajZaznam("ju", 2, 0, "PREMIUM", False, "PREMIUM", 0)
            r(5) = ModulyPridajZaznam("pu", 1, 0, "MINI", True, "MINI", 0)
            r(6) = ModulyPridajZaznam("pu", 2, 0, "BASIC", False, "BASIC", 0)
            r(7) = ModulyPridajZaznam("pu", 3, 0, "STANDARD", False, "STANDARD", 0)
            r(8) = ModulyPridajZaznam("pu", 4, 0, "PREMIUM", False, "PREMIUM", 0)
            r(9) = ModulyPridajZaznam("oasis", 1, 0, "MINI FA", False, "MINI_FA", 0)
            r(10) = ModulyPridajZaznam("oasis", 2, 0, "MINI", True, "MINI", 0)
            r(11) = ModulyPridajZaznam("oasis", 3, 0, "BASIC", False, "BASIC", 0)
            r(12) = ModulyPridajZaznam("oasis", 4, 0, "STANDARD", False, "STANDARD", 0)
            r(13) = ModulyPridajZaznam("oasis", 5, 0, "PREMIUM", False, "PREMIUM", 0)
            r(14) = ModulyPridajZaznam("oasis", 6, 1, "Evidencia obalov", False, "EV_OBALOV", 1)
            r(15) = ModulyPridajZaznam("oasis", 7, 2, "Výrobné čísla", False, "VYR_CIS", 1)
            r(16) = ModulyPridajZaznam("oasis", 8, 3, "Evidencia zápožičiek", False, "EV_ZAPOZICIE", 1)
            r(17) = ModulyPridajZaznam("oasis", 9, 4, "Prepojenie na registračnú pokladňu", False, "REG_POKLADNA", 1)
            r(18) = ModulyPridajZaznam("oasis", 10, 5, "Individuálne odberateľské cenníky", False, "IND_ODB_CENN", 1)
            r(19) = ModulyPridajZaznam("oasis", 11, 6, "Tlač etikiet EAN", False, "TLAC_EAN", 1)
            r(20) = ModulyPridajZaznam("oasis", 12, 7, "Externý modul AEI - export - import", False, "AEI", 1)
            r(21) = ModulyPridajZaznam("oasis", 13, 8, "Hlásenie BRILETOR", False, "HLASENIE_BRILETOR", 1)
            r(22) = ModulyPridajZaznam("oasis", 14, 9, "Kalkulácia jedál", False, "KALKULACIA_J", 1)
            r(23) = ModulyPridajZaznam("oasis", 15, 10, "Výroba", False, "VYROBA", 1)
            r(24) = ModulyPridajZaznam("oasis", 16, 11, "SunLINE", False, "SUNLINE", 1)
            r(25) = ModulyPridajZaznam("oasis", 17, 12, "Servis", False, "SERVIS", 1)
            r(26) = ModulyPridajZaznam("oasis", 18, 13, "Colný sklad", False, "COLNY_SKLAD", 1)
            Return r
        End Get
    End Property


    Private Shared Function ModulyPridajZaznam(app As String, pc As Integer, pc_i As Integer, popis As String, zapnuty As Boolean, modul As String, uroven As Integer) As Modul
        Return New Modul() With {
            .app = app,
            .pc = pc,
            .pc_i = pc_i,
            .popis = popis,
            .zapnuty = zapnuty,
            .modul = modul,
            .uroven = uroven
        }
    End Function

    ''' <summary>
    ''' Returns the first row whose app and pc both match. If none matches it returns a default
    ''' Modul with Nothing strings and zero numbers.
    ''' </summary>
    Private Shared Function ModulHladaj(app As String, pc As Integer) As Modul
        Dim r As New Modul()
        For Each Z As Modul In ZoznamModulovVsetky
            If Z.app = app And Z.pc = pc Then
                r = Z
                Exit For
            End If
        Next
        Return r
    End Function

    ''' <summary>
    ''' The name is trimmed and lower-cased before matching, so " OASIS " gives "B". Any other name
    ''' gives "X".
    ''' </summary>
    Private Shared Function KodAplikacie(Aplikacia As String) As Char
        Dim AppKod As Char
        Select Case Aplikacia.Trim.ToLower
            Case "pu"
                AppKod = "A"
            Case "oasis"
                AppKod = "B"
            Case "pam"
                AppKod = "C"
            Case "ism"
                AppKod = "D"
            Case "ju"
                AppKod = "E"
            Case "shop"
                AppKod = "F"
            Case Else
                AppKod = "X"
        End Select
        Return AppKod
    End Function

    ''' <summary>
    ''' Maps a letter to the full display name. Any letter outside A to F gives "Neznáma".
    ''' </summary>
    Private Shared Function AplikaciaNazovCely(Kod As Char) As String
        Dim A As Char = Char.ToUpper(Kod)
        Dim Nazov As String
        Select Case Kod
            Case "A"
                Nazov = "WinPU"
            Case "B"
                Nazov = "WinOASIS"
            Case "C"
                Nazov = "WinPAM"
            Case "D"
                Nazov = "ISM"
            Case "E"
                Nazov = "WinJU"
            Case "F"
                Nazov = "WinSHOP"
            Case Else
                Nazov = "Neznáma"
        End Select
        Return Nazov
    End Function

    ''' <summary>
    ''' The inverse of KodAplikacie. It returns the short name that the catalogue's app field uses,
    ''' or an empty string, which matches no catalogue row.
    ''' </summary>
    Private Shared Function AplikaciaNazov(Kod As Char) As String
        Dim A As Char = Char.ToUpper(Kod)
        Dim Nazov As String
        Select Case Kod
            Case "A"
                Nazov = "pu"
            Case "B"
                Nazov = "oasis"
            Case "C"
                Nazov = "pam"
            Case "D"
                Nazov = "ism"
            Case "E"
                Nazov = "ju"
            Case "F"
                Nazov = "shop"
            Case Else
                Nazov = ""
        End Select
        Return Nazov
    End Function
End Class
