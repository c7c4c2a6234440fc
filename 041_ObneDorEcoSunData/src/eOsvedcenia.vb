' Certificate choices with Slovak and English texts. Ziadne is −1, so a default zero means PRO,
' not none.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum eOsvedcenia
    <Description("Žiadne")>
    <DescriptionEN("None")>
    Ziadne = -1
    <Description("PRO Osvedčenia")>
    <DescriptionEN("PRO Certificates")>
    PRO = 0
    <Description("VTZ Osvedčenia")>
    <DescriptionEN("VTZ Certificates")>
    VTZ = 1
End Enum
