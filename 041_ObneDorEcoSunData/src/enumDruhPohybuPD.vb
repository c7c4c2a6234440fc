' Written from its caller (DatoveFunkcieEcosun.VytvorJuPohyby): the kinds of the three special cash-book
' movements as the code list takes them, i.e. as the numbers of eJUprijmyVydavky: x the split item,
' P the running item, SFN the social fund not reported.
Public NotInheritable Class enumDruhPohybuPD
    Public Const x As Integer = eJUprijmyVydavky.Rozuctovanie
    Public Const P As Integer = eJUprijmyVydavky.PriebeznaPolozka
    Public Const SFN As Integer = eJUprijmyVydavky.SocialnyFondNevykazovany
End Class
