/*
 * Maps the fiscal device's numeric return codes to descriptive texts for display or logging. Kody
 * holds the table, and DajPopis reads it with a fallback for codes the table lacks. The texts are
 * free-form and differ in length and detail, from a single word to several paragraphs.
 */
using System.Collections.Generic;

namespace ObneDor.FiskalPRO.Models
{
    /// <summary>
    /// Several keys equal PaymentResultType members (1, 5, 6, 12, 16, 17, 18). Casting such a value
    /// to int and passing it to DajPopis therefore returns its description.
    /// </summary>
    public static class FiskalProNavratoveKody
    {
        /// <summary>
        /// Returns the table text for a known code and a fixed unknown-code text for anything else.
        /// It never throws for a missing key, so callers need no check of their own.
        /// </summary>
        public static string DajPopis(int kod)
        {
            // ContainsKey followed by the indexer means two lookups; codes absent from the table,
            // such as 9, 19 or 21 to 26, take the fallback branch.
            return Kody.ContainsKey(kod) ? Kody[kod] : "[Neznámy kód]";
        }
        /// <summary>
        /// Only the field reference is readonly: any caller can still add, change or remove
        /// entries, and DajPopis sees those changes. Keys run from 1 to 192 with gaps. Code 6 is
        /// plain success. Code 1 means the document prints once paper is loaded, and resending it
        /// with the same UID confirms it with 0x06. Codes 16 to 18 track a card operation. Code 176
        /// asks for the command to be repeated. Code 178 is the 0xB2 reply its own text mentions.
        /// Some texts contain \n breaks, so a single-line display must allow for several lines.
        /// </summary>
        public static readonly Dictionary<int, string> Kody = new Dictionary<int, string>
        {
            { 1, "Paper out - po vložení papiera sa doklad automatický vytlačí. Externý program môže považovať doklad za uzavretí aj na svojej strane. Pre overenie vytlačenia dokladu stačí poslať celý doklad znova (bez zmeny UID). FiskalPro vráti 0x06- OK." },
            { 2, "Paper error" },
            { 3, "FM error nebo funkci nelze provést" },
            { 4, "Chyba komunikace" },
            { 5, "Zrušený poslední doklad" },
            { 6, "OK" },
            { 7, "Je potřeba udělat Z report" },
            { 8, "Je potřeba otevřít den" },
            { 10, "Chyba při nastavení času" },
            { 11, "Čas už byl nastaven" },
            { 12, "Příkaz není povolen. Chybní/neúspešní/neznámi príkaz, alebo príkaz nie povolení v tréningovom móde. Užívateľ je v menu pre zadávania sumy platby.  Nulová suma pre platbu kartou."},
            { 13, "Chyba příkazu master reset" },
            { 14, "Jen jeden Z report za den" },
            { 15, "Chyba platby- súčet položiek sa nerovná sume totalu." },
            { 16, "Probíhá operace kartou" },
            { 17, "Operace kartou akceptována" },
            { 18, "Operace kartou zamítnuta" },
            { 20, "Chyba fiskalizace" },
            { 27, "Neplatný index DPH" },
            { 28, "Neexistují data pro zadaný interval. Neexistuje doklad, Pre intervalovú uzavierku konflikt DPH za vybrané období." },
            { 29, "Nelze udělat Z report v testovacím módu." },
            { 36, "Neplatná nebo chybějící suma dokladu." },
            { 37, "Ekasa je zablokována chybným dokladem(vrací FTCLOSE pro chybně dokončený doklad)\n\nHR konfigurácia-doklad je chybný- odpoveď z Poreznej upravy opravte chybu v doklade." },
            { 42, "Ekasa je zablokována jiným chybným dokladem (vrácí FTOPEN,FTCLOSE)" },
            { 43, "Ekasa : Neplatné číslo zákazníka" },
            { 44, "Ekasa : Neplatné ID návratu" },
            { 45, "Ekasa : Neplatný text artiklu" },
            { 46, "Ekasa : Neplatné referenční číslo" },
            { 47, "Ekasa : Neplatný parametr paragonu" },
            { 176, "Ekasa : FiskalPro je zaneprázdněno, opakujte příkaz. Nejčastěji může nastat na příkazy po FTCLOSE po online dokladu, kdy FiskalPro posílá offline doklady alebo prebieha platba kartou." },
            { 177, "-Ekasa : neočekávaná chyba. Kontaktujte servis FiskalPro. (SK konfigurácia)\n\n-Skontrolujte chdu. (SK konfigurácia)\n\n-Skontroluj platnosť certifikátu ekasy. (SK konfigurácia)\n\n-Skontroluj spojenie na fiskalprobridge (HR konfigurácia, HU konfigurácia)"   },
            { 178, "Ekasa : zastavuji posílání offline fronty . Pokud se posílá offline fronta dokladů, tak obsluha může toto posílání přerušit  pomocí příkazu FTEKASASTOPSEND. Odpověď na tento příkaz je pak 0xB2. K přerušení nedojde okamžitě, ale po dokončení komunikace pro aktuálně posílaný doklad." },
            { 179, "Ekasa : doklad má moc položek . Pokud velikost dokladu přesáhne nastavenou velikost zprávy, FiskalPro vrátí tuto chybu. Pozor za položku sa počíta aj položková zľava. Doplnené: pri návrate sa započítava aj riadok s vytlačením UID pôvodného dokladu. Na počet položiek v doklade má vplyv aj dĺžka textu položky. Počet artiklu v doklade na cca 160-220 podľa hodnôt ktoré sa posielajú na ekasu (dlžka plu...)." },
            { 180, "Ekasa : nelze uplatnit výměnný poukaz. Dôvody:\n\n-Hodnota výměnného poukazu je vyšší než hodnota zboží. Počítá se samostatně pro každou hladinu DPH.\n\n-Poukaz s 20% DPH nemůže být uplatněn pro zboží v 10% DPH. \n\n-Hodnota poukazu musí mať zápornú hodnotu\n\n-chýbajúca predajná položka\n\nEkasa: odpočitateľná záloha (OZ):\n\n-nie je zadaná predajná položka\n\n-OZ nemá rovnakú sadzbu dph ako položka"},
            { 181, "Chyba dat pro příkaz FTGETPRN. Neplatný parametru příkazu." },
            { 182, "Ekasa : není nastavena poloha. Pro mód PORTABLE musí být vždy nastavena poloha. Popis této chyby se zároveň vytiskne." },
            { 183, "Neplatný PIN pro návrat na kartu. Jedná se o PIN obsluhy(ne PIN karty)." },
            { 184, "Neplatný doklad nesmí obsahovat ID zákazníka." },
            { 185, "Nelze uzavřít prodejní doklad bez položek."},
            { 186, "Chyba slevy na položku. Není ve stejně DPH jako položka nebo má vyšší částku než položka nebo nelze zadat slevu na položku na doklad bez položek.\nT6-Nepovolená hodnota-prirážka na položku. Nepovolená hodnota prirážka na doklad" },
            { 187, "Reklama (reklamní sekvence) nenalezena (jakákoliv operace nad reklamní sekvencí, která nebyla předem definována, nebo vůbec neexistuje)" },
            { 188, "Neexistuje žádná reklama (myšleno reklamní kampaň)" },
            { 189, "Reklamní sekvence je prázdná (pokus o spuštění reklamní sekvence, která ještě neobsahuje žádné snímky)" },
            { 190, "Chyba vstupních parametrů pro daný příkaz vztažený k reklamám (např. vstupy pro definici textů, snímků apod.)" },
            { 191, "Chyba maďarského (HU) fiskálu, \nChyba rumunského (RO) fiskalu, \nChyba PL fiskalu. \nChyba BG fiskalu (vráti ak je BG fiskal nedostupny alebo vrátil chybu)" },
            { 192, "Chyba licencie zaokrouhlenia. \nChyba licencie DPH 2025 SK konfigurácia." },
        };
    }
}
