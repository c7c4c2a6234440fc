' Scope of card-state adjustment: only cards on inventory documents, or all stock or all
' commission cards with unlisted ones set to zero.
Imports System.ComponentModel

Public Enum eSposobUpravyStavovKariet
    <Description("LEN na kartách uvedených na dokladoch inventúry")>
    LenNaKartachDokladu
    <Description("Na VŠETKÝCH skladových kartách (neuvedené=0) okrem komisných")>
    NaVsetkychSkladovych
    <Description("Na VŠETKÝCH komisných kartách (neuvedené=0) okrem skladových")>
    NaVsetkychKomisnych
End Enum
