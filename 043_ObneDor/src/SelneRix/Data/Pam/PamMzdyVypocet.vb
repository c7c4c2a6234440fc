Imports ObneDor.Fw.Xpo
#Region "PamVypocet->MzdaVypocet naplna/predpacuje Mzdový List"
Namespace SelneRix.Data.Pam
Partial Public Class VypocetMzdy
    Partial Public Structure PamMzdyVypocet
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property Fond() As Decimal
            Get
                ' PamMzdyVypocet is a Structure, so assigning it or reading it from a property,
                ' array or list gives a copy. Setting a field on that copy does not change the
                ' original, and VB rejects assigning a member of a structure returned directly by
                ' a property. Every getter here returns its backing field as is, with no
                ' computing, rounding or caching.
                Return _Fond
            End Get
            Set(value As Decimal)
                ' Setters store the value as given with no range check. Negative, zero and very
                ' large amounts are all accepted. Decimal keeps every digit passed in, so 12.345
                ' stays 12.345, and rounding to cents is left to whoever sets it.
                _Fond = value
            End Set
        End Property
        ''' <summary>
        ''' FondDni is stored independently of Fond, and setting one never changes the other.
        ''' </summary>
        Public Property FondDni() As Decimal
            Get
                Return _FondDni
            End Get
            Set(value As Decimal)
                _FondDni = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property Sviatky() As Decimal
            Get
                Return _Sviatky
            End Get
            Set(value As Decimal)
                _Sviatky = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property OdpracovaneDni() As Decimal
            Get
                ' OdpracovaneDni and OdpracovaneHodiny are not linked. For example, 20 days with 0
                ' hours is a state that can be stored.
                Return _OdpracovaneDni
            End Get
            Set(value As Decimal)
                _OdpracovaneDni = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property OdpracovaneHodiny() As Decimal
            Get
                Return _OdpracovaneHodiny
            End Get
            Set(value As Decimal)
                _OdpracovaneHodiny = value
            End Set
        End Property

        ''' <summary>
        ''' pocet hodin, za ktore je zamestnancovi poskytovana nahrada v cri, ale iba ak cas prekazky v praci zacina pred jeho hodinou odchodu do prace a pripadne 
        ''' plati, ze napr zamestnanec odpra od nocnej sm 90 hodin, z toho 30 su hodiny dovolenky, dovolenku cerpa (3 dni, ale pre zamestnanca, ktory odpra 
        ''' od 4-8-12h je to 40 hodin), ale tie 30 hodin dovolenky mu z norm hod odpra nesodzi, cize ostava mu ich imaginarne 20, ale na zaplatu dovo+nahr,
        ''' ma narok az z 60 hodin, takze narok nema, cize v tomto parametri uvadzame, ze nema narok na nahradu z dovolenky, len na dov s 90%
        ''' </summary>
        ''' <remarks>when absence beging before working time=60,but employee worked only 20h=employee aquired nothing</remarks>
        Public Property PocetHodinDovolenka() As Decimal
            Get
                ' This is a plain stored count. The setter applies none of the entitlement rules
                ' above and accepts any value.
                Return _PocetHodinDovolenka
            End Get
            Set(value As Decimal)
                _PocetHodinDovolenka = value
            End Set
        End Property
        ''' <summary>
        ''' ak zamestnanec v rozvrhu prac dni ma sviatok, a je neodpracuje, s tymto uvadza pocet hodin v sviatkoch, ktore v rozvrhu 
        ''' prac dni ma, v ROZVRHU ale HO NEODPRACUJE
        ''' </summary>
        Public Property PocetHodNahrZaSviatok() As Decimal
            Get
                Return _PocetHodNahrZaSviatok
            End Get
            Set(value As Decimal)
                _PocetHodNahrZaSviatok = value
            End Set
        End Property
        ''' <summary>
        ''' hodiny za ktore zamestnanec nedostal mzdu, uvedu sa v tomto parametri a zo sadzby pracovnej prestavky (z rozvrhu prac dni) sa odvodi nahrada
        ''' </summary>
        Public Property DniNahradaPrijmu() As Decimal
            Get
                Return _DniNahradaPrijmu
            End Get
            Set(value As Decimal)
                _DniNahradaPrijmu = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property PnOsetrovMater() As Decimal
            Get
                Return _PnOsetrovMater
            End Get
            Set(value As Decimal)
                _PnOsetrovMater = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property DniOtcovskeBezDavky() As Integer
            Get
                ' DniOtcovskeBezDavky is Integer while most day counts here are Decimal, so it
                ' cannot hold half days. Converting with CInt rounds halves to even: 2.5 gives 2
                ' and 3.5 gives 4.
                Return _DniOtcovskeBezDavky
            End Get
            Set(value As Integer)
                _DniOtcovskeBezDavky = value
            End Set
        End Property
        ''' <summary>
        ''' PRIEMER na nahradu
        ''' </summary>
        Public Property PriemerNaNahradu() As Decimal
            Get
                Return _PriemerNaNahradu
            End Get
            Set(value As Decimal)
                _PriemerNaNahradu = value
            End Set
        End Property
        ''' <summary>
        ''' ak boli dni prekazky 80% z priemeru (napr. pri nahrade za PN)
        ''' ALE ak je toto cislo,cize povod nahrady je PN
        ''' </summary>
        Public Property PriemerPrekazky80Perc() As Decimal
            Get
                Return _PriemerPrekazky80Perc
            End Get
            Set(value As Decimal)
                _PriemerPrekazky80Perc = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property HrubaMzda() As Decimal
            Get
                Return _HrubaMzda
            End Get
            Set(value As Decimal)
                ' Setting HrubaMzda does not recompute CistaMzda, ZrazkySpolu, any assessment base
                ' or any contribution. All of them are independent stored values that the
                ' calculation has to keep consistent itself.
                _HrubaMzda = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        ''' <remarks>po odpočítaní daní a iných povinných odvodov, záloh na mzdu, pôžičiek</remarks>
        Public Property CistaMzda() As Decimal
            Get
                Return _CistaMzda
            End Get
            Set(value As Decimal)
                ' CistaMzda is not derived from HrubaMzda minus ZrazkySpolu here. With HrubaMzda
                ' 1000 and ZrazkySpolu 250, it stays at its last assigned value, not 750, until it
                ' is set.
                _CistaMzda = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        ''' <remarks>vsetky zrazky spolu = Poistne na socialne poistenie, nemocenske poistenie Zamestnanec, danz prijmu ,...</remarks>
        Public Property ZrazkySpolu() As Decimal
            Get
                ' ZrazkySpolu is not summed from the separate deduction properties. It holds
                ' whatever was last assigned, so after Dan, SpOdvodZamestnanec or any other
                ' deduction changes, it must be set again to stay in step.
                Return _ZrazkySpolu
            End Get
            Set(value As Decimal)
                _ZrazkySpolu = value
            End Set
        End Property
        ''' <summary>
        ''' uspornym plneniam sa neprihliada
        ''' MZDOVY LIST
        ''' </summary>
        Public Property DDSZamestnanec() As Decimal
            Get
                Return _DDSZamestnanec
            End Get
            Set(value As Decimal)
                _DDSZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' d.d.s. zamestnavatela
        ''' MZDOVY LIST
        ''' </summary>
        Public Property DDSZamestnavatel() As Decimal
            Get
                Return _DDSZamestnavatel
            End Get
            Set(value As Decimal)
                _DDSZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property ZdravotnePoistenieZamestnavatel() As Decimal
            Get
                Return _ZdravotnePoistenieZamestnavatel
            End Get
            Set(value As Decimal)
                _ZdravotnePoistenieZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property ZdravotnePoistenieZamestnanec() As Decimal
            Get
                Return _ZdravotnePoistenieZamestnanec
            End Get
            Set(value As Decimal)
                _ZdravotnePoistenieZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' ZP ODVOD Z DIVIDEND
        ''' </summary>
        Public Property ZdravotnePoistenieZamestnanecDividendy() As Decimal
            Get
                ' ZdravotnePoistenieZamestnanecDividendy is separate from
                ' ZdravotnePoistenieZamestnanec, and setting one leaves the other unchanged.
                Return _ZdravotnePoistenieZamestnanecDividendy
            End Get
            Set(value As Decimal)
                _ZdravotnePoistenieZamestnanecDividendy = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property NpOdvodZamestnavatel() As Decimal
            Get
                Return _NpOdvodZamestnavatel
            End Get
            Set(value As Decimal)
                _NpOdvodZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property NpOdvodZamestnanec() As Decimal
            Get
                Return _NpOdvodZamestnanec
            End Get
            Set(value As Decimal)
                _NpOdvodZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property SpOdvodZamestnavatel() As Decimal
            Get
                Return _SpOdvodZamestnavatel
            End Get
            Set(value As Decimal)
                _SpOdvodZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property SpOdvodZamestnanec() As Decimal
            Get
                Return _SpOdvodZamestnanec
            End Get
            Set(value As Decimal)
                _SpOdvodZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property IpOdvodZamestnavatel() As Decimal
            Get
                Return _IpOdvodZamestnavatel
            End Get
            Set(value As Decimal)
                _IpOdvodZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property IpOdvodZamestnanec() As Decimal
            Get
                Return _IpOdvodZamestnanec
            End Get
            Set(value As Decimal)
                _IpOdvodZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property PvnOdvodZamestnavatel() As Decimal
            Get
                Return _PvnOdvodZamestnavatel
            End Get
            Set(value As Decimal)
                _PvnOdvodZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property PfpOdvodZamestnavatel() As Decimal
            Get
                Return _PfpOdvodZamestnavatel
            End Get
            Set(value As Decimal)
                _PfpOdvodZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property PvnOdvodZamestnanec() As Decimal
            Get
                Return _PvnOdvodZamestnanec
            End Get
            Set(value As Decimal)
                _PvnOdvodZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property UpOdvodZamestnavatel() As Decimal
            Get
                Return _UpOdvodZamestnavatel
            End Get
            Set(value As Decimal)
                _UpOdvodZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property GpOdvodZamestnavatel() As Decimal
            Get
                Return _GpOdvodZamestnavatel
            End Get
            Set(value As Decimal)
                _GpOdvodZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property RfsOdvodZamestnavatel() As Decimal
            Get
                Return _RfsOdvodZamestnavatel
            End Get
            Set(value As Decimal)
                _RfsOdvodZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VratenePoistneZPredchRokovZamestnanec() As Decimal
            Get
                Return _VratenePoistneZPredchRokovZamestnanec
            End Get
            Set(value As Decimal)
                _VratenePoistneZPredchRokovZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property ZdravotnePoistenieBPDZamestnanec() As Decimal
            Get
                Return _ZdravotnePoistenieBPDZamestnanec
            End Get
            Set(value As Decimal)
                _ZdravotnePoistenieBPDZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST, zrazka Nemocenske BPD zamestnanec
        ''' </summary>
        Public Property NpOdvodBPDZamestnanec() As Decimal
            Get
                ' The BPD contribution fields are stored apart from NpOdvodZamestnanec,
                ' SpOdvodZamestnanec and the others, and are not added into them.
                Return _NpOdvodBPDZamestnanec
            End Get
            Set(value As Decimal)
                _NpOdvodBPDZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property SpOdvodBPDZamestnanec() As Decimal
            Get
                Return _SpOdvodBPDZamestnanec
            End Get
            Set(value As Decimal)
                _SpOdvodBPDZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST, zrazka Starobne poistenie BPD zamestnanec
        ''' </summary>
        Public Property OspOdvodBPDZamestnanec() As Decimal
            Get
                Return _OspOdvodBPDZamestnanec
            End Get
            Set(value As Decimal)
                _OspOdvodBPDZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' Odvod zamestnanca do'Osobitneho poistneho fondu
        ''' </summary>
        Public Property OspOdvodZamestnanec() As Decimal
            Get
                Return _OspOdvodZamestnanec
            End Get
            Set(value As Decimal)
                _OspOdvodZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property IpOdvodBPDZamestnanec() As Decimal
            Get
                Return _IpOdvodBPDZamestnanec
            End Get
            Set(value As Decimal)
                _IpOdvodBPDZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST, zrazka Poistne zamestnanec BPD
        ''' </summary>
        Public Property PvnOdvodBPDZamestnanec() As Decimal
            Get
                Return _PvnOdvodBPDZamestnanec
            End Get
            Set(value As Decimal)
                _PvnOdvodBPDZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST, zrazka dan
        ''' </summary>
        Public Property Dan() As Decimal
            Get
                Return _Dan
            End Get
            Set(value As Decimal)
                _Dan = value
            End Set
        End Property
        ''' <summary>
        ''' dorovnanie dane z predchadzajucich zdanovacich obdobi -odratava sa zo zaplatenej dane a zo zakladov dane
        '''  pri preplatkoch dane  sa vysledne cislo uvedie zapornou hodnotou
        ''' </summary>
        Public Property DanOpravaMinObdobia() As Decimal
            Get
                Return _DanOpravaMinObdobia
            End Get
            Set(value As Decimal)
                _DanOpravaMinObdobia = value
            End Set
        End Property
        ''' <summary>
        ''' DanInyStat is independent of Dan and DanOpravaMinObdobia, and no total of the three is
        ''' kept here.
        ''' </summary>
        Public Property DanInyStat() As Decimal
            Get
                Return _DanInyStat
            End Get
            Set(value As Decimal)
                _DanInyStat = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        ''' <remarks>TRUE ->mesiac sa nenapocita, FALSE->mesiac sa napocita</remarks>
        Public Property Uzamknute() As Boolean
            Get
                ' A new or default PamMzdyVypocet has every Boolean False, every number 0 and
                ' every String Nothing, because a Structure's fields take their type defaults.
                ' Uzamknute and Prvy therefore start as False.
                Return _Uzamknute
            End Get
            Set(value As Boolean)
                _Uzamknute = value
            End Set
        End Property
        ''' <summary>
        ''' ak TRUE each pre každý mesiac, aj prvý, FALSE->len 2. a ďalšie mesiace (resp. ak RealGross = 0tak tým sprav aj o prvom mesiaci)
        ''' </summary>
        Public Property Prvy() As Boolean
            Get
                Return _Prvy
            End Get
            Set(value As Boolean)
                _Prvy = value
            End Set
        End Property
        ''' <summary>
        ''' ak TRUE daj cistu mzdu</summary>
        Public Property ZahranicnaLegislativa() As Boolean
            Get
                Return _ZahranicnaLegislativa
            End Get
            Set(value As Boolean)
                _ZahranicnaLegislativa = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        ''' <remarks>sem sa daju hodnoty, ktore su z legislativneho zdovodnenia zle. V php komponente sa pri poradi riadkov zacina zle
        ''' ak sa v plat.dokladoch vypocita mzda a potom si danu hodnotu niekto zmeni, pri opetovnom vypocte sa hodnota v PD prepise
        ''' vypoctom, teraz, ale mzdu stornujeme a nuluje sa aj poradove cislo riadka</remarks>
        Public Property ManualneZmenene() As String
            Get
                ' ManualneZmenene starts as Nothing, not an empty string, so callers must allow
                ' for Nothing before calling string members on it.
                Return _ManualneZmenene
            End Get
            Set(value As String)
                _ManualneZmenene = value
            End Set
        End Property
        ''' <summary>
        ''' ak existuje SOLLATRA, ako pevne cislo alebo ako percento, resp. spevnena hodnota
        ''' 25.1.2016 - MZDOVY LIST, zrazka PSS
        ''' zamestnancove prispevky na SOLLATRA (transformacia II. pilier) sa platili do 31.decembra 2016 bez ohľadu na dátm
        '''  vzniku pracovného pomeru na odvody do II. PILIERU SPOLOCNOSTI POISTOVNE (odvod 1- zamestnavatel)
        ''' </summary>
        Public Property PrispevokSOLLATRA() As Decimal
            Get
                ' The structure holds no flag saying whether PrispevokSOLLATRA is an amount or a
                ' percentage, so its reader must know which one the setter meant.
                Return _PrispevokSOLLATRA
            End Get
            Set(value As Decimal)
                _PrispevokSOLLATRA = value
            End Set
        End Property
        ''' <summary>
        ''' Vymeriavací základ pre výpočet poistného ZP zamestnanec - pre nesledovanie mzdovych VZ
        ''' pravdepodobný DVZ prislušného mesiaca
        ''' </summary>
        ''' <remarks>MZDOVY LIST</remarks>
        Public Property VymeriavaciZakladZP() As Decimal
            Get
                ' VymeriavaciZakladZP is stored independently of VymeriavaciZakladZPDividendy and
                ' VymeriavaciZakladZPztel.
                Return _VymeriavaciZakladZP
            End Get
            Set(value As Decimal)
                _VymeriavaciZakladZP = value
            End Set
        End Property
        ''' <summary>
        ''' Vymeriavací základ pre výpočet poistného ZP zamestnanec zo zeleneho trojuholnika
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymeriavaciZakladZPztel() As Decimal
            Get
                Return _VymeriavaciZakladZPztel
            End Get
            Set(value As Decimal)
                _VymeriavaciZakladZPztel = value
            End Set
        End Property
        ''' <summary>
        ''' Vymeriavací základ pre výpočet poistného z dividend ZP zamestnanec - pre nesledovanie mzdovych VZ
        ''' pravdepodobný DVZ prislušného mesiaca
        ''' </summary>
        ''' <remarks>MZDOVY LIST</remarks>
        Public Property VymeriavaciZakladZPDividendy() As Decimal
            Get
                Return _VymeriavaciZakladZPDividendy
            End Get
            Set(value As Decimal)
                _VymeriavaciZakladZPDividendy = value
            End Set
        End Property
        ''' <summary>
        ''' ostatne zrazky  (prvky=ostatne zrazky) D219702
        ''' MZDOVY LIST
        ''' </summary>
        Public Property OstatneZrazky() As Decimal
            Get
                Return _OstatneZrazky
            End Get
            Set(value As Decimal)
                _OstatneZrazky = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre NP - zamestnanec D211581, D226862
        ''' </summary>
        Public Property VymeriavaciZakladNPZamestnanec() As Decimal
            Get
                Return _VymeriavaciZakladNPZamestnanec
            End Get
            Set(value As Decimal)
                _VymeriavaciZakladNPZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymerZakladNPZamestnavatel() As Decimal
            Get
                Return _VymerZakladNPZamestnavatel
            End Get
            Set(value As Decimal)
                _VymerZakladNPZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        '''  VZ pre SP - zamestnanec
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymeriavaciZakladSPZamestnanec() As Decimal
            Get
                Return _VymeriavaciZakladSPZamestnanec
            End Get
            Set(value As Decimal)
                _VymeriavaciZakladSPZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' VZ prisposobovaci pre SP (len v PD)
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VZOspZamestnanec() As Decimal
            Get
                Return _VZOspZamestnanec
            End Get
            Set(value As Decimal)
                _VZOspZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre SP - zamestnavatela
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymerZakladSPZamestnavatel() As Decimal
            Get
                Return _VymerZakladSPZamestnavatel
            End Get
            Set(value As Decimal)
                _VymerZakladSPZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre IP - zamestnanec
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymeriavaciZakladIPZamestnanec() As Decimal
            Get
                Return _VymeriavaciZakladIPZamestnanec
            End Get
            Set(value As Decimal)
                _VymeriavaciZakladIPZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre IP -zamestnavatela
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymerZakladIPZamestnavatel() As Decimal
            Get
                Return _VymerZakladIPZamestnavatel
            End Get
            Set(value As Decimal)
                _VymerZakladIPZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre ostatne PvN -zamestnanca
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymeriavaciZakladPvnZamestnanec() As Decimal
            Get
                Return _VymeriavaciZakladPvnZamestnanec
            End Get
            Set(value As Decimal)
                _VymeriavaciZakladPvnZamestnanec = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre ostatne PvN -zamestnavatela
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymerZakladPvNZamestnavatel() As Decimal
            Get
                Return _VymerZakladPvNZamestnavatel
            End Get
            Set(value As Decimal)
                _VymerZakladPvNZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre PFP -zamestnavatela
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymerZakladPFPZamestnavatel() As Decimal
            Get
                Return _VymerZakladPFPZamestnavatel
            End Get
            Set(value As Decimal)
                _VymerZakladPFPZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre UP zamestnavatela
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymerZakladUPZamestnavatel() As Decimal
            Get
                Return _VymerZakladUPZamestnavatel
            End Get
            Set(value As Decimal)
                _VymerZakladUPZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre GP zamestnavatela
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymerZakladGPZamestnavatel() As Decimal
            Get
                Return _VymerZakladGPZamestnavatel
            End Get
            Set(value As Decimal)
                _VymerZakladGPZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre RFS zamestnavatela
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymerZakladRFSZamestnavatel() As Decimal
            Get
                Return _VymerZakladRFSZamestnavatel
            End Get
            Set(value As Decimal)
                _VymerZakladRFSZamestnavatel = value
            End Set
        End Property
        ''' <summary>
        ''' VZ pre dan
        ''' MZDOVY LIST
        ''' </summary>
        Public Property VymeriavaciZakladDane() As Decimal
            Get
                Return _VymeriavaciZakladDane
            End Get
            Set(value As Decimal)
                _VymeriavaciZakladDane = value
            End Set
        End Property
        ''' <summary>
        ''' internal zalohy na mzdu PRIJMI, v 1 zvonka ako hotove alebo ako prevod na ucet, zalohy z predchadzajuceho obdobia
        ''' ZBotr internal zalohy na mzdu VYDAJE, v 2-3 banke, zalohy z predchadzajuceho obdobia
        ''' ak v parametri je hodnota, vyrokovaju sa prikazy firmy, ak hodnota je upravit, naplnia sa
        ''' MZDOVY LIST
        ''' pojde z firmy formou prikazu
        ''' </summary>
        Public Property Zalohy() As Decimal
            Get
                ' Zalohy is only stored. Setting it does not reduce CistaMzda or change
                ' ZrazkySpolu.
                Return _Zalohy
            End Get
            Set(value As Decimal)
                _Zalohy = value
            End Set
        End Property
        ''' <summary>
        ''' CenaPrace has no enforced link to HrubaMzda or to the employer contributions.
        ''' </summary>
        Public Property CenaPrace() As Decimal
            Get
                Return _CenaPrace
            End Get
            Set(value As Decimal)
                _CenaPrace = value
            End Set
        End Property
        ''' <summary>
        ''' Počet dni preproplatenej dovolenky za predchadzajuci rok
        ''' </summary>
        Public Property PocDni() As Integer
            Get
                ' PocDni is Integer, so fractional day counts are lost on conversion in the same
                ' way as for other Integer day fields.
                Return _PocDni
            End Get
            Set(value As Integer)
                _PocDni = value
            End Set
        End Property
        ''' <summary>
        ''' Počet dni strajku, vylucenia z kalild dni A; 
        ''' v php v komponente sa     ak je plnene 'strajk', tak z mesacneho v.z. alebo zadaneho v.z. sa odpocita
        ''' </summary>
        Public Property PocDniStrajku() As Integer
            Get
                ' PocDniStrajku is a plain Integer. Nothing here subtracts it from any assessment
                ' base.
                Return _PocDniStrajku
            End Get
            Set(value As Integer)
                _PocDniStrajku = value
            End Set
        End Property
        Public Property DniObdPar26() As Integer
            Get
                Return _DniObdPar26
            End Get
            Set(value As Integer)
                _DniObdPar26 = value
            End Set
        End Property
        Public Property VynimkaVZ() As Integer
            Get
                Return _VynimkaVZ
            End Get
            Set(value As Integer)
                _VynimkaVZ = value
            End Set
        End Property
        ''' <summary>
        ''' RozsahSP is Nothing until assigned.
        ''' </summary>
        Public Property RozsahSP() As String
            Get
                Return _RozsahSP
            End Get
            Set(value As String)
                _RozsahSP = value
            End Set
        End Property
        ''' <summary>
        ''' ZakladMesacnejDane and VymeriavaciZakladDane are separate stored values, and neither is
        ''' computed from the other.
        ''' </summary>
        Public Property ZakladMesacnejDane() As Decimal
            Get
                Return _ZakladMesacnejDane
            End Get
            Set(value As Decimal)
                _ZakladMesacnejDane = value
            End Set
        End Property
        ''' <summary>
        ''' DanovyBonus is stored separately from Dan. Any netting of the bonus against the tax is
        ''' not done by these properties.
        ''' </summary>
        Public Property DanovyBonus() As Decimal
            Get
                Return _DanovyBonus
            End Get
            Set(value As Decimal)
                _DanovyBonus = value
            End Set
        End Property
        ''' <summary>
        ''' HrubaMzdaBezPrispevkuUP is independent of HrubaMzda. Nothing checks that it is not
        ''' larger.
        ''' </summary>
        Public Property HrubaMzdaBezPrispevkuUP() As Decimal
            Get
                Return _HrubaMzdaBezPrispevkuUP
            End Get
            Set(value As Decimal)
                _HrubaMzdaBezPrispevkuUP = value
            End Set
        End Property
        Public Property RocNarokDovTyzdne() As Decimal
            Get
                Return _RocNarokDovTyzdne
            End Get
            Set(value As Decimal)
                _RocNarokDovTyzdne = value
            End Set
        End Property
        Public Property DovolenkaZostatokMinRok() As Decimal
            Get
                Return _DovolenkaZostatokMinRok
            End Get
            Set(value As Decimal)
                _DovolenkaZostatokMinRok = value
            End Set
        End Property
        Public Property DovolenkaNarok() As Decimal
            Get
                Return _DovolenkaNarok
            End Get
            Set(value As Decimal)
                _DovolenkaNarok = value
            End Set
        End Property
        Public Property DodatocnaDovolenka() As Decimal
            Get
                Return _DodatocnaDovolenka
            End Get
            Set(value As Decimal)
                _DodatocnaDovolenka = value
            End Set
        End Property
        Public Property ZaklVymeraDovTyzdne() As Decimal
            Get
                Return _ZaklVymeraDovTyzdne
            End Get
            Set(value As Decimal)
                _ZaklVymeraDovTyzdne = value
            End Set
        End Property
        Public Property DovolenkaCerpanie() As Decimal
            Get
                Return _DovolenkaCerpanie
            End Get
            Set(value As Decimal)
                _DovolenkaCerpanie = value
            End Set
        End Property
        Public Property DovolenkaPreplatene() As Decimal
            Get
                Return _DovolenkaPreplatene
            End Get
            Set(value As Decimal)
                _DovolenkaPreplatene = value
            End Set
        End Property
        Public Property NepritomnostKratenieDovA() As Decimal
            Get
                Return _NepritomnostKratenieDovA
            End Get
            Set(value As Decimal)
                _NepritomnostKratenieDovA = value
            End Set
        End Property
        Public Property NepritomnostKratenieDovB() As Decimal
            Get
                Return _NepritomnostKratenieDovB
            End Get
            Set(value As Decimal)
                _NepritomnostKratenieDovB = value
            End Set
        End Property
        Public Property NepritomnostKratenieDovC() As Decimal
            Get
                Return _NepritomnostKratenieDovC
            End Get
            Set(value As Decimal)
                _NepritomnostKratenieDovC = value
            End Set
        End Property
        ''' <summary>
        ''' DovolenkaKratene is not the sum of NepritomnostKratenieDovA, B and C. The four are
        ''' stored separately.
        ''' </summary>
        Public Property DovolenkaKratene() As Decimal
            Get
                Return _DovolenkaKratene
            End Get
            Set(value As Decimal)
                _DovolenkaKratene = value
            End Set
        End Property
        ''' <summary>
        ''' DovolenkaZostatok is not computed from the other leave fields. With DovolenkaNarok 25,
        ''' DovolenkaCerpanie 10 and DovolenkaKratene 2, it stays at whatever was assigned, not 13,
        ''' until it is set.
        ''' </summary>
        Public Property DovolenkaZostatok() As Decimal
            Get
                Return _DovolenkaZostatok
            End Get
            Set(value As Decimal)
                _DovolenkaZostatok = value
            End Set
        End Property
        ''' <summary>
        ''' DennyVymeriavaciZaklad and PravdepodobnyDVZ are separate fields, and neither is derived
        ''' from the other.
        ''' </summary>
        Public Property DennyVymeriavaciZaklad() As Decimal
            Get
                Return _DennyVymeriavaciZaklad
            End Get
            Set(value As Decimal)
                _DennyVymeriavaciZaklad = value
            End Set
        End Property
        Public Property PravdepodobnyDVZ() As Decimal
            Get
                Return _PravdepodobnyDVZ
            End Get
            Set(value As Decimal)
                _PravdepodobnyDVZ = value
            End Set
        End Property
        ''' <summary>
        ''' Počet dni v období dní, ktoré sa ma nahradit zamestnatencovy priemer v NEMOCENSKE POISTENIE (3) dni
        ''' ak zamestnanec - ROBOTNIK na HPP teoreticky nema vobec narok na nahradu, PN neexistuje, momentalne ak zamestnanec ma prac pomer B-dohodu, berie nahradu
        ''' PN nenastupuje ak zamestnanec je na materskej, pre. dovolenke a pod; cize 5 dni rozvrhovaneho pd, zamestnanec nastupí na PN v pondelok, ale od utorka(4-0-0) 
        ''' je mu prisusny neaky typove pd, napr. mzda a 3 dni v sviatkoch sa mu vypocitalo 8 hodin na dohodu
        ''' ak je to cerpanie OCR z B-dohody (B-dohody nie su renovovane, momentalne posobi v nich len clen statutarneho organu 
        ''' aka zamestnavatela podl par.143), v deň, ktorý nasleduje po dni odchodu z nemocnice,
        ''' ochorel zamestnanec narok nema a ak by zamestnanec mal napr prac ddohodu od 1.1.-31.12., bol mesiaca maj 10 dni PN, 1.-10.5.., PN trva do 31.5.,
        ''' takze kalendarne dni PN su 11(31-20), ale NKD AJ za 10. maj 
        ''' absolutne VAOCR --bez likvidácie, oprava 2.6.2009; od 1.6.2009 vyplaca nem. poist.
        ''' POCETNASOBOK: pocet nasobitelny 1,5xza prvé tri dni ako hodnota 0,5, čiže pre tri dni ako 1,5 (1,5xza prvé tri dni) a 1,0 nad 3 dni
        ''' odved 100% priemer; pozri berePV v pomocnom fetchi
        ''' </summary>
        Public Property PocetDniNemocenskehoPoistenia() As Decimal
            Get
                ' Decimal lets a weighted day count such as 1.5 be stored exactly. Any count is
                ' accepted, including negatives.
                Return _PocetDniNemocenskehoPoistenia
            End Get
            Set(value As Decimal)
                _PocetDniNemocenskehoPoistenia = value
            End Set
        End Property
        ''' <summary>
        '''  MZDOVY LIST
        ''' Meno a Priezvisko
        ''' </summary>
        Public Property ZamestnanecCeleMeno() As String
            Get
                ' ZamestnanecCeleMeno is Nothing until assigned.
                Return _ZamestnanecCeleMeno
            End Get
            Set(value As String)
                _ZamestnanecCeleMeno = value
            End Set
        End Property
        ''' <summary>
        '''  1- rok nepravidelneho prij. sa spravi v podaní pre OSSZ ako skutoč. odvod (novela zakona c.385/2013 a
        '''  to ak zamestnancovi slúži ako HLAVNÝ zamestnávateľ na ustanovený t,j.2016-01-01 alebo v 2016
        ''' 1-  uvedie rok 2016-rozpus. V prvomroku, ked zamestnavatelovi neslúži ako HLAVNY ale vedla hlavneho
        ''' 2-  uvedie rok vzniku NP
        ''' 0- uvedie rok, ktory urci /viac HZ, VZ, DP/
        ''' </summary>
        Public Property OdvodyNepravidelnyPrijem() As Integer
            Get
                ' The setter accepts any Integer, not only the listed codes. A new structure holds
                ' 0.
                Return _OdvodyNepravidelnyPrijem
            End Get
            Set(value As Integer)
                _OdvodyNepravidelnyPrijem = value
            End Set
        End Property
        ''' <summary>
        ''' rok nepravidelnePríjmy -1.splatky komplet
        ''' </summary>
        Public Property RokNepravid_6() As Integer
            Get
                ' RokNepravid_6 and MesiacNepravid_6 are plain Integers. There is no check that
                ' the month is 1 to 12, and both are 0 until assigned.
                Return _RokNepravid_6
            End Get
            Set(value As Integer)
                _RokNepravid_6 = value
            End Set
        End Property
        ''' <summary>
        ''' mesiac nepravidelnePríjmy -1.splatky
        ''' </summary>
        Public Property MesiacNepravid_6() As Integer
            Get
                Return _MesiacNepravid_6
            End Get
            Set(value As Integer)
                _MesiacNepravid_6 = value
            End Set
        End Property
        ''' <summary>
        ''' mal nepravidelný príjem
        ''' </summary>
        Public Property NepravidelnyPrijem() As Boolean
            Get
                ' NepravidelnyPrijem is not derived from OdvodyNepravidelnyPrijem or from the year
                ' and month fields, so all of them must be set together.
                Return _NepravidelnyPrijem
            End Get
            Set(value As Boolean)
                _NepravidelnyPrijem = value
            End Set
        End Property
        ''' <summary>
        ''' zamestnanec musi byt na prac pomer (hpp, resp. dohoda), ale dohodar ak plné dch je ohoda
        ''' </summary>
        Public Property Dohodar() As Boolean
            Get
                Return _Dohodar
            End Get
            Set(value As Boolean)
                _Dohodar = value
            End Set
        End Property
        ''' <summary>
        ''' Nároku na dovolenku za kalendárne dni - nutné pre PamPrac (každý rok);zaokruhlene!!!!
        ''' </summary>
        Public Property KalendarneDniCelkom2() As Decimal
            Get
                ' The setter does not round. A value of 10.5 is stored as 10.5, so any rounding
                ' must happen before assignment.
                Return _KalendarneDniCelkom2
            End Get
            Set(value As Decimal)
                _KalendarneDniCelkom2 = value
            End Set
        End Property
        ''' <summary>
        ''' Počet dni vrátane vylúčenia (napr. pri kr.) prac. zmb
        ''' </summary>
        Public Property VyluceneKalendarneDni2() As Decimal
            Get
                Return _VyluceneKalendarneDni2
            End Get
            Set(value As Decimal)
                _VyluceneKalendarneDni2 = value
            End Set
        End Property
        ''' <summary>
        ''' Hodnota každého komponentu, výpočtova VZ, podľa možnosti - rozčlenené na mesačnú hodnotu a koef.
        ''' Premenná koef môže byť s hodnotou 1 a vtedy VZ sa vypočíta koľko je hodnota VZ vynásoben hodnotou koef
        ''' Komponent Mzda nastaví koef na 30,5
        ''' </summary>
        Public Property VymeriavaciZaklad2() As Decimal
            Get
                Return _VymeriavaciZaklad2
            End Get
            Set(value As Decimal)
                _VymeriavaciZaklad2 = value
            End Set
        End Property
        ''' <summary>
        '''  pre prpravu internych zaloh na mzdu- zaklad
        ''' </summary>
        Public Property AktDVZ_VZ() As Decimal
            Get
                ' AktDVZ_VZ is stored independently of DennyVymeriavaciZaklad and
                ' PravdepodobnyDVZ. Setting it updates neither.
                Return _AktDVZ_VZ
            End Get
            Set(value As Decimal)
                _AktDVZ_VZ = value
            End Set
        End Property
        ''' <summary>
        ''' pre prpravu internych zaloh na mzdu- pracovne dni
        ''' </summary>
        Public Property AktDVZ_Dni() As Decimal
            Get
                ' AktDVZ_Dni is 0 in a new structure. Any ratio such as AktDVZ_VZ / AktDVZ_Dni
                ' must check for zero days first, because Decimal division by zero throws
                ' DivideByZeroException.
                Return _AktDVZ_Dni
            End Get
            Set(value As Decimal)
                _AktDVZ_Dni = value
            End Set
        End Property
        ''' <summary>
        ''' NP ODVOD Z DIVIDEND
        ''' </summary>
        Public Property NpOdvodZamestnanecDividendy() As Decimal
            Get
                ' The dividend contributions are stored apart from the matching wage contributions
                ' such as NpOdvodZamestnanec, and no property here adds them together.
                Return _NpOdvodZamestnanecDividendy
            End Get
            Set(value As Decimal)
                _NpOdvodZamestnanecDividendy = value
            End Set
        End Property
        ''' <summary>
        ''' SP ODVOD Z DIVIDEND
        ''' </summary>
        Public Property SpOdvodZamestnanecDividendy() As Decimal
            Get
                Return _SpOdvodZamestnanecDividendy
            End Get
            Set(value As Decimal)
                _SpOdvodZamestnanecDividendy = value
            End Set
        End Property
        ''' <summary>
        ''' IP ODVOD Z DIVIDEND
        ''' </summary>
        Public Property IpOdvodZamestnanecDividendy() As Decimal
            Get
                Return _IpOdvodZamestnanecDividendy
            End Get
            Set(value As Decimal)
                _IpOdvodZamestnanecDividendy = value
            End Set
        End Property
        ''' <summary>
        ''' PVN ODVOD Z DIVIDEND ZAMESTNANEC
        ''' </summary>
        Public Property PvnOdvodZamestnanecDividendy() As Decimal
            Get
                Return _PvnOdvodZamestnanecDividendy
            End Get
            Set(value As Decimal)
                _PvnOdvodZamestnanecDividendy = value
            End Set
        End Property
        ''' <summary>
        ''' Počet kal - nemoc PN v dňoch trvania (- mesačne)
        ''' </summary>
        Public Property KalendarneDniDoPN() As Decimal
            Get
                Return _KalendarneDniDoPN
            End Get
            Set(value As Decimal)
                _KalendarneDniDoPN = value
            End Set
        End Property
        ''' <summary>
        ''' Počet prac hodin nemoci PN v hodiniach trvania mesačne
        ''' </summary>
        Public Property OdpracovaneHodDoPN() As Decimal
            Get
                Return _OdpracovaneHodDoPN
            End Get
            Set(value As Decimal)
                _OdpracovaneHodDoPN = value
            End Set
        End Property
        ''' <summary>
        '''  kod cerpania absencie [89]
        ''' 1-par130,2-par129o2,par129o2i2,3=par136nb
        ''' </summary>
        Public Property Paragraf() As Decimal
            Get
                ' Paragraf is Decimal even though it holds codes, so a comparison must use whole
                ' values such as 1, 2 or 3. Any value is accepted.
                Return _Paragraf
            End Get
            Set(value As Decimal)
                _Paragraf = value
            End Set
        End Property
        ''' <summary>
        ''' ked zamestnanec sprevadza cerpanie vopred, z ktoreho dostane nahradu,  
        ''' sprevadza a hned aj cerpa stlpce su rovnake
        ''' Fetch berezoznamzam
        ''' </summary>
        Public Property SprevadzanieClenaRodiny() As Decimal
            Get
                Return _SprevadzanieClenaRodiny
            End Get
            Set(value As Decimal)
                _SprevadzanieClenaRodiny = value
            End Set
        End Property
        ''' <summary>
        ''' Fetch berezoznamzam, count cerpania dni
        ''' </summary>
        Public Property SCRCerpanieDni() As Decimal
            Get
                Return _SCRCerpanieDni
            End Get
            Set(value As Decimal)
                _SCRCerpanieDni = value
            End Set
        End Property
        ''' <summary>
        ''' Fetch berezoznamzam, uvedena nahrada
        ''' </summary>
        Public Property PracovneVolnoSnahradou() As Decimal
            Get
                Return _PracovneVolnoSnahradou
            End Get
            Set(value As Decimal)
                _PracovneVolnoSnahradou = value
            End Set
        End Property
        ''' <summary>
        ''' Fetch berezoznamzam, uvedeny pocet dni
        ''' </summary>
        Public Property PracovneVolnoCerpanieDni() As Decimal
            Get
                Return _PracovneVolnoCerpanieDni
            End Get
            Set(value As Decimal)
                _PracovneVolnoCerpanieDni = value
            End Set
        End Property
        ''' <summary>
        ''' Zakladna zrazka dane, 410â/
        ''' </summary>
        Public Property NezdanitelnaSumaNaDanovnika() As Decimal
            Get
                Return _NezdanitelnaSumaNaDanovnika
            End Get
            Set(value As Decimal)
                _NezdanitelnaSumaNaDanovnika = value
            End Set
        End Property
        ''' <summary>
        ''' ODPOCET NA PATRICNIKA, pripocet manz aj dep
        ''' </summary>
        Public Property OPZP() As Decimal
            Get
                Return _OPZP
            End Get
            Set(value As Decimal)
                _OPZP = value
            End Set
        End Property
        ''' <summary>
        ''' Prekrocene nahrada za deliny pren z mca PRVEJ snahrady
        ''' ak TRUE ako Prvy mesiac dovo ak je viac ako typovych sa prenasa na DLNO
        ''' MZDOVY LIST
        ''' </summary>
        Public Property PrekrMaxPreDLNO() As Boolean
            Get
                ' PrekrMaxPreDLNO starts False, like every other Boolean in this structure.
                Return _PrekrMaxPreDLNO
            End Get
            Set(value As Boolean)
                _PrekrMaxPreDLNO = value
            End Set
        End Property
        ''' <summary>
        ''' MZDOVY LIST
        ''' pri pounomj cerpani dovo. v zaciatkuh roka sa pri kr. dni zamsta cerpaoucu dovoleku kra podla pd, kde 
        ''' pri pooným cerpaní dovolenky na začiatku roka sa podľa dovolenkového
        ''' plánu kratí nárok na dovolenku na začiatku roka aj vtedy, keď k
        ''' výkonu práce nedochádza (t.j. aj vtedy, keď v daný deň má zamestnanec na
        ''' pracovný čas zvolené voľno)
        ''' 4zamestnancov s 5-2-0 robi 21,5 dni, a aj kr aj narok a oprava je rok 2016 
        ''' oprava 2.6.2009, zdvojovane pozri funkciu pocetdovkratene
        ''' </summary>
        Public Property DovolenkaNarokZadane() As Decimal
            Get
                ' DovolenkaNarokZadane and DovolenkaNarok are separate fields, and setting one
                ' leaves the other unchanged.
                Return _DovolenkaNarokZadane
            End Get
            Set(value As Decimal)
                _DovolenkaNarokZadane = value
            End Set
        End Property
        Public Property TiezZaraditDoPrilVykazuSP() As Boolean
            Get
                Return _TiezZaraditDoPrilVykazuSP
            End Get
            Set(value As Boolean)
                _TiezZaraditDoPrilVykazuSP = value
            End Set
        End Property
    End Structure

End Class
End Namespace
#End Region
