''' <summary>
''' Values step by 10 from 0; each new source takes the next free ten. Labels can differ from
''' member names: mFENREVEL shows as "mOASIS" and EcoSunRAS as "EcoSun API".
''' </summary>
Public Enum eZdrojOBJD

    <ComponentModel.Description("Manuálne")>
    Manualne = 0

    <ComponentModel.Description("Web Obrirex")>
    WebObrirex = 10

    <ComponentModel.Description("mOASIS")>
    mFENREVEL = 20

    <ComponentModel.Description("Web VFP")>
    WebVFP = 30

    <ComponentModel.Description("EcoSun API")>
    EcoSunRAS = 40

    <ComponentModel.Description("Eshop")>
    Eshop = 50

    <ComponentModel.Description("Orion")>
    Orion = 60

    <ComponentModel.Description("EDI")>
    EDI = 70

    <ComponentModel.Description("ABRA")>
    ABRA = 80

    <ComponentModel.Description("TELRITIA")>
    TELRITIA = 90

    <ComponentModel.Description("QUALENIA")>
    QUALENIA = 100

    <ComponentModel.Description("CYDATO")>
    CYDATO = 110

    <ComponentModel.Description("MRP")>
    MRP = 120

    <ComponentModel.Description("BASE")>
    BASE = 130

    <ComponentModel.Description("FiskalPro")>
    FiskalPro = 140

    <ComponentModel.Description("Oberon")>
    Oberon = 150

    <ComponentModel.Description("ClickEshop")>
    ClickEshop = 160             ' 2025-03-27 zmena

    <ComponentModel.Description("Helios API")>
    HeliosApi = 170 '  2025-07-15 zmena
    ' s18f: names of the other version 002's XML imports (Oberon, ABRA, QUALENIA) use; hidden, each the same source
    <System.ComponentModel.Browsable(False)> OberonImport = Oberon
    <System.ComponentModel.Browsable(False)> ABRAobjednavk = ABRA
    <System.ComponentModel.Browsable(False)> e100_IneXML = QUALENIA
    <System.ComponentModel.Browsable(False)> IneXML = TELRITIA ' ImportIneXML_TELRITIA marks its orders so

    ' s13g002f: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> ImportCSVJ_30 = 180
    <System.ComponentModel.Browsable(False)> ImportCSVP_40 = 181
    ' s14g002k: names of the other data version the document windows (002, issue 23) use
    <System.ComponentModel.Browsable(False)> PredchOdober = 187
    ' s18e: the source 002's ImportIneCsvOBRAREL marks its imported orders with
    <System.ComponentModel.Browsable(False)> XMLShop = 1850
    ' s18d: the other version's source of a document made from received sales (002 RpFiskalPro)
    <System.ComponentModel.Browsable(False)> Prijem = 190
End Enum
