' Enumerations for the payment kind and for SMS direction, with fixed numeric codes for SMS.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum eDruhPlatby

    <Description("Normálna")>
    Normalna
    <Description("Výdavok")>
    Vydavok

End Enum
Public Enum eTypSms
    Prijaté = 1
    Odoslané = 2
    Iné = 9
End Enum
