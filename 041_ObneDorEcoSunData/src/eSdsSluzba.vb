' Chooses between XML (0) and API (1), labelled the same in both languages.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum eSdsSluzba
    <Description("XML")>
    <DescriptionEN("XML")>
    Xml
    <Description("API")>
    <DescriptionEN("API")>
    Api
End Enum
