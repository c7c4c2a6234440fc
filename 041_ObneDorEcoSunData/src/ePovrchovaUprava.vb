' Surface finishes 0 to 4 with Slovak and English labels: none, gloss or matt laminate, gloss or
' matt varnish. A default zero means no finish.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum ePovrchovaUprava
    <Description("Bez úpravy")><DescriptionEN("Without editing")> Bez_úpravy = 0
    <Description("Lamino lesklé")><DescriptionEN("Gloss laminate")> Lamino_lesklé = 1
    <Description("Lamino matné")><DescriptionEN("Matt laminate")> Lamino_matné = 2
    <Description("Lak lesklý")><DescriptionEN("Gloss varnish")> Lak_lesklý = 3
    <Description("Lak matný")><DescriptionEN("Matt varnish")> Lak_matný = 4
End Enum
