Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' Names of the lookups' saved layouts (EditDoklad: eLayout.Zakazka & "!" where other windows pass "Zakazka!");
    ''' in no part of the first commit, so each constant is its own member name.
    ''' </summary>
    Public NotInheritable Class eLayout
        Public Const BankovyUcet As String = "BankovyUcet"
        Public Const DopravaIntrastat As String = "DopravaIntrastat"
        Public Const IntrastatClenskyStatEU As String = "IntrastatClenskyStatEU"
        Public Const IntrastatDodaciePodmienky As String = "IntrastatDodaciePodmienky"
        Public Const IntrastatDruhObchodu As String = "IntrastatDruhObchodu"
        Public Const IntrastatKrajinaPovodu As String = "IntrastatKrajinaPovodu"
        Public Const IntrastatRegion As String = "IntrastatRegion"
        Public Const Kategoria1 As String = "Kategoria1"
        Public Const Kategoria2 As String = "Kategoria2"
        Public Const Kategoria3 As String = "Kategoria3"
        Public Const Kategoria4 As String = "Kategoria4"
        Public Const Kategoria5 As String = "Kategoria5"
        Public Const Kategoria6 As String = "Kategoria6"
        Public Const VlastnyBU As String = "VlastnyBU"
        Public Const VyrobnyPrikaz As String = "VyrobnyPrikaz"
        Public Const Zakazka As String = "Zakazka"
        Public Const Zariadenie As String = "Zariadenie"
    End Class
End Namespace
