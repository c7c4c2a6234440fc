' Declares the emulator's shared data contracts: a read-only settings interface, a validation
' interface, and enums for mode, tax rate, receipt item kind, payment method, payment direction
' and document kind. There is no logic here, and callers depend on the enum numbers, several of
' which are set explicitly.
Imports ObneDor.FiscalModul.Emulator.Data

Namespace Data

Public Interface IPokladnaNastavenie
    ReadOnly Property DphZHora As Boolean
    ReadOnly Property JeMoznyPredajVratneObaly As Boolean
    ReadOnly Property NeplatnyDoklad As Boolean
End Interface

Public Enum eEmulatorRezim
    SK
    CZ
    ' s17: the pilot mode 041's FiscalEcoSun.eEmulatorRezim names for 002's shop sale window; EcoSun checks that the two
    ' enums stay equal
    <System.ComponentModel.Browsable(False)> Pilot = 2
End Enum

''' <summary>
''' The values are explicit and not consecutive, so casts and stored numbers use 0, 5, 10 and 20
''' rather than 0 to 3.
''' </summary>
Public Enum TypSadzbaDane
    Sadzba0 = 0
    SadzbaA = 5
    SadzbaB = 10
    SadzbaC = 20
End Enum

Public Enum TypPolozka
    Normalna = 0
    Storno = 1
    Zaporna = 2
    Zlava = 3
    Prirazka = 4
    VratnyObal = 5
    OpravaPriBlokovani = 6
    Poznamka = 7
End Enum

Public Enum SposobPlatby
    ''' <summary>
    ''' Display names carry the shown labels, and the later members count on from 0, so QrKod is 5.
    ''' </summary>
    <System.ComponentModel.DataAnnotations.Display(Name:="Hotovosť")> Hotovost = 0
    <System.ComponentModel.DataAnnotations.Display(Name:="Karta")> Karta
    <System.ComponentModel.DataAnnotations.Display(Name:="Gastro lístok")> GastroListok
    <System.ComponentModel.DataAnnotations.Display(Name:="Poukážka")> Poukazka
    <System.ComponentModel.DataAnnotations.Display(Name:="Kupón")> Kupon
    <System.ComponentModel.DataAnnotations.Display(Name:="QR Kód")> QrKod
End Enum

Public Enum TypPlatby
    Prijem
    Vratenie
End Enum

''' <summary>
''' Explicit values start groups at 10, 20 and 30, and the members after them count on, so
''' StornoUhradyFaktury is 11 and VyberPenazi is 21.
''' </summary>
Public Enum TypDokladu
    PredajnyDoklad
    StornoPredajnehoDokladu
    Navrat
    UhradaFaktury = 10
    StornoUhradyFaktury
    VlozeniePenazi = 20
    VyberPenazi
    NefiskalnyDoklad = 30
End Enum

End Namespace

Namespace Extensions

Public Interface IValidujData
    Function Validuj() As Boolean
End Interface

End Namespace
