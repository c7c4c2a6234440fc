' Written for the build: the enumerations the ElcomTcp driver uses and its slice does not hold,
' with the members its code names (the ElcomComm driver's enums of the same names as the pattern).
Namespace ElcomTcp

''' <summary> Result of a TcpIO call to FiServ. </summary>
Public Enum eTcpIOChyby As Integer
    OK
    ZiadneData
    Nepripojene
    TimeOut
    NenajdenyServer
    NeznamaChyba
End Enum

''' <summary> Access state of the printer in FiServ (GetAccessState: Ready, Free, Occupied, Broken). </summary>
Public Enum eStavTyp As Integer
    Nezname
    Volna
    ObsadenaMojouAplikaciou
    ObsadenaInouAplikaciou
    SpadnuteSpojenie
End Enum

Friend Enum eDokladTyp As Integer
    Paragon
    DennaUzavierka
End Enum

Friend Enum eZurnalTyp As Integer
    Text
    Binary
End Enum

Public Enum ePolozkaTyp As Integer
    Normalna
    Storno
    Zaporna
    Zlava
    Prirazka
    VratnyObal
    OpravaPriBlokovani
    Poznamka
End Enum

End Namespace

Namespace ElcomTcp

Friend Enum eDatumTyp As Integer
    Aktualny
    ZaciatokObchodnehoDna
    Fiskalizacia
    PoslednaDU
    PoslednyMasterReset
End Enum

Friend Enum eFiscalMemoryTabulkaTyp As Integer
    DenneUzavierky
    Hlavicky
End Enum

End Namespace
