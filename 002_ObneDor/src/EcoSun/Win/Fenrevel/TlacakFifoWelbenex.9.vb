' Builds FIFO report data from stock document items through small nested helper classes of
' TlacakFifoWelbenex. FiltreTypov decides from the checked type codes whether an item counts as a
' receipt or an issue. The Prevod classes turn one item into a tPomFifoV (issue) or tPomFifoP
' (receipt) record, copying card, price, quantity and document fields. qz turns a tPomFifoF into a
' printable tTlacakFifoWelbenex row with derived totals. Each converter takes its settings from
' public fields, so those fields must be set before Vytvor or VytvorRiadok is called. Option
' Compare Text makes the = and <> string tests here case-insensitive.
Option Compare Text

Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakFifoWelbenex
    Inherits TlacakEcoSun

    Partial Friend NotInheritable Class qz
        ''' <summary>
        ''' ecx, ecy and eda are copied unchanged into DatumOD, DatumDO and DatumK of every row
        ''' built.
        ''' </summary>
        Public ecx As DateTime
        Public ecy As DateTime
        Public eda As DateTime
        ''' <summary>
        ''' Supplies the Uow for each new row, so it must be set before VytvorRiadok or the call
        ''' throws NullReferenceException.
        ''' </summary>
        Public edb As TlacakFifoWelbenex

        ''' <summary>
        ''' Copies the source fields into a new row and adds derived values. RokMes and RokMesS take
        ''' characters 6–9 (year) and 3–4 (month) of the dd.MM.yyyy text, giving six yyyyMM digits.
        ''' The dots are literal format characters, so these positions do not depend on culture. The
        ''' Zaok totals round each unit price to two decimals (away from zero) before multiplying by
        ''' Kusy. For example, CenaBez 1.125 with Kusy 4 gives 4.5 unrounded but 4 × 1.13 = 4.52
        ''' rounded.
        ''' </summary>
        Friend Function VytvorRiadok(f As tPomFifoF) As tTlacakFifoWelbenex
            ' Only feeds RokFifo. A default DateTime here yields year "1".
            Dim datum_vratenia As DateTime = f.Dat_vrat

            ' An empty Jkpov becomes "0" in KartaJkpov. TlacJkpov is "1, 1D" for "1" or "1D"
            ' (under Option Compare Text also "1d"); every other value, including empty, gives "0,
            ' 2".
            Dim pom As New tTlacakFifoWelbenex(edb.Uow) With {
                .DatumOD = ecx,
                .DatumDO = ecy,
                .DatumK = eda,
                .Sklad = f.Sklad,
                .TypProtiDoklad = f.Zaz_sz,
                .RokFifo = datum_vratenia.Year.ToString,
                .RokMes = CInt(f.Datum.ToString("dd.MM.yyyy").Substring(6, 4) & f.Datum.ToString("dd.MM.yyyy").Substring(3, 2)),
                .RokMesS = f.Datum.ToString("dd.MM.yyyy").Substring(6, 4) & f.Datum.ToString("dd.MM.yyyy").Substring(3, 2),
                .KartaJkpov = If(f.Jkpov <> String.Empty, f.Jkpov, "0"),
                .TlacJkpov = If(f.Jkpov = "1" Or f.Jkpov = "1D", "1, 1D", "0, 2"),
                .KartaCmat = f.Cmat,
                .KartaNazov = f.Nazov,
                .Pohyb = f.Tpoh,
                .ProtiPohyb = f.TpohProti,
                .TypPopis = f.TypPopis,
                .TypProtiPopis = f.TypProtiPopis,
                .Datum = f.Datum,
                .Datum_vrat = f.Dat_vrat,
                .CisloFa = f.Cisdok1,
                .CisloDL = f.Cisdok,
                .CisloFaProti = f.Cisdok1Proti,
                .CisloDLproti = f.CisdokProti,
                .CisloFaProtiS = f.Cisdok1ProtiS,
                .CisloDlProtiS = f.CisdokProtiS,
                .Kusy = f.Kusy,
                .Kusy_p = f.Kusy_p,
                .CenaBezDph = f.CenaBez,
                .CenaUct = f.CenaUct,
                .Num1 = f.Num1,
                .Num1Zaok = Math.Round(f.Num1, 2, MidpointRounding.AwayFromZero),
                .TypDokladu = f.Hs_ax,
                .CenaBezKusy = f.Kusy * f.CenaBez,
                .CenaBezKusyZaok = f.Kusy * Math.Round(f.CenaBez, 2, MidpointRounding.AwayFromZero),
                .CenaUctKusy = f.Kusy * f.CenaUct,
                .CenaUctKusyZaok = f.Kusy * Math.Round(f.CenaUct, 2, MidpointRounding.AwayFromZero),
                .CenaBezNum1Kusy = f.Kusy * f.CenaBez + f.Kusy * f.Num1,
                .CenaBezNum1KusyZaok = f.Kusy * Math.Round(f.CenaBez, 2, MidpointRounding.AwayFromZero) + f.Kusy * Math.Round(f.Num1, 2, MidpointRounding.AwayFromZero),
                .CenaUctNum1Kusy = f.Kusy * f.CenaUct + f.Kusy * f.Num1,
                .CenaUctNum1KusyZaok = f.Kusy * Math.Round(f.CenaUct, 2, MidpointRounding.AwayFromZero) + f.Kusy * Math.Round(f.Num1, 2, MidpointRounding.AwayFromZero),
                .Num1Kusy = f.Kusy * f.Num1
            }
            Return pom
        End Function
    End Class

    ''' <summary>
    ''' Holds the type-code checklists that JePrijem and JeVydaj test items against.
    ''' </summary>
    Friend NotInheritable Class FiltreTypov
        Public Datum As DateTime
        Public Typy, TypyPrijem, TypyVydaj As CheckedListBoxItemCollection
        ''' <summary>
        ''' FilterPrijem and FilterVydaj are not carried over by the copy constructor, so a copy
        ''' starts with both as Nothing.
        ''' </summary>
        Public FilterPrijem As Func(Of tPolFS, Boolean)
        Public FilterVydaj As Func(Of tPolFS, Boolean)

        ''' <summary>
        ''' Copies Datum and the three collection references. The copy and the source therefore
        ''' share the same checklist objects. A Nothing argument leaves every field at its default.
        ''' </summary>
        Public Sub New(a As FiltreTypov)
            If a Is Nothing Then Exit Sub
            Datum = a.Datum
            Typy = a.Typy
            TypyPrijem = a.TypyPrijem
            TypyVydaj = a.TypyVydaj
        End Sub

        Friend Function JePrijem(a As tPolFS) As Boolean
            ' AndAlso returns False for a missing DokladFS before any cast runs. A DokladFS that
            ' is not a tDokladFenrevelShop throws InvalidCastException. When nothing is checked in
            ' TypyPrijem, every item returns False.
            Return a.DokladFS IsNot Nothing AndAlso DirectCast(a.DokladFS, tDokladFenrevelShop).Tpoh = eTpoh.PI AndAlso TypyPrijem.GetCheckedValues.Contains(DirectCast(a.DokladFS, tDoklad).Typ.Kod)
        End Function

        ''' <summary>
        ''' Mirrors JePrijem but requires Tpoh VI and looks the type code up in TypyVydaj, so no
        ''' item passes both tests. Contains uses Equals on the checked values, so Option Compare
        ''' Text does not make this code match case-insensitive.
        ''' </summary>
        Friend Function JeVydaj(a As tPolFS) As Boolean
            Return a.DokladFS IsNot Nothing AndAlso DirectCast(a.DokladFS, tDokladFenrevelShop).Tpoh = eTpoh.VI AndAlso TypyVydaj.GetCheckedValues.Contains(DirectCast(a.DokladFS, tDoklad).Typ.Kod)
        End Function
    End Class

    ''' <summary>
    ''' Like PrevodVydajVE, except that when DokladVE.Dobropis is set the issued quantity is stored
    ''' negated.
    ''' </summary>
    Friend NotInheritable Class PrevodVydajVEDobropis
        Public UnitOfWork As UnitOfWorkSun
        Public RokSpracovania As String
        ''' <summary>
        ''' Number of decimal places used when rounding prices. A negative value makes Math.Round
        ''' throw ArgumentOutOfRangeException.
        ''' </summary>
        Public Presnost As Integer

        ''' <summary>
        ''' Builds a VE issue record from the item and its DokladVE. Kusy is Vydaj times −1 for a
        ''' credit note, so Vydaj 5 gives Kusy −5, and Vydaj otherwise. UnitOfWork must actually be
        ''' a UnitOfWorkEcoSun, or CType throws InvalidCastException. ObdobieMesiac is the document
        ''' month for a calendar year; otherwise it comes from DajPosunuteObdobiePreDatum.
        ''' </summary>
        Friend Function Vytvor(f As tPolFS) As tPomFifoV
            Dim pom = New tPomFifoV(CType(UnitOfWork, UnitOfWorkEcoSun)) With {
                .RokSpracovania = RokSpracovania,
                .Tpoh = "VE",
                .KartaOID = CType(f, tPol).SkladKarta.Oid,
                .Cmat = CType(f, tPol).SkladKarta.Katalog.Cislo,
                .Nazov = CType(f, tPol).SkladKarta.Katalog.Nazov,
                .Jkpov = CType(f, tPol).SkladKarta.Katalog.JKPOV,
                .Sklad = CType(f, tPol).SkladKarta.Sklad.Cislo,
                .CenaBez = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaDph = Math.Round(CType(f, tPol).CenaDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaUct = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .Kusy = CType(f, tPol).Vydaj * If(CType(f, tPolFS).DokladVE.Dobropis, -1, 1),
                .Kusy_p = 0,
                .Kusy_f = 0,
                .Kusy_xmj2 = 0,
                .ObdobieMesiac = If(UnitOfWork.AplikaciaData.ROT.AppRok.JeKalendarny, CType(f, tPolFS).DokladVE.Datum.Month, DajPosunuteObdobiePreDatum(UnitOfWork.AplikaciaData.ROT.AppRok, CType(f, tPolFS).DokladVE.Datum)),
                .Datum = CType(f, tPolFS).DokladVE.Datum,
                .Dat_vrat = Nothing,
                .Pocet_b = 0,
                .Num1 = f.ON1,
                .Num2 = f.ON2,
                .Hs_ax = CType(f, tPolFS).DokladVE.Typ.Kod,
                .Zaz_sz = "",
                .Zaznam = "",
                .RokFifo = CType(f, tPolFS).DokladVE.Datum.Year.ToString(),
                .TypPopis = CType(f, tPolFS).DokladVE.Typ.Nazov,
                .TypProtiPopis = "",
                .Cisdok = CType(f, tPolFS).DokladVE.Cislo,
                .Cisdok1 = CType(f, tPolFS).DokladVE.CisloFa,
                .CisdokProti = 0,
                .CisdokProtiS = "",
                .Cisdok1Proti = 0,
                .Cisdok1ProtiS = "",
                .TpohProti = ""
            }

            Return pom
        End Function
    End Class

    ''' <summary>
    ''' Converts VE issue items without looking at Dobropis, so Kusy is always the positive Vydaj as
    ''' stored.
    ''' </summary>
    Friend NotInheritable Class PrevodVydajVE
        Public UnitOfWork As UnitOfWorkSun
        Public RokSpracovania As String
        Public Presnost As Integer

        ''' <summary>
        ''' CenaUct is filled from CenaBezDph, the same source as CenaBez, so both always match.
        ''' Rounding is away from zero: with Presnost 0, 2.5 becomes 3. RokFifo is the year of the
        ''' document date, while RokSpracovania is copied from the field unchanged.
        ''' </summary>
        Friend Function Vytvor(f As tPolFS) As tPomFifoV
            Dim pom = New tPomFifoV(CType(UnitOfWork, UnitOfWorkEcoSun)) With {
                .RokSpracovania = RokSpracovania,
                .Tpoh = "VE",
                .KartaOID = CType(f, tPol).SkladKarta.Oid,
                .Cmat = CType(f, tPol).SkladKarta.Katalog.Cislo,
                .Nazov = CType(f, tPol).SkladKarta.Katalog.Nazov,
                .Jkpov = CType(f, tPol).SkladKarta.Katalog.JKPOV,
                .Sklad = CType(f, tPol).SkladKarta.Sklad.Cislo,
                .CenaBez = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaDph = Math.Round(CType(f, tPol).CenaDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaUct = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .Kusy = CType(f, tPol).Vydaj,
                .Kusy_p = 0,
                .Kusy_f = 0,
                .Kusy_xmj2 = 0,
                .ObdobieMesiac = If(UnitOfWork.AplikaciaData.ROT.AppRok.JeKalendarny, CType(f, tPolFS).DokladVE.Datum.Month, DajPosunuteObdobiePreDatum(UnitOfWork.AplikaciaData.ROT.AppRok, CType(f, tPolFS).DokladVE.Datum)),
                .Datum = CType(f, tPolFS).DokladVE.Datum,
                .Dat_vrat = Nothing,
                .Pocet_b = 0,
                .Num1 = f.ON1,
                .Num2 = f.ON2,
                .Hs_ax = CType(f, tPolFS).DokladVE.Typ.Kod,
                .Zaz_sz = "",
                .Zaznam = "",
                .RokFifo = CType(f, tPolFS).DokladVE.Datum.Year.ToString(),
                .TypPopis = CType(f, tPolFS).DokladVE.Typ.Nazov,
                .TypProtiPopis = "",
                .Cisdok = CType(f, tPolFS).DokladVE.Cislo,
                .Cisdok1 = CType(f, tPolFS).DokladVE.CisloFa,
                .CisdokProti = 0,
                .CisdokProtiS = "",
                .Cisdok1Proti = 0,
                .Cisdok1ProtiS = "",
                .TpohProti = ""
            }

            Return pom
        End Function
    End Class

    ''' <summary>
    ''' Same mapping as PrevodVydajVE, but reads date, type and numbers from DokladVI and marks the
    ''' record VI.
    ''' </summary>
    Friend NotInheritable Class PrevodVydajVI
        Public UnitOfWork As UnitOfWorkSun
        Public RokSpracovania As String
        Public Presnost As Integer

        ''' <summary>
        ''' An item whose DokladVI is Nothing throws NullReferenceException on the first document
        ''' access. Counterpart fields (…Proti, Zaz_sz) are left empty or zero.
        ''' </summary>
        Friend Function Vytvor(f As tPolFS) As tPomFifoV
            Dim pom = New tPomFifoV(CType(UnitOfWork, UnitOfWorkEcoSun)) With {
                .RokSpracovania = RokSpracovania,
                .Tpoh = "VI",
                .KartaOID = CType(f, tPol).SkladKarta.Oid,
                .Cmat = CType(f, tPol).SkladKarta.Katalog.Cislo,
                .Nazov = CType(f, tPol).SkladKarta.Katalog.Nazov,
                .Jkpov = CType(f, tPol).SkladKarta.Katalog.JKPOV,
                .Sklad = CType(f, tPol).SkladKarta.Sklad.Cislo,
                .CenaBez = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaDph = Math.Round(CType(f, tPol).CenaDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaUct = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .Kusy = CType(f, tPol).Vydaj,
                .Kusy_p = 0,
                .Kusy_f = 0,
                .Kusy_xmj2 = 0,
                .ObdobieMesiac = If(UnitOfWork.AplikaciaData.ROT.AppRok.JeKalendarny, CType(f, tPolFS).DokladVI.Datum.Month, DajPosunuteObdobiePreDatum(UnitOfWork.AplikaciaData.ROT.AppRok, CType(f, tPolFS).DokladVI.Datum)),
                .Datum = CType(f, tPolFS).DokladVI.Datum,
                .Dat_vrat = Nothing,
                .Pocet_b = 0,
                .Num1 = f.ON1,
                .Num2 = f.ON2,
                .Hs_ax = CType(f, tPolFS).DokladVI.Typ.Kod,
                .Zaz_sz = "",
                .Zaznam = "",
                .RokFifo = CType(f, tPolFS).DokladVI.Datum.Year.ToString(),
                .TypPopis = CType(f, tPolFS).DokladVI.Typ.Nazov,
                .TypProtiPopis = "",
                .Cisdok = CType(f, tPolFS).DokladVI.Cislo,
                .Cisdok1 = CType(f, tPolFS).DokladVI.CisloFa,
                .CisdokProti = 0,
                .CisdokProtiS = "",
                .Cisdok1Proti = 0,
                .Cisdok1ProtiS = "",
                .TpohProti = ""
            }

            Return pom
        End Function
    End Class

    ''' <summary>
    ''' Receipt conversion for PE documents into tPomFifoP records.
    ''' </summary>
    Friend NotInheritable Class PrevodPrijemPE
        Public UnitOfWork As UnitOfWorkSun
        Public RokSpracovania As String
        Public Presnost As Integer

        ''' <summary>
        ''' For a receipt the quantity goes into Kusy_p and Kusy stays 0, which is the reverse of
        ''' the issue records. If DokladPE.CisloFa is 0, Cisdok1 falls back to the invoice number of
        ''' the ZbernaPolozka document, or 0 when there is no ZbernaPolozka.
        ''' </summary>
        Friend Function Vytvor(f As tPolFS) As tPomFifoP
            Dim pom = New tPomFifoP(CType(UnitOfWork, UnitOfWorkEcoSun)) With {
                .RokSpracovania = RokSpracovania,
                .Tpoh = "PE",
                .KartaOID = CType(f, tPol).SkladKarta.Oid,
                .Cmat = CType(f, tPol).SkladKarta.Katalog.Cislo,
                .Nazov = CType(f, tPol).SkladKarta.Katalog.Nazov,
                .Jkpov = CType(f, tPol).SkladKarta.Katalog.JKPOV,
                .Sklad = CType(f, tPol).SkladKarta.Sklad.Cislo,
                .CenaBez = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaDph = Math.Round(CType(f, tPol).CenaDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaUct = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .Kusy = 0,
                .Kusy_p = CType(f, tPol).Prijem,
                .Kusy_f = 0,
                .Kusy_xmj2 = 0,
                .ObdobieMesiac = If(UnitOfWork.AplikaciaData.ROT.AppRok.JeKalendarny, CType(f, tPolFS).DokladPE.Datum.Month, DajPosunuteObdobiePreDatum(UnitOfWork.AplikaciaData.ROT.AppRok, CType(f, tPolFS).DokladPE.Datum)),
                .Datum = CType(f, tPolFS).DokladPE.Datum,
                .Dat_vrat = Nothing,
                .Pocet_b = 0,
                .Num1 = f.ON1,
                .Num2 = f.ON2,
                .Hs_ax = CType(f, tPolFS).DokladPE.Typ.Kod,
                .Zaz_sz = "",
                .Zaznam = "",
                .RokFifo = CType(f, tPolFS).DokladPE.Datum.Year.ToString(),
                .TypPopis = CType(f, tPolFS).DokladPE.Typ.Nazov,
                .TypProtiPopis = "",
                .Cisdok = CType(f, tPolFS).DokladPE.Cislo,
                .Cisdok1 = If(CType(f, tPolFS).DokladPE.CisloFa <> 0, CType(f, tPolFS).DokladPE.CisloFa, If(f.ZbernaPolozka IsNot Nothing, f.ZbernaPolozka.DokladFS.CisloFa, 0)),
                .CisdokProti = 0,
                .CisdokProtiS = "",
                .Cisdok1Proti = 0,
                .Cisdok1ProtiS = "",
                .TpohProti = ""
            }
            Return pom
        End Function
    End Class

    ''' <summary>
    ''' Receipt conversion for PI documents, which JePrijem selects when their type is checked.
    ''' </summary>
    Friend NotInheritable Class PrevodPrijemPI
        Public UnitOfWork As UnitOfWorkSun
        Public RokSpracovania As String
        Public Presnost As Integer

        ''' <summary>
        ''' Unlike every other converter here, Num1 and Num2 are forced to 0 instead of being taken
        ''' from ON1 and ON2. Cisdok1 is copied as is, without the PE fallback.
        ''' </summary>
        Friend Function Vytvor(f As tPolFS) As tPomFifoP
            Dim pom = New tPomFifoP(CType(UnitOfWork, UnitOfWorkEcoSun)) With {
                .RokSpracovania = RokSpracovania,
                .Tpoh = "PI",
                .KartaOID = CType(f, tPol).SkladKarta.Oid,
                .Cmat = CType(f, tPol).SkladKarta.Katalog.Cislo,
                .Nazov = CType(f, tPol).SkladKarta.Katalog.Nazov,
                .Jkpov = CType(f, tPol).SkladKarta.Katalog.JKPOV,
                .Sklad = CType(f, tPol).SkladKarta.Sklad.Cislo,
                .CenaBez = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaDph = Math.Round(CType(f, tPol).CenaDph, Presnost, MidpointRounding.AwayFromZero),
                .CenaUct = Math.Round(CType(f, tPol).CenaBezDph, Presnost, MidpointRounding.AwayFromZero),
                .Kusy = 0,
                .Kusy_p = CType(f, tPol).Prijem,
                .Kusy_f = 0,
                .Kusy_xmj2 = 0,
                .ObdobieMesiac = If(UnitOfWork.AplikaciaData.ROT.AppRok.JeKalendarny, CType(f, tPolFS).DokladPI.Datum.Month, DajPosunuteObdobiePreDatum(UnitOfWork.AplikaciaData.ROT.AppRok, CType(f, tPolFS).DokladPI.Datum)),
                .Datum = CType(f, tPolFS).DokladPI.Datum,
                .Dat_vrat = Nothing,
                .Pocet_b = 0,
                .Num1 = 0,
                .Num2 = 0,
                .Hs_ax = CType(f, tPolFS).DokladPI.Typ.Kod,
                .Zaz_sz = "",
                .Zaznam = "",
                .RokFifo = CType(f, tPolFS).DokladPI.Datum.Year.ToString(),
                .TypPopis = CType(f, tPolFS).DokladPI.Typ.Nazov,
                .TypProtiPopis = "",
                .Cisdok = CType(f, tPolFS).DokladPI.Cislo,
                .Cisdok1 = CType(f, tPolFS).DokladPI.CisloFa,
                .CisdokProti = 0,
                .CisdokProtiS = "",
                .Cisdok1Proti = 0,
                .Cisdok1ProtiS = "",
                .TpohProti = ""
            }
            Return pom
        End Function
    End Class

    ''' <summary>
    ''' Wraps one string value so it can be passed around and copied as an object.
    ''' </summary>
    Friend NotInheritable Class KontextRetazca
        Public Hodnota As String

        ''' <summary>
        ''' A Nothing argument leaves Hodnota as Nothing.
        ''' </summary>
        Public Sub New(a As KontextRetazca)
            If a Is Nothing Then Exit Sub
            Hodnota = a.Hodnota
        End Sub
    End Class

    ''' <summary>
    ''' Carries a single issue record between steps.
    ''' </summary>
    Friend NotInheritable Class KontextPolozky
        Public Polozka As tPomFifoV

        ''' <summary>
        ''' Copies only the reference, so both contexts point at the same tPomFifoV. A Nothing
        ''' argument leaves Polozka as Nothing.
        ''' </summary>
        Public Sub New(a As KontextPolozky)
            If a Is Nothing Then Exit Sub
            Polozka = a.Polozka
        End Sub
    End Class

End Class
End Namespace
