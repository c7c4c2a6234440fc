' Written from its caller (DatoveFunkcieEcosun.VytvorJuPohyby): the cash-book journal columns Pnn as the
' code list takes them, i.e. as the numbers of eJUpohyb (column 14 .. 32, 40 running item, 41 split
' item, 42 social fund not reported).
Public NotInheritable Class enumStlpecDennikPD
    Public Const P14 As Integer = eJUpohyb.PredajTovaru_14
    Public Const P15 As Integer = eJUpohyb.PredajVyrobkovAsluzieb_15
    Public Const P16 As Integer = eJUpohyb.InePovysujuce_16
    Public Const P18 As Integer = eJUpohyb.Zasoby_18
    Public Const P19 As Integer = eJUpohyb.Sluzby_19
    Public Const P20 As Integer = eJUpohyb.Mzdy_20
    Public Const P21 As Integer = eJUpohyb.PlatbyDoFondov_21
    Public Const P22 As Integer = eJUpohyb.OstatneVydavky_22
    Public Const P23 As Integer = eJUpohyb.TvorbaSocialnehoFondu_23
    Public Const P24 As Integer = eJUpohyb.ZdanenePriZdrojiZrazkou_24
    Public Const P25 As Integer = eJUpohyb.DPH_25
    Public Const P26 As Integer = eJUpohyb.UveryDotacieDaryVklady_26
    Public Const P27 As Integer = eJUpohyb.SocialnyFondTvorba_27
    Public Const P28 As Integer = eJUpohyb.NakupInvesticFinancMajetku_28
    Public Const P29 As Integer = eJUpohyb.PlatbaDaneZprijmu_29
    Public Const P30 As Integer = eJUpohyb.PlatbaDPH_30
    Public Const P31 As Integer = eJUpohyb.SpotrebaDaryRezerva_31
    Public Const P32 As Integer = eJUpohyb.SocialnyFondCerpanie_32
    Public Const P40 As Integer = eJUpohyb.PriebeznaPolozka
    Public Const P41 As Integer = eJUpohyb.Rozuctovanie
    Public Const P42 As Integer = eJUpohyb.SocialnyFondNevykazovany
End Class
