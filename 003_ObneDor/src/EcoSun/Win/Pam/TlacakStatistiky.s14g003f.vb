' s14 g003f: the property names TlacakStatistiky.3 formats into its criteria (String.Format("Sum({0})", _prp.Ciastka),
' "{2}.{3}.{4} IN(...)" with _prop.PracPomer, _prop.DruhZamestnania ...); in no part. Each name is the member's own name:
' _prop: the computed month (tPamMzdyVypocet) and the paths through its relation/employee it filters by, _prp: the
' computed items (tPamMzdyVypocetPolozky), _py: the wage-item definition (tDefiniciaMzdovaPolozka).
Namespace EcoSun.Win.Pam
    Partial Public Class TlacakStatistiky
        ''' <summary>
        ''' Each constant holds exactly its member's name, formatted into criteria strings. A wrong
        ''' value fails only when the criterion is parsed or evaluated, never at compile time.
        ''' </summary>
        Private NotInheritable Class _prop
            Public Const DDSZamestnavatel As String = "DDSZamestnavatel"
            Public Const DomacaAdresa As String = "DomacaAdresa"
            Public Const DruhZamestnania As String = "DruhZamestnania"
            Public Const GpOdvodZamestnavatel As String = "GpOdvodZamestnavatel"
            Public Const HrubaMzda As String = "HrubaMzda"
            Public Const IpOdvodZamestnavatel As String = "IpOdvodZamestnavatel"
            Public Const Koniec As String = "Koniec"
            Public Const KvartalneOdmenySpolu As String = "KvartalneOdmenySpolu"
            Public Const Mesiac As String = "Mesiac"
            Public Const NpOdvodZamestnavatel As String = "NpOdvodZamestnavatel"
            Public Const Odmeny As String = "Odmeny"
            Public Const OdpracovaneHodiny As String = "OdpracovaneHodiny"
            Public Const Parametre As String = "Parametre"
            Public Const PoistneZamestnavatelSpolu As String = "PoistneZamestnavatelSpolu"
            ''' <summary>
            ''' PracPomer, Parametre and Zamestnanec are path segments that are joined with dots to
            ''' reach the employment's and employee's fields from the computed month.
            ''' </summary>
            Public Const PracPomer As String = "PracPomer"
            Public Const PvnOdvodZamestnavatel As String = "PvnOdvodZamestnavatel"
            Public Const RfsOdvodZamestnavatel As String = "RfsOdvodZamestnavatel"
            Public Const RocneOdmeny As String = "RocneOdmeny"
            Public Const Rok As String = "Rok"
            Public Const SpOdvodZamestnavatel As String = "SpOdvodZamestnavatel"
            Public Const Stat As String = "Stat"
            Public Const UpOdvodZamestnavatel As String = "UpOdvodZamestnavatel"
            Public Const UvazokHodin As String = "UvazokHodin"
            Public Const UvazokHodinZP As String = "UvazokHodinZP"
            Public Const Zaciatok As String = "Zaciatok"
            Public Const Zamestnanec As String = "Zamestnanec"
            Public Const ZdravotnePoistenieZamestnavatel As String = "ZdravotnePoistenieZamestnavatel"
        End Class
        ''' <summary>
        ''' Names on the computed items; the relation here is PracovnyPomer, not PracPomer as in
        ''' _prop, so paths must take it from this class.
        ''' </summary>
        Private NotInheritable Class _prp
            Public Const Ciastka As String = "Ciastka"
            Public Const Mesiac As String = "Mesiac"
            Public Const MzdovaPolozka As String = "MzdovaPolozka"
            Public Const PracovnyPomer As String = "PracovnyPomer"
            Public Const Rok As String = "Rok"
            Public Const Zamestnanec As String = "Zamestnanec"
        End Class
        ''' <summary>
        ''' Kod is the final segment of a MzdovaPolozka.Kod path, used to filter items by wage-item
        ''' code.
        ''' </summary>
        Private NotInheritable Class _py
            Public Const Kod As String = "Kod"
        End Class
    End Class
End Namespace
