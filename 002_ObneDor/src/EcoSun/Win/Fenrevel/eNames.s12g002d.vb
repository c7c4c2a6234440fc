' Holds string constants whose values equal their names, so code can spell a persistent property
' path as text and still find each use through the member name. Renaming a property in the data
' model leaves these strings unchanged, so the matching constant must be edited by hand.
Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Field names as text for criteria and lookup columns (EditDoklad binds its lookups with them: $"{eNames.Organizacia}.Oid",
    ''' eNames.Organizacia & "." & eNames.Nazov); in no part of the first commit, so each constant is its own member name.
    ''' </summary>
    Public NotInheritable Class eNames
        Public Const BankUstav As String = "BankUstav"
        Public Const CelaAdresa As String = "CelaAdresa"
        Public Const CeleMenoBezFunkcie As String = "CeleMenoBezFunkcie"
        ''' <summary>
        ''' Matches the Cislo member read as d.Cislo on issue documents in the print code.
        ''' </summary>
        Public Const Cislo As String = "Cislo"
        Public Const CisloExternejOBJ As String = "CisloExternejOBJ"
        Public Const Datum As String = "Datum"
        Public Const DopravcaMeno As String = "DopravcaMeno"
        Public Const DopravcaMobil As String = "DopravcaMobil"
        Public Const EvidencneCislo As String = "EvidencneCislo"
        Public Const IBANformat As String = "IBANformat"
        Public Const ICO As String = "ICO"
        ''' <summary>
        ''' Matches Prevadzka.IdPrevadzky, which the delivery print copies into PrevadzkaCislo.
        ''' </summary>
        Public Const IdPrevadzky As String = "IdPrevadzky"
        Public Const IntrastatObdobie As String = "IntrastatObdobie"
        ''' <summary>
        ''' Matches the document type's Kod, which the movement-list print filters with StartsWith.
        ''' </summary>
        Public Const Kod As String = "Kod"
        Public Const Koeficient1 As String = "Koeficient1"
        Public Const Koeficient2 As String = "Koeficient2"
        Public Const KrajKod As String = "KrajKod"
        Public Const Mesto As String = "Mesto"
        ''' <summary>
        ''' Joined after Organizacia with "." to give the organisation-name path, the same path that
        ''' sorts notes in the delivery prints.
        ''' </summary>
        Public Const Nazov As String = "Nazov"
        Public Const NeplatnyUcet As String = "NeplatnyUcet"
        Public Const Organizacia As String = "Organizacia"
        Public Const Osoba As String = "Osoba"
        Public Const OsobaAleboAdresa As String = "OsobaAleboAdresa"
        Public Const PlatnostOd As String = "PlatnostOd"
        Public Const PonukaZKatalogu As String = "PonukaZKatalogu"
        Public Const Popis As String = "Popis"
        Public Const PostovaAdresa As String = "PostovaAdresa"
        Public Const Prevadzka As String = "Prevadzka"
        Public Const SPZ As String = "SPZ"
        Public Const Skratka2 As String = "Skratka2"
        Public Const Stat As String = "Stat"
    End Class
End Namespace
