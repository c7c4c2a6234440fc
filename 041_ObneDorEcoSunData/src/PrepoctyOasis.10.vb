' Recalculates the paired net and gross prices held on a catalog object or a card object, and
' provides a percentage discount helper. PrepocetPredajnychCien reads the global settings from the
' unit of work, picks the VAT rate and the price character for each price slot, and passes every
' net/gross pair through VypocitajCenyZdola and then VypocitajCenyZhora, writing the results back
' into the object's properties. VypocitajCenyZdola has two overloads, one taking a tDphSadzba
' object and one taking a bare percentage, and both branch on the price character in the same way.
' When a VAT rate change is reported, the object's AplikacnaLogikaVypnuta flag is held True for
' the whole recalculation and set back to False afterwards.
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports System.Math
Imports ObneDor.Fw.Data

Partial Public Class PrepoctyOasis
    Implements IDisposable


    ''' <summary>
    ''' Recomputes every price pair of lEditObject in place. Each pair is passed ByRef as
    ''' properties, so Visual Basic copies the property values into temporaries, runs the call and
    ''' assigns the temporaries back afterwards. The property setters therefore run after every
    ''' Zdola and every Zhora call, which is twice per pair. An object that is neither a tKatalog
    ''' nor of a type derived from tKarta is left untouched.
    ''' </summary>
    Public Shared Sub PrepocetPredajnychCien(lEditObject As XpoEcoSunRocna, lUow As UnitOfWorkEcoSun)
        Dim lNastaveniaOasis As tNastaveniaOasisGlobal
        ' DirectCast throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun.
        ' This one settings object supplies the rounding mode and the eight default price
        ' characters for both branches below.
        lNastaveniaOasis = DirectCast(lUow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis

        If TypeOf lEditObject Is tKatalog Then
            Dim lKatalog = DirectCast(lEditObject, tKatalog)

            ' The flag is raised only while a VAT rate change is reported and lowered at the end
            ' of this block. No Try/Finally surrounds the calls in between, so an exception from
            ' any of them leaves it set to True.
            If lKatalog.ZmenaSadzbyDPH Then lKatalog.AplikacnaLogikaVypnuta = True

            ' The purchase pair is always treated as wholesale. Zdola rounds the net price, unless
            ' the mode is Zaokruhlenie_999, and rebuilds the gross price from it. The trailing
            ' False keeps the VAT amount on Zaokruhlenie_999. Zdola runs before Zhora for every
            ' pair, so Zhora receives the values Zdola has just written back.
            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaNakupBezDph, lKatalog.CenaNakupSDph, lKatalog.DphSadzba, eCharakterCeny.Veľkoobchodná, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaNakupBezDph, lKatalog.CenaNakupSDph, lKatalog.DphSadzba, eCharakterCeny.Veľkoobchodná, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            ' Slots 1 to 8 take their character from DajCharakterCeny, which is given the object,
            ' the slot number and the slot's default from the settings. A slot whose resulting
            ' character is Maloobchodná or Nepoužívať passes through Zdola unchanged.
            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph1, lKatalog.CenaDph1, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 1, lNastaveniaOasis.CharakterCeny1), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph1, lKatalog.CenaDph1, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 1, lNastaveniaOasis.CharakterCeny1), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph2, lKatalog.CenaDph2, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 2, lNastaveniaOasis.CharakterCeny2), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph2, lKatalog.CenaDph2, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 2, lNastaveniaOasis.CharakterCeny2), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph3, lKatalog.CenaDph3, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 3, lNastaveniaOasis.CharakterCeny3), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph3, lKatalog.CenaDph3, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 3, lNastaveniaOasis.CharakterCeny3), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph4, lKatalog.CenaDph4, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 4, lNastaveniaOasis.CharakterCeny4), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph4, lKatalog.CenaDph4, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 4, lNastaveniaOasis.CharakterCeny4), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph5, lKatalog.CenaDph5, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 5, lNastaveniaOasis.CharakterCeny5), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph5, lKatalog.CenaDph5, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 5, lNastaveniaOasis.CharakterCeny5), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph6, lKatalog.CenaDph6, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 6, lNastaveniaOasis.CharakterCeny6), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph6, lKatalog.CenaDph6, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 6, lNastaveniaOasis.CharakterCeny6), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph7, lKatalog.CenaDph7, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 7, lNastaveniaOasis.CharakterCeny7), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph7, lKatalog.CenaDph7, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 7, lNastaveniaOasis.CharakterCeny7), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph8, lKatalog.CenaDph8, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 8, lNastaveniaOasis.CharakterCeny8), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph8, lKatalog.CenaDph8, lKatalog.DphSadzba, DajCharakterCeny(lEditObject, 8, lNastaveniaOasis.CharakterCeny8), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            ' The S-suffixed pairs repeat the same sequence for a second set of prices. The
            ' purchase pair stays wholesale, but slots 1 to 8 here take CharakterCenyN straight
            ' from the settings without going through DajCharakterCeny.
            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaNakupBezDphS, lKatalog.CenaNakupSDphS, lKatalog.DphSadzba, eCharakterCeny.Veľkoobchodná, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaNakupBezDphS, lKatalog.CenaNakupSDphS, lKatalog.DphSadzba, eCharakterCeny.Veľkoobchodná, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph1S, lKatalog.CenaDph1S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny1, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph1S, lKatalog.CenaDph1S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny1, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph2S, lKatalog.CenaDph2S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny2, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph2S, lKatalog.CenaDph2S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny2, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph3S, lKatalog.CenaDph3S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny3, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph3S, lKatalog.CenaDph3S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny3, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph4S, lKatalog.CenaDph4S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny4, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph4S, lKatalog.CenaDph4S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny4, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph5S, lKatalog.CenaDph5S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny5, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph5S, lKatalog.CenaDph5S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny5, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph6S, lKatalog.CenaDph6S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny6, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph6S, lKatalog.CenaDph6S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny6, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph7S, lKatalog.CenaDph7S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny7, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph7S, lKatalog.CenaDph7S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny7, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            PrepoctyOasis.VypocitajCenyZdola(lKatalog.CenaBezDph8S, lKatalog.CenaDph8S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny8, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
            PrepoctyOasis.VypocitajCenyZhora(lKatalog.CenaBezDph8S, lKatalog.CenaDph8S, lKatalog.DphSadzba, lNastaveniaOasis.CharakterCeny8, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

            ' ZmenaSadzbyDPH is tested again here rather than remembered from the start, so the
            ' flag is reset only if the change is still reported at this point.
            If lKatalog.ZmenaSadzbyDPH Then lKatalog.AplikacnaLogikaVypnuta = False
        End If


        ' IsSubclassOf returns False for the type itself, so this branch runs only for objects
        ' whose runtime type derives from tKarta. The test is independent of the tKatalog check
        ' above, so an object matching both would be recalculated by both blocks.
        If lEditObject.GetType().IsSubclassOf((GetType(tKarta))) Then
            Dim lKarta = DirectCast(lEditObject, tKarta)

            ' A card with no Katalog gets no recalculation at all, because the VAT-change test
            ' below reads the catalog's flag.
            If lKarta.Katalog IsNot Nothing Then

                ' The trigger is the linked catalog's ZmenaSadzbyDPH, while the flag being
                ' switched is the card's own AplikacnaLogikaVypnuta.
                If lKarta.Katalog.ZmenaSadzbyDPH Then lKarta.AplikacnaLogikaVypnuta = True

                ' Cards get the rate through DajDphSadzba rather than a DphSadzba property. If
                ' that yields Nothing, Zdola falls back to zero percent for the VAT amount.
                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaNakupBezDph, lKarta.CenaNakupSDph, lKarta.DajDphSadzba, eCharakterCeny.Veľkoobchodná, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaNakupBezDph, lKarta.CenaNakupSDph, lKarta.DajDphSadzba, eCharakterCeny.Veľkoobchodná, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                ' Uses the same slot order and character lookup as the catalog branch, with
                ' DajCharakterCeny given lEditObject and the slot number.
                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph1, lKarta.CenaDph1, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 1, lNastaveniaOasis.CharakterCeny1), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph1, lKarta.CenaDph1, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 1, lNastaveniaOasis.CharakterCeny1), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph2, lKarta.CenaDph2, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 2, lNastaveniaOasis.CharakterCeny2), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph2, lKarta.CenaDph2, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 2, lNastaveniaOasis.CharakterCeny2), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph3, lKarta.CenaDph3, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 3, lNastaveniaOasis.CharakterCeny3), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph3, lKarta.CenaDph3, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 3, lNastaveniaOasis.CharakterCeny3), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph4, lKarta.CenaDph4, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 4, lNastaveniaOasis.CharakterCeny4), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph4, lKarta.CenaDph4, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 4, lNastaveniaOasis.CharakterCeny4), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph5, lKarta.CenaDph5, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 5, lNastaveniaOasis.CharakterCeny5), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph5, lKarta.CenaDph5, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 5, lNastaveniaOasis.CharakterCeny5), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph6, lKarta.CenaDph6, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 6, lNastaveniaOasis.CharakterCeny6), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph6, lKarta.CenaDph6, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 6, lNastaveniaOasis.CharakterCeny6), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph7, lKarta.CenaDph7, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 7, lNastaveniaOasis.CharakterCeny7), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph7, lKarta.CenaDph7, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 7, lNastaveniaOasis.CharakterCeny7), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph8, lKarta.CenaDph8, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 8, lNastaveniaOasis.CharakterCeny8), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph8, lKarta.CenaDph8, lKarta.DajDphSadzba, DajCharakterCeny(lEditObject, 8, lNastaveniaOasis.CharakterCeny8), lNastaveniaOasis.ZaokruhleniePredajnychCien, False)


                ' This is the card's second price set. The purchase pair stays wholesale, and
                ' slots 1 to 8 use the characters from the settings directly.
                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaNakupBezDphS, lKarta.CenaNakupSDphS, lKarta.DajDphSadzba, eCharakterCeny.Veľkoobchodná, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaNakupBezDphS, lKarta.CenaNakupSDphS, lKarta.DajDphSadzba, eCharakterCeny.Veľkoobchodná, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph1S, lKarta.CenaDph1S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny1, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph1S, lKarta.CenaDph1S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny1, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph2S, lKarta.CenaDph2S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny2, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph2S, lKarta.CenaDph2S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny2, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph3S, lKarta.CenaDph3S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny3, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph3S, lKarta.CenaDph3S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny3, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph4S, lKarta.CenaDph4S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny4, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph4S, lKarta.CenaDph4S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny4, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph5S, lKarta.CenaDph5S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny5, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph5S, lKarta.CenaDph5S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny5, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph6S, lKarta.CenaDph6S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny6, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph6S, lKarta.CenaDph6S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny6, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph7S, lKarta.CenaDph7S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny7, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph7S, lKarta.CenaDph7S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny7, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                PrepoctyOasis.VypocitajCenyZdola(lKarta.CenaBezDph8S, lKarta.CenaDph8S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny8, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)
                PrepoctyOasis.VypocitajCenyZhora(lKarta.CenaBezDph8S, lKarta.CenaDph8S, lKarta.DajDphSadzba, lNastaveniaOasis.CharakterCeny8, lNastaveniaOasis.ZaokruhleniePredajnychCien, False)

                ' Resets the card's flag under the catalog condition, which is evaluated again at
                ' this point.
                If lKarta.Katalog.ZmenaSadzbyDPH Then lKarta.AplikacnaLogikaVypnuta = False

            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the discounted price: the original price minus one hundredth of itself times the
    ''' percentage, rounded by Matematicke.Round2 with lZaokruhlenie. A zero percentage leaves the
    ''' price unchanged before rounding, a negative one raises it, and a percentage above 100 gives
    ''' a negative price.
    ''' </summary>
    Public Shared Function VypocitajZlavuNaCene(lPovodnaCena As Decimal, lPercentoZlavy As Decimal, lZaokruhlenie As Integer) As Decimal
        Dim lZlacnenaCena As Decimal
        lZlacnenaCena = lPovodnaCena

        ' For 200 and 15 percent: 200 / 100 = 2, then 2 * 15 = 30, then 200 - 30 = 170 before
        ' rounding.
        lZlacnenaCena = (lPovodnaCena - ((lPovodnaCena / 100) * lPercentoZlavy))

        Return Matematicke.Round2(lZlacnenaCena, lZaokruhlenie)
    End Function


    ''' <summary>
    ''' Derives the gross price from the net price for wholesale and combined prices. For
    ''' Maloobchodná and Nepoužívať both ByRef values come back unchanged, and so does any value not
    ''' listed, because there is no Case Else. The net price is rounded first, so the gross price is
    ''' always built on the rounded base. ZaokruhlitAjCenuSDPH decides whether DajDphZoZakladu uses
    ''' the caller's rounding mode or Zaokruhlenie_999 for the VAT amount.
    ''' </summary>
    Public Shared Sub VypocitajCenyZdola(ByRef lCenaBez As Decimal, ByRef lCenaDph As Decimal, lDphSadzba As tDphSadzba, lCharakter As eCharakterCeny, lZaokruhlenie As eZaokruhlenie, Optional ZaokruhlitAjCenuSDPH As Boolean = False)
        Dim percenta As Decimal

        ' A missing rate object is treated as zero percent instead of raising
        ' NullReferenceException.
        percenta = 0
        If lDphSadzba IsNot Nothing Then
            percenta = lDphSadzba.Percento
        End If

        Select Case lCharakter
            ' Empty branch: both prices keep the values passed in.
            Case eCharakterCeny.Maloobchodná

            Case eCharakterCeny.Veľkoobchodná

                ' With Zaokruhlenie_999 the Round2 call is skipped entirely, so the net price
                ' keeps the precision it arrived with.
                If Not lZaokruhlenie = eZaokruhlenie.Zaokruhlenie_999 Then
                    lCenaBez = Matematicke.Round2(lCenaBez, lZaokruhlenie)
                End If

                If ZaokruhlitAjCenuSDPH Then
                    ' The gross price is the rounded net price plus the VAT computed on it. With
                    ' the caller's mode, the net price and the VAT amount are each rounded
                    ' separately and then added.
                    lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, percenta, lZaokruhlenie)
                Else
                    ' Every call in PrepocetPredajnychCien passes False, so that method always
                    ' takes this branch. The VAT amount is requested with Zaokruhlenie_999
                    ' whatever mode the settings hold.
                    lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, percenta, eZaokruhlenie.Zaokruhlenie_999)
                End If
            ' Nepoužívať also leaves both values exactly as passed in.
            Case eCharakterCeny.Nepoužívať

            ' In this method Kombinovaná runs the same steps as Veľkoobchodná, recomputing the
            ' gross price from the net one.
            Case eCharakterCeny.Kombinovaná

                If Not lZaokruhlenie = eZaokruhlenie.Zaokruhlenie_999 Then
                    lCenaBez = Matematicke.Round2(lCenaBez, lZaokruhlenie)
                End If

                'cena s DPH sa vypočíta: zaklad + DPH zo zakladu = cela s DPH
                If ZaokruhlitAjCenuSDPH Then
                    lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, percenta, lZaokruhlenie)
                Else
                    lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, percenta, eZaokruhlenie.Zaokruhlenie_999)
                End If

        End Select
    End Sub


    ''' <summary>
    ''' Uses the same algorithm as the tDphSadzba overload, but the VAT percentage arrives as a
    ''' plain Decimal, so there is no Nothing check or zero fallback here. Any change to rounding or
    ''' character handling has to be made in both overloads to keep their results the same.
    ''' </summary>
    Public Shared Sub VypocitajCenyZdola(ByRef lCenaBez As Decimal, ByRef lCenaDph As Decimal, lPercento As Decimal, lCharakter As eCharakterCeny, lZaokruhlenie As eZaokruhlenie, Optional ZaokruhlitAjCenuSDPH As Boolean = False)

        ' As in the other overload, unlisted enum values fall through without changing either
        ' price.
        Select Case lCharakter
            Case eCharakterCeny.Maloobchodná

            Case eCharakterCeny.Veľkoobchodná

                ' Net-price rounding is skipped for Zaokruhlenie_999, as in the tDphSadzba
                ' overload.
                If Not lZaokruhlenie = eZaokruhlenie.Zaokruhlenie_999 Then
                    lCenaBez = Matematicke.Round2(lCenaBez, lZaokruhlenie)
                End If

                ' This flag chooses only how the VAT amount is rounded. The net price has already
                ' been rounded by lZaokruhlenie regardless of it.
                If ZaokruhlitAjCenuSDPH Then
                    lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, lPercento, lZaokruhlenie)
                Else
                    lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, lPercento, eZaokruhlenie.Zaokruhlenie_999)
                End If
            ' Nepoužívať leaves both prices untouched.
            Case eCharakterCeny.Nepoužívať

            Case eCharakterCeny.Kombinovaná

                ' This is the same net-price rounding as the wholesale branch, written on one
                ' line.
                If Not lZaokruhlenie = eZaokruhlenie.Zaokruhlenie_999 Then lCenaBez = Matematicke.Round2(lCenaBez, lZaokruhlenie)


                'cena s DPH sa vypočíta: zaklad + DPH zo zakladu = cela s DPH
                If ZaokruhlitAjCenuSDPH Then
                    lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, lPercento, lZaokruhlenie)
                Else
                    ' With the default False, the VAT amount is requested with Zaokruhlenie_999
                    ' and added to the already rounded net price.
                    lCenaDph = lCenaBez + DatoveFunkcieEcosun.DajDphZoZakladu(lCenaBez, lPercento, eZaokruhlenie.Zaokruhlenie_999)
                End If

        End Select
    End Sub


End Class
