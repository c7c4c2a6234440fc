''' <summary>
''' Nezobrazovať is 0 and 1 to 3 are the visible variants, so any value above 0 means shown.
''' </summary>
Public Enum ePruhNadpis
    <System.ComponentModel.Description("Nezobrazovať")>
    <DescriptionEN("No visible")>
    Nezobrazovať = 0
    <System.ComponentModel.Description("Zobrazovať (jednofarebný)")>
    <DescriptionEN("Visible (monochrome)")>
    ZobrazovaťJednofarebný = 1
    <System.ComponentModel.Description("Zobrazovať (farebne odlíšený po moduloch)")>
    <DescriptionEN("Visible (color-coded modules)")>
    ZobrazovaťFarbyPoModuloch = 2
    <System.ComponentModel.Description("Zobrazovať (farebne odlíšený po agendách)")>
    <DescriptionEN("Visible (color-coded agendas)")>
    ZobrazovaťFarbyPoAgendách = 3
    ' Names other files of the program use for these members.
    Nie = Nezobrazovať
    Nezobrazovat = Nezobrazovať
    NastavNic = Nezobrazovať
    Jednoduchy = ZobrazovaťJednofarebný
    FarbyAplikacie = ZobrazovaťFarbyPoModuloch
    ' The name part 036 uses for the plain (one-colour) title bar.
    Standardny = 1
    ' Further names other files use; each has a value of its own (none of the cases above).
    Zobraz = Standardny
    Zobrazit = Standardny
    ZiadnyPruh = Nezobrazovat
    <Global.System.ComponentModel.Browsable(False)> PrvyRiadok = 1000
    <Global.System.ComponentModel.Browsable(False)> Zariadenie = 1001
    MaNadpis = Standardny
    <Global.System.ComponentModel.Browsable(False)> Subform = 1002
    ZobrazitNadpis = Standardny
    <Global.System.ComponentModel.Browsable(False)> Sekcia = 1003
    Vzdy = Standardny
    <Global.System.ComponentModel.Browsable(False)> NastavenoVoVlastnostiRea = 1004
    <Global.System.ComponentModel.Browsable(False)> NadpisBarItem = 1005
    <Global.System.ComponentModel.Browsable(False)> VnutorneOkno = 1006
    <Global.System.ComponentModel.Browsable(False)> SeparovanyCiara = 1007
End Enum
