''' <summary>
''' Klasicke is 0, the value of an unset field. Per its description, only ReverznaUzavierka copies
''' existing lists, including custom edits.
''' </summary>
Public Enum eNaplnenieCiselnikov
    <System.ComponentModel.Description("Klasické (po prvom spustení aplikácie - naplniť aktuálny rok základnými číselníkmi)")>
    Klasicke = 0
    <System.ComponentModel.Description("Opakované (naplnenie starších rokov základnými číselníkmi)")>
    Opakovane = 1
    <System.ComponentModel.Description("Reverzná uzávierka - kopírovanie existujúcich číselníkov do starších rokov (vrátane vlastných úprav)")>
    ReverznaUzavierka = 2
    ' Members part 036 (ObneDor.Fw.Win) passes: no filling at all, and filling everything on a first start.
    Ziadne = -1
    InicializujVsetko = 3
    ' Further names part 036 passes: nothing to fill, everything, only new lists, the reverse yearly copy.
    Nenaplnit = -1
    nikdy = -1
    Vsetko = 3
    AlebaNove = 1
    ReverznaRocna = 2
    ' Names other files use for the fillings above.
    eVsetky = Vsetko
    nedefinovane = Klasicke
    Nie = Nenaplnit
End Enum
