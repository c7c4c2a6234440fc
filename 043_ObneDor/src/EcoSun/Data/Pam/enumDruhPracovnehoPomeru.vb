' Employment kinds: monthly, hourly and per-unit pay, four agreement types and vocational
' training, valued in steps of ten from 10 to 80. Values 10 and 20 coincide with the same-named
' members of enumDruhOdmenovaniaDohody.
Imports System.ComponentModel

Namespace EcoSun.Data.Pam
Public Enum enumDruhPracovnehoPomeru
    <Description("Mesačne odmeňovaný")> Mesačne_odmeňovaný = 10
    <Description("Hodinovo odmeňovaný")> Hodinovo_odmeňovaný = 20
    <Description("Jednicovo odmeňovaný")> Jednicovo_odmeňovaný = 30
    <Description("Dohoda o vykonaní práce")> Dohoda_o_vykonaní_práce = 40
    <Description("Dohoda o pracovnej činnosti")> Dohoda_o_pracovnej_činnosti = 50
    <Description("Dohoda o brigádnickej činnosti študenta")> Dohoda_o_brigádnickej_činnosti_študenta = 60
    <Description("Odborný výcvik")> Odborný_výcvik = 70
    <Description("Dohoda o pracovnej činnosti na výkon sezónnej práce")> Dohoda_Sezonna_Praca = 80
End Enum
End Namespace
