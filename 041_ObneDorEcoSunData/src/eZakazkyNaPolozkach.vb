' Chooses where zakazky are recorded on documents. The choices are headers only (0) or items of
' every document (1). They can also sit on items of received (2) or issued (3) documents only,
' with headers used for the rest.
Imports ObneDor.Fw.Data

Public Enum eZakazkyNaPolozkach
    <ComponentModel.Description("Na hlavičkách dokladov")>
    <DescriptionEN("On document headers")>
    naHlavickachDokladov = 0
    <ComponentModel.Description("Na položkách pri všetkých dokladoch")>
    <DescriptionEN("On items of all documents")>
    naPolozkachVsetkychDokladov = 1
    <ComponentModel.Description("Na položkách pri došlých dokladoch, inak na hlavičkách")>
    <DescriptionEN("On received document items, otherwise headers")>
    naPolozkachDoslychDokladovInakNaHlavickach = 2
    <ComponentModel.Description("Na položkách pri vystavených dokladoch, inak na hlavičkách")>
    <DescriptionEN("On issued document items, otherwise headers")>
    naPolozkachVystavenychDokladovInakNaHlavickach = 3
    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> ZakazkyNaPolozkach = 10
    ''' <summary>
    ''' Hidden 10 and 11 lie outside 0–3, so a check written for the four labelled choices above
    ''' must list them separately.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> ZakazkyNaPolozkachAObjednavky = 11
End Enum
