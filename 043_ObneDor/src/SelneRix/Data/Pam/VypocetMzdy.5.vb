' Defines the data holders for the payroll calculation class. No logic runs here: the types are
' public properties and fields that other parts of the class fill in and read. PamMzdyVypocet is a
' structure, so assigning it or returning it from a property copies every value, and changing a
' copy leaves the original unchanged. The two classes are reference types that store, for one
' month and year, a before and after set of contribution amounts, together with their assessment
' bases.
Namespace SelneRix.Data.Pam
Partial Public Class VypocetMzdy

    Implements IDisposable
#Region "Premenne, struktury"

    ''' <summary>
    ''' Prime premenne pre vypocet mzda.
    ''' </summary>
    Partial Public Structure PamMzdyVypocet

        ''' <summary>
        ''' As a structure member this Boolean starts as False until it is set.
        ''' </summary>
        Public Property TiezZaraditDoPrilVykazuZP As Boolean

        ''' <summary>
        ''' Planovany denny fond (evidencia denneho fondu).
        ''' </summary>
        Public Property PlanovanyDennyFond As Decimal
        ''' <summary>
        ''' Pocet dni macerskej dovolenky (evidovana neplatene)
        ''' </summary>
        Public Property MaterskaDovolenka As Decimal
        ''' <summary>
        ''' OtcovskeMaterske (Decimal) and Otcovske_Materske (Integer, below) differ only by an
        ''' underscore and their type, so check which one the calculation reads before changing
        ''' either.
        ''' </summary>
        Public Property OtcovskeMaterske As Decimal
        Public Property OtcovskeBezDavky As Decimal
        Public Property Otcovske_Materske As Integer
        Public Property VymeskaneHodiny As Decimal
        Public Property DniNemPoistSpoluZaPracPomery As Integer
        Public Property DniZdravotnePoistenie As Integer
        ''' <summary>
        ''' Preneseny max. pocet dni platene volno po dobu trvania pracovneho pomeru 
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PrepRocMaxDniPlateneVolno As Decimal
        Public Property PrepRocMaxDniSCR As Decimal
        Public Property NadcasHodEvidencia As Decimal
        Public Property OslobodeneZP13Plat As Decimal
        Public Property OslobodeneZP14Plat As Decimal
        Public Property VymeriavaciZakladPreDB As Decimal
        ''' <summary>
        ''' Until it is set, this enum property holds the enum member whose value is zero.
        ''' </summary>
        Public Property SposobVypoctuDB As enumSposobVypoctuDB
        ''' <summary>
        ''' pocet deti pre (DB)
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PocetDetiPreDB As Integer
        ''' <summary>
        ''' PovodnyVypocetDB, NovyDBmaxCiastky and NovyDBzCZD are separate properties, so one
        ''' instance can hold all three results without overwriting one another.
        ''' </summary>
        Public Property PovodnyVypocetDB As Decimal
        Public Property NovyDBmaxCiastky As Decimal
        Public Property NovyDBzCZD As Decimal
        Public Property DopocetDoMinPreZPZnec As Decimal
        Public Property ZamesSutazZdanena As Decimal
        Public Property VZSocPoistZtelPotravin As Decimal

        Public Property NpOdvodZamestnavatelPot As Decimal
        Public Property SpOdvodZamestnavatelPot As Decimal
        ''' <summary>
        ''' Invalidne poistenie.
        ''' </summary>
        ''' <remarks></remarks>
        Public Property IpOdvodZamestnavatelPot As Decimal
        ''' <summary>
        ''' Poistenie v pripade nezamestnanosti.
        ''' </summary>
        ''' <remarks></remarks>
        Public Property PvnOdvodZamestnavatelPot As Decimal
        Public Property PfpOdvodZamestnavatelPot As Decimal
        ''' <summary>
        ''' Rezervny fond solidarity.
        ''' </summary>
        ''' <remarks></remarks>
        Public Property RfsOdvodZamestnavatelPot As Decimal
        ''' <summary>
        ''' Otcovske - platia sa odvody SP.
        ''' </summary>
        ''' <remarks></remarks>
        Public Property OtcovskePlatiSP As Boolean
        Public Property OtcovskeNepravidelny As Boolean
        ''' <summary>
        ''' Until set, a Date member holds Date.MinValue, so read it only when OtcovskeNepravidelny
        ''' says it applies.
        ''' </summary>
        Public Property OtcovskeNepravidDatum As Date

    End Structure

    ''' <summary>
    ''' No constructor is shown, so every Decimal field starts at 0. A field that was never filled
    ''' cannot be told apart from a real zero amount.
    ''' </summary>
    Public Class PamMzdySpatnyPrepocetOdvodovSP
        ''' <summary>
        ''' Nothing here limits Mesiac or Rok to a valid range.
        ''' </summary>
        Public Mesiac, Rok As Integer
        Public DatumZmeny As Date
        Public ZdravotnyStavOld, ZdravotnyStavNew As enumZdravotnyStav
        ''' <summary>
        ''' Each Old field has a New field of the same name in the next declaration, listed in the
        ''' same order, which keeps before and after values paired by name.
        ''' </summary>
        Public NpOdvodZamestnavatelOld, NpOdvodZamestnanecOld,
            SpOdvodZamestnavatelOld, SpOdvodZamestnanecOld,
            IpOdvodZamestnavatelOld, IpOdvodZamestnanecOld,
            PvnOdvodZamestnavatelOld, PvnOdvodZamestnanecOld,
            PfpOdvodZamestnavatelOld, UpOdvodZamestnavatelOld,
            GpOdvodZamestnavatelOld, RfsOdvodZamestnavatelOld, OspOdvodZamestnanecOld As Decimal
        Public NpOdvodZamestnavatelNew, NpOdvodZamestnanecNew,
                SpOdvodZamestnavatelNew, SpOdvodZamestnanecNew,
                IpOdvodZamestnavatelNew, IpOdvodZamestnanecNew,
                PvnOdvodZamestnavatelNew, PvnOdvodZamestnanecNew,
                PfpOdvodZamestnavatelNew, UpOdvodZamestnavatelNew,
                GpOdvodZamestnavatelNew, RfsOdvodZamestnavatelNew, OspOdvodZamestnanecNew As Decimal
        ''' <summary>
        ''' This class has only one set of assessment bases, not an Old and a New set. Its names mix
        ''' the Vymeriavaci and Vymer spellings, so search for both forms.
        ''' </summary>
        Public VymeriavaciZakladNPZamestnanec,
                VymerZakladNPZamestnavatel,
                VymeriavaciZakladSPZamestnanec,
                VymerZakladSPZamestnavatel,
                VymeriavaciZakladIPZamestnanec,
                VymerZakladIPZamestnavatel,
                VymeriavaciZakladPvnZamestnanec,
                VymerZakladPvNZamestnavatel,
                VymerZakladPfpZamestnavatel,
                VymerZakladUPZamestnavatel,
                VymerZakladGPZamestnavatel,
                VymerZakladRFSZamestnavatel,
                VZOspZamestnanec As Decimal
    End Class
    ''' <summary>
    ''' This class mirrors the SP class but holds a single base, VymeriavaciZakladZP, that applies
    ''' to both its Old and New amounts.
    ''' </summary>
    Public Class PamMzdySpatnyPrepocetOdvodovZP
        Public Mesiac, Rok As Integer
        Public DatumZmeny As Date
        Public ZdravotnyStavOld, ZdravotnyStavNew As enumZdravotnyStav
        Public ZdravPoistZamestnavatelOld, ZdravPoistZamestnanecOld, ZdravPoistZamestnanecDivOld,
               ZdravPoistZamestnavatelNew, ZdravPoistZamestnanecNew, ZdravPoistZamestnanecDivNew,
               DopocetDoMinPreZPZnecOld, DopocetDoMinPreZPZnecNew,
               VymeriavaciZakladZP As Decimal
    End Class

#End Region
End Class
End Namespace
