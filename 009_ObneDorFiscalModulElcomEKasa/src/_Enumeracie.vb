Public Enum eKontrolaDatumov
    Ostatne = 0
    JePotrebnaDU
    JePosunutyDatum
End Enum

Friend Enum eDatumTyp
    Aktualny = 0
    ZaciatokObchodnehoDna
    Fiskalizacia
    PoslednaDU
    PoslednyMasterReset
End Enum

''' <summary>
''' Typy položiek v košíku.
''' </summary>
''' <remarks></remarks>
Public Enum ePolozkaTyp
    ''' <summary>
    ''' Members are numbered from 0 in order, so inserting or reordering members changes the value
    ''' of every later one.
    ''' </summary>
    Normalna = 0
    Storno
    Zaporna
    Zlava
    Prirazka
    ObalVratenie
    ''' <summary> Položka sa použije na finálne vynulovanie bloku po odblokovaní, po tlačení neukončeného dokladu. </summary>
    OpravaPriBlokovani
    Poznamka
    ObalPredaj
    Kupon
    Zaloha
End Enum
