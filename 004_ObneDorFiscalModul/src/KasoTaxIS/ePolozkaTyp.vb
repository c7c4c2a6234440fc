Namespace KasoTaxIS
    ''' <summary>
    ''' Values count from 0 in order, so Storno is 1 and Zaloha is 10. Inserting a member renumbers
    ''' those after it.
    ''' </summary>
    Public Enum ePolozkaTyp
        ''' <summary>Normálna položka v doklade</summary>
        Normalna = 0
        ''' <summary>Storno položky z pokladne</summary>
        Storno
        ''' <summary>Záporná položka na doklade</summary>
        Zaporna
        ''' <summary>Záporná percentuálna položka na doklade predstvaujúca zľavu</summary>
        Zlava
        ''' <summary>Kladná percentuálna položka na doklade predstavujúca prirážku</summary>
        Prirazka
        ''' <summary>Registrácia vrátených obalov s nenulovou cenou</summary>
        ObalVratenie
        ''' <summary>Oprava pri blokovaní</summary>
        OpravaPriBlokovani
        ''' <summary>Komentár k dokumentu</summary>
        Poznamka
        ''' <summary>Zaúčtovanie výdaju nevrátených obalov</summary>
        ObalPredaj
        ''' <summary>obsahuje informácie k nákupu kupónu, alebo naopak, informácie o uplatnění kupónu</summary>
        Kupon
        ''' <summary>Záloha</summary>
        Zaloha
    End Enum
End Namespace
