Option Strict On

''' <summary>
''' No explicit values, so members number 0-6 in declaration order: Caka is 0, which is also the
''' default of an unset variable, and Zlyhala is 6. Inserting or reordering a member shifts the
''' value of every member after it.
''' </summary>
Public Enum TorteVanStavDl
    ''' <summary>
    ''' ako identifikačné číslo definuje budúcu DL, takže ho nie je možne odobrať, nachádza sa v boxe, ktorý predstavuje nasledovnú balenú jednotku, ktorá zatiaľ nebola vyrobená.
    ''' </summary>
    Caka

    ''' <summary>
    ''' informácia o výrobe DL bola odoslaná z klienta (mobilu) a nachádza sa v rade na odoslanie na server. má stále pozíciu v boxe, do ktorého bola umiestená ako pripravená pre výrobu, keď bola odoslaná z klienta, čaká výmena pre skutočné umiestenie vytlačenej DL v následnom boxe.
    ''' </summary>
    OdosielaSa

    ''' <summary>
    ''' informácia bola vytvorená (vytlačená) a uložená na serveri. DL sa nachádza mimo boxu, kde bola definovaná výroba.
    ''' </summary>
    Vytlaceny

    ''' <summary>
    ''' Nastane po prvom pohybe v zostave DL, boxe, krabici, palete. ak sa posunutím stala súčasťou zostavy, stavy neznámy se stane spotrebovaný.
    ''' </summary>
    Spotrebovany

    ''' <summary>
    ''' ostáva zachovaná pred výrobou DL, teda z klienta sa odošlú do servera dva stavy: naskenovaná čakajúca veličina (ešte neexistuje v databáze) a skutočné umiestenie čiarového kódu.
    ''' </summary>
    Neznamy

    ''' <summary>
    ''' Po odoslaní rady z klienta na server prostredníctvom dvojice: čakajúce DL a skutočné umiestnenie kódu, nastane rešpirácia potom, kedy sa v reťazci zostavy, resp. v boxe vyskytne realne vytlačená DL, ktorá vznikla vozíkom, viď. predchádzajúca veta, pričom čakajúca DL, ktorá sa nachádza v následnom boxe sa zneplatní. 
    ''' </summary>
    Zneplatneny

    ''' <summary>
    ''' Zneplatnenie sa nastavuje pre prípad, automatickou výmenou kódu v UI, ak sa nejedná o reženie pre prípad, ak klient notifikoval chybou reprintovanie. 
    ''' </summary>
    Zlyhala

    ''' <summary>
    ''' Name the master's paper check (TorteVanSluzba.RozhodniTlac) uses for a label confirmed as printed: the same state as Vytlaceny.
    ''' </summary>
    Potvrdeny = Vytlaceny
End Enum
