' Defines the stored and calculated properties of one row in a cash or bank journal, with each row
' tied to a parent journal document. Most fields are XPO-persisted values: the amount columns S014
' to S032, VAT settings per rate group, flags and text fields. Calculated members read the parent
' document (DennikDoklad) for currency, exchange rate, direction and agenda, and read sibling rows
' in DennikDoklad.Polozky to carry a running balance. The iPolSaldo members let settlement code
' treat the row as a payment or claim item without knowing its concrete type. DennikDoklad must be
' set before Mena, Kurz, FormaUhrady, CiastkaCM or StaryZostatok are read, because these
' dereference it without a null check.
Imports System.ComponentModel

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class tPenaznyDennik
   Inherits XpoEcoSunRocna
   Implements iPolSaldo

#Region " pola a vlastnosti DB "

   ''' <summary>
   ''' The Znizena2 and Nulova rate groups below each carry a DphPlnenie, a PomernyOdpocet
   ''' percentage, a Koeficient flag and a BezKrateniaZakladu flag. Znizena2 also has a
   ''' PomernyOdpocetZaklad percentage. The caption is looked up by key in the EcoSunDataRes
   ''' resources and falls back to the literal text.
   ''' </summary>
   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "BezKrateniaZakladuZnizena", "Bez krátenia základu znížená")>
   Public Property BezKrateniaZakladuZnizena As Boolean
      Get
         Return _BezKrateniaZakladuZnizena
      End Get
      Set(ByVal value As Boolean)
         ' SetPropertyValue is the XPO setter. It compares the old and new values, stores the new
         ' one in the backing field and raises the change notification, which marks the object as
         ' modified for the next commit. Writing the field directly would skip that notification.
         SetPropertyValue(Of Boolean)("BezKrateniaZakladuZnizena", _BezKrateniaZakladuZnizena, value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DphPlnenieZnizena2", "DPH plnenie znížená 2")>
   Public Property DphPlnenieZnizena2 As tDphPlnenie
      Get
         Return _dphPlnenieZnizena2
      End Get
      Set(ByVal Value As tDphPlnenie)
         SetPropertyValue("DphPlnenieZnizena2", _dphPlnenieZnizena2, Value)
      End Set
   End Property


   ''' <summary>
   ''' Stored as a percentage figure as the caption states, for example 40 for forty percent, not as
   ''' a 0 to 1 fraction.
   ''' </summary>
   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PomernyOdpocetZnizena2", "Pomerný odpočet znížená 2 (%)")>
   Public Property PomernyOdpocetZnizena2 As Decimal
      Get
         Return _pomernyOdpocetZnizena2
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("PomernyOdpocetZnizena2", _pomernyOdpocetZnizena2, Value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PomernyOdpocetZakladZnizena2", "Pomerný odpočet základ znížená 2 (%)")>
   Public Property PomernyOdpocetZakladZnizena2 As Decimal
      Get
         Return _pomernyOdpocetZakladZnizena2
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("PomernyOdpocetZakladZnizena2", _pomernyOdpocetZakladZnizena2, Value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "KoeficientZnizena2", "Koeficient znížená 2")>
   Public Property KoeficientZnizena2 As Boolean
      Get
         Return _koeficientZnizena2
      End Get
      Set(ByVal Value As Boolean)
         SetPropertyValue("KoeficientZnizena2", _koeficientZnizena2, Value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "BezKrateniaZakladuZnizena2", "Bez krátenia základu znížená 2")>
   Public Property BezKrateniaZakladuZnizena2 As Boolean
      Get
         Return _BezKrateniaZakladuZnizena2
      End Get
      Set(ByVal value As Boolean)
         SetPropertyValue(Of Boolean)("BezKrateniaZakladuZnizena2", _BezKrateniaZakladuZnizena2, value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DphPlnenieNulova", "DPH plnenie nulová")>
   Public Property DphPlnenieNulova As tDphPlnenie
      Get
         Return _dphPlnenieNulova
      End Get
      Set(ByVal Value As tDphPlnenie)
         SetPropertyValue("DphPlnenieNulova", _dphPlnenieNulova, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PomernyOdpocetNulova", "Pomerný odpočet nulová (%)")>
   Public Property PomernyOdpocetNulova As Decimal
      Get
         Return _pomernyOdpocetNulova
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("PomernyOdpocetNulova", _pomernyOdpocetNulova, Value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "KoeficientNulova", "Koeficient nulová")>
   Public Property KoeficientNulova As Boolean
      Get
         Return _koeficientNulova
      End Get
      Set(ByVal Value As Boolean)
         SetPropertyValue("KoeficientNulova", _koeficientNulova, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "BezKrateniaZakladuNulova", "Bez krátenia základu nulová")>
   Public Property BezKrateniaZakladuNulova As Boolean
      Get
         Return _BezKrateniaZakladuNulova
      End Get
      Set(ByVal value As Boolean)
         SetPropertyValue(Of Boolean)("BezKrateniaZakladuNulova", _BezKrateniaZakladuNulova, value)
      End Set
   End Property

#End Region


   <ShowInGridAttribute(Fw.Data.InGrid.Topmost)>
   <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "StaryZostatok", "Starý zostatok")>
   Public ReadOnly Property StaryZostatok As Decimal
      Get
         ' A stored value of zero is treated as not yet computed. A balance that really is zero is
         ' therefore recalculated on every read, while a nonzero result is kept for the life of
         ' the object and reflects the sibling rows as they were at that first read.
         If _staryZostatok = 0 Then
            ' Only rows with a strictly smaller Polozka number count, so this row and any row
            ' sharing its number are excluded. Income and expense are summed in two separate
            ' passes over the same collection.
            Dim iPrijem As Decimal = (From p As tPenaznyDennik In DennikDoklad.Polozky Where p.Polozka < Polozka Select p.Prijem).Sum()
            Dim iVydaj As Decimal = (From p As tPenaznyDennik In DennikDoklad.Polozky Where p.Polozka < Polozka Select p.Vydaj).Sum()

            ' Example: the document's opening balance is 100, and earlier rows have Prijem 30 and
            ' Vydaj 10 in total. This gives 100 + 30 - 10 = 120 as the balance before this row.
            _staryZostatok = DennikDoklad.StaryZostatok + iPrijem - iVydaj
         End If

         Return _staryZostatok
      End Get
   End Property


   <ShowInGridAttribute(Fw.Data.InGrid.Topmost)>
   <DXDisplayName(GetType(tPenaznyDennikDoklad), "EcoSunDataRes", "Zostatok", "Zostatok")>
   Public ReadOnly Property Zostatok As Decimal
      Get
         ' Continuing the example, with a StaryZostatok of 120, Prijem 0 and Vydaj 50 on this row
         ' give a Zostatok of 70. This result is not cached, so it follows edits to this row's own
         ' amounts.
         Return StaryZostatok + Prijem - Vydaj
      End Get
   End Property

#Region " Poznamka "

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Poznamka", "Poznámka")>
   Public Property   Poznamka() As String Implements iPolSaldo.Poznamka
      Get
         Return _poznamka
      End Get

      Set(ByVal Value As String)
         SetPropertyValue(Of String)("Poznamka", _poznamka, Value)
      End Set
   End Property

#End Region
#Region " Saldo "

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Saldo", "Saldo")>
   <Nekopirovat>
   Public Property   Saldo() As tSaldo Implements iPolSaldo.Saldo
      Get
         Return _saldo
      End Get

      Set(ByVal Value As tSaldo)
         SetPropertyValue(Of tSaldo)("Saldo", _saldo, Value)
      End Set
   End Property

   ''' <summary>
   ''' Aggregated makes the referenced tSaldoPol part of this row in XPO, so it is handled together
   ''' with the row, for example deleted with it.
   ''' </summary>
   <Aggregated>
   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Uhrada", "Úhrada")>
   <ClearReferenceAttribute>
   <Nekopirovat>
   Public Property   Uhrada() As tSaldoPol Implements iPolSaldo.Uhrada
      Get
         Return _saldoPol
      End Get

      Set(ByVal Value As tSaldoPol)
         SetPropertyValue(Of tSaldoPol)("Uhrada", _saldoPol, Value)
      End Set
   End Property

#End Region

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Komu", "Komu / Od koho")>
   <ShowInGridAttribute(Fw.Data.InGrid.Topmost)>
   Public Property Komu() As String
      Get
         Return _komu
      End Get

      Set(ByVal Value As String)
         SetPropertyValue(Of String)("Komu", _komu, Value)
      End Set
   End Property

   ''' <summary>
   ''' Size(25) limits the VS database column to 25 characters. Longer values cannot be stored in
   ''' full.
   ''' </summary>
   <DevExpress.Xpo.Size(25)>
   Public Property VS() As String Implements iPolSaldo.VS
      Get
         Return _VS
      End Get

      Set
         SetPropertyValue(Of String)("VS", _VS, value)
      End Set
   End Property

   ''' <summary>
   ''' Limited to 8 characters and indexed, so queries that filter or look up rows by Zaznam can use
   ''' the database index.
   ''' </summary>
   <DevExpress.Xpo.Size(8)>
   <DevExpress.Xpo.Indexed()>
   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Zaznam", "Záznam")>
   <Nekopirovat()>
   Public Property Zaznam As String
      Get
         Return _zaznam
      End Get
      Set
         SetPropertyValue(Of String)("Zaznam", _zaznam, value)
      End Set
   End Property

#Region " OznacX "

   ''' <summary>
   ''' A single-character, indexed marker column, grouped with the other flags under Príznaky in the
   ''' UI.
   ''' </summary>
   <Size(1)>
   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "OznacX", "X")>
   <ShowInGridAttribute(Fw.Data.InGrid.Topmost)>
   <Indexed>
   <GroupField("Príznaky")>
   Public Property   OznacX As String
      Get
         Return _oznacX
      End Get
      Set(ByVal Value As String)
         SetPropertyValue(Of String)("OznacX", _oznacX, Value)
      End Set
   End Property

#End Region
   ''' <summary>
   ''' The association name must match the one on tPenaznyDennikRozuctovanie's back-reference for
   ''' XPO to pair the two ends. Aggregated makes the split rows owned by this row. The string
   ''' passed to GetCollection must equal the property name.
   ''' </summary>
   <Association("PenaznyDennik-Rozuctovanie", GetType(tPenaznyDennikRozuctovanie))>
   <Aggregated>
   Public ReadOnly Property Rozuctovanie() As XPCollectionSun
      Get
         Return CType(GetCollection("Rozuctovanie"), XPCollectionSun)
      End Get
   End Property

#Region " S014, S015, ... , S029 "

   ''' <summary>
   ''' Each S column holds one amount for this row under a numbered category shown in its caption.
   ''' All of them are plain persisted decimals with no calculation in this class.
   ''' </summary>
   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S014", "14 Tovar")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S014() As Decimal
      Get
         Return _s014
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S014", _s014, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S015", "15 Výrob. a služby")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S015() As Decimal
      Get
         Return _s015
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S015", _s015, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S016", "16 Iné príjmy")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S016() As Decimal
      Get
         Return _s016
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S016", _s016, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S018", "18 Zásoby")>
   <ShowInGridAttribute(Fw.Data.InGrid.Topmost)>
   Public Property S018() As Decimal
      Get
         Return _s018
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S018", _s018, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S019", "19 Služby")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S019() As Decimal
      Get
         Return _s019
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S019", _s019, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S020", "20 Mzdy")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S020() As Decimal
      Get
         Return _s020
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S020", _s020, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S021", "21 Fondy")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S021() As Decimal
      Get
         Return _s021
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S021", _s021, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S022", "22 Ost. výdavky")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S022() As Decimal
      Get
         Return _s022
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S022", _s022, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S023", "23 Soc. fond")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S023() As Decimal
      Get
         Return _s023
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S023", _s023, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S024", "24 Zdaň.  u zdroja")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S024() As Decimal
      Get
         Return _s024
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S024", _s024, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S025", "25 DPH na výstupe")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S025() As Decimal
      Get
         Return _s025
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S025", _s025, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S026", "26 Iné príj.")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S026() As Decimal
      Get
         Return _s026
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S026", _s026, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S027", "27 SF(tvorba)")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S027() As Decimal
      Get
         Return _s027
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S027", _s027, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S028", "28 Nákup majetku")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S028() As Decimal
      Get
         Return _s028
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S028", _s028, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S029", "29 Plat. dane")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S029() As Decimal
      Get
         Return _s029
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S029", _s029, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S030", "30 DPH na vstupe")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S030() As Decimal
      Get
         Return _s030
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S030", _s030, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S031", "31 Iné výdav.")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S031() As Decimal
      Get
         Return _s031
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S031", _s031, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "S032", "32 SF(čerp.)")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property S032() As Decimal
      Get
         Return _s032
      End Get
      Set(ByVal Value As Decimal)
         SetPropertyValue("S032", _s032, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "XsfPrijem", "SF príjem")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property XsfPrijem As Decimal
      Get
         Return _xsfPrijem
      End Get
      Set(ByVal value As Decimal)
         SetPropertyValue(Of Decimal)("XsfPrijem", _xsfPrijem, value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "XsfVydaj", "SF výdaj")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property XsfVydaj As Decimal
      Get
         Return _xsfVydaj
      End Get
      Set(ByVal value As Decimal)
         SetPropertyValue(Of Decimal)("XsfVydaj", _xsfVydaj, value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "XsfZaznam", "SF Zaznam")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property XsfZaznam As String
      Get
         Return _xsfZaznam
      End Get
      Set(ByVal value As String)
         SetPropertyValue(Of String)("XsfZaznam", _xsfZaznam, value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "NeuplatnenaDphKoeficient", "Neuplat.DPH koeficient")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property NeuplatnenaDphKoeficient As Decimal
      Get
         Return _neuplatnenaDphKoeficient
      End Get
      Set(ByVal value As Decimal)
         SetPropertyValue(Of Decimal)("NeuplatnenaDphKoeficient", _neuplatnenaDphKoeficient, value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "NeuplatnenaDphKratenie", "Neuplat.DPH krátenie")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property NeuplatnenaDphKratenie As Decimal
      Get
         Return _neuplatnenaDphKratenie
      End Get
      Set(ByVal value As Decimal)
         SetPropertyValue(Of Decimal)("NeuplatnenaDphKratenie", _neuplatnenaDphKratenie, value)
      End Set
   End Property

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "NeuplatnenyZakladKratenie", "Neuplat.základ krátenie")>
   <ShowInGrid(Fw.Data.InGrid.Topmost)>
   Public Property NeuplatnenyZakladKratenie As Decimal
      Get
         Return _neuplatnenyZakladKratenie
      End Get
      Set(ByVal value As Decimal)
         SetPropertyValue(Of Decimal)("NeuplatnenyZakladKratenie", _neuplatnenyZakladKratenie, value)
      End Set
   End Property

#End Region

   ''' <summary>
   ''' This is a private explicit implementation, so the unit of work is reachable only through an
   ''' iPolSaldo reference and does not appear among the class's public members.
   ''' </summary>
   Private ReadOnly Property iPolSaldo_Uow As UnitOfWorkEcoSun Implements iPolSaldo.Uow
      Get
         Return Uow
      End Get
   End Property

   Public Property Organizacia As tOrganizacia Implements iPolSaldo.Organizacia
      Get
         Return _organizacia
      End Get
      Set(ByVal Value As tOrganizacia)
         SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, Value)
      End Set
   End Property

   ''' <summary>
   ''' This is not persisted. It holds only while the object stays in memory, and TypNorritec reads
   ''' it.
   ''' </summary>
   <NonPersistent>
   Public Property PredkontaciaPU As tPredkontaciaPU Implements iPolSaldo.PredkontaciaPU

   Public Property PredkontaciaJU As tPredkontaciaJU
      Get
         Return _predkontaciaJU
      End Get
      Set(ByVal Value As tPredkontaciaJU)
         SetPropertyValue(Of tPredkontaciaJU)("PredkontaciaJU", _predkontaciaJU, Value)
      End Set
   End Property

   <NonPersistent>
   Public Property Ucet As tUcetAnalytika Implements iPolSaldo.Ucet

   ''' <summary>
   ''' This row type supplies no payment account to the settlement code. The interface member always
   ''' returns Nothing.
   ''' </summary>
   Public ReadOnly Property UcetUhrada As tUcetAnalytika Implements iPolSaldo.UcetUhrada
      Get
         Return Nothing
      End Get
   End Property

   ReadOnly Property Devizova() As Boolean Implements iPolSaldo.Devizova
      Get
         ' The null-conditional operator turns a missing DennikDoklad into Nothing, which If maps
         ' to False. A present document whose AgendaDennik is Nothing still raises
         ' NullReferenceException.
         Return If(DennikDoklad?.AgendaDennik.Devizova, False)
      End Get
   End Property

   ReadOnly Property Mena() As tMena Implements iPolSaldo.Mena
      Get
         ' Taken from the parent document, so every row of one document reports the same currency.
         ' The same holds for Kurz below.
         Return DennikDoklad.Mena
      End Get
   End Property

   ReadOnly Property Kurz() As Decimal Implements iPolSaldo.Kurz
      Get
         Return DennikDoklad.Kurz
      End Get
   End Property

   ''' <summary>
   ''' vrati obycajnu Ciastku z vydaj/prijem
   ''' </summary>
   ''' <remarks></remarks>
   <NonPersistent>
   Public Property Ciastka As Decimal Implements iPolSaldo.Ciastka
      Get
         ' A nonzero Vydaj wins over Prijem. Example: Vydaj 0 and Prijem 80 give 80, while Vydaj
         ' 25 gives 25 whatever Prijem holds. The sign is kept, so the result can be negative.
         If Vydaj <> 0 Then Return Vydaj Else Return Prijem
      End Get
      Set(ByVal value As Decimal)
         ' The sign chooses the column. A value of -50 stores Vydaj = 50, and 50 stores Prijem =
         ' 50. The other column is left as it was, and zero goes to Prijem.
         If value < 0 Then Vydaj = -value Else Prijem = value
      End Set
   End Property

   <NonPersistent>
   Public Property CiastkaCM As Decimal Implements iPolSaldo.CiastkaCM
      Get
         ' Unlike Ciastka, the foreign-currency column is chosen by the parent document's
         ' direction (PV), not by which amount is nonzero. Both reading and writing follow this
         ' rule.
         If DennikDoklad.PV = ePoklPohyb.Výdaj Then Return VydajCM Else Return PrijemCM
      End Get
      Set(ByVal value As Decimal)
         If DennikDoklad.PV = ePoklPohyb.Výdaj Then VydajCM = value Else PrijemCM = value
      End Set
   End Property

   ''' <summary>
   ''' vrati obycajnu Ciastku z vydaj/prijem
   ''' </summary>
   ''' <remarks></remarks>
   <NonPersistent>
   Public Property CiastkaAbs As Decimal Implements iPolSaldo.CiastkaAbs
      Get
         ' Prijem is checked before Vydaj, and the first nonzero one is returned as a positive
         ' number. Example: Prijem 0 and Vydaj -40 give 40. When both are zero, the Nothing
         ' assigned here makes the result 0.
         CiastkaAbs = Nothing
         If Prijem > 0 Then Return Prijem
         If Prijem < 0 Then Return Prijem * -1
         If Vydaj > 0 Then Return Vydaj
         If Vydaj < 0 Then Return Vydaj * -1
      End Get
      Set(ByVal value As Decimal)
      End Set
   End Property

   <NonPersistent>
   Public Property CiastkaCMAbs As Decimal Implements iPolSaldo.CiastkaCMAbs
      Get
         ' Same order and sign rule as CiastkaAbs, applied to the foreign-currency columns
         ' PrijemCM and VydajCM. Both zero yield 0.
         CiastkaCMAbs = Nothing
         If PrijemCM > 0 Then Return PrijemCM
         If PrijemCM < 0 Then Return PrijemCM * -1
         If VydajCM > 0 Then Return VydajCM
         If VydajCM < 0 Then Return VydajCM * -1
      End Get
      Set(ByVal value As Decimal)
      End Set
   End Property

   ''' <summary>
   ''' hranicna 'Ciastka' v VC, ako referencia pre rozuctovanie
   ''' </summary>
   ''' <remarks></remarks>
   <NonPersistent>
   Public Property CiastkaPredRozdel As Decimal Implements iPolSaldo.CiastkaPredRozdel
      Get
         ' Backed by a plain field with no SetPropertyValue call, so setting it raises no change
         ' notification and does not mark the object modified. The value lives only in memory.
         Return _ciastkaPredRozdel
      End Get
      Set(ByVal value As Decimal)
         _ciastkaPredRozdel = value
      End Set
   End Property

   ''' <summary>
   ''' forma uhrady polozky
   ''' </summary>
   ''' <remarks></remarks>
   Public ReadOnly Property FormaUhrady As eFormaUhrady Implements iPolSaldo.FormaUhrady
      Get
         ' Rows in a Pokladna agenda report HOT. Every other agenda reports PP.
         Return If(DennikDoklad.AgendaDennik.Kod = eJUagenda.Pokladna, eFormaUhrady.HOT, eFormaUhrady.PP)
      End Get
   End Property


   Public ReadOnly Property TypPlatby As eTypPlatbySaldo Implements iPolSaldo.TypPlatby
      Get
         ' A row counts as income when any income column is positive or any expense column is
         ' negative. Example: Vydaj -20 with everything else zero gives Príjem. All-zero amounts
         ' fall through to Výdaj.
         Return If(Prijem > 0 Or PrijemCM > 0 Or Vydaj < 0 Or VydajCM < 0, eTypPlatbySaldo.Príjem, eTypPlatbySaldo.Výdaj)
      End Get
   End Property

   ''' <summary>
   ''' typ polozky norritec
   ''' - priraduje sa automaticky pri uhrade z pokl. alebo banky
   ''' </summary>
   ''' <remarks></remarks>
   Public ReadOnly Property TypNorritec As eSaldoPolTyp Implements iPolSaldo.TypNorritec
      Get
         ' VB's And does not short-circuit, but each operand is only a null test here, so
         ' evaluating both sides cannot fail. A row is a Predpis only when it has a Saldo, has no
         ' Uhrada, and the Saldo was created from this very row (OidZdroj = Oid).
         If Not Saldo Is Nothing And Uhrada Is Nothing Then
            If Saldo.OidZdroj = Oid Then Return eSaldoPolTyp.Predpis
         End If

         ' A row linked to both a Saldo and an Uhrada is always a payment.
         If Not Saldo Is Nothing And Not Uhrada Is Nothing Then Return eSaldoPolTyp.Úhrada

         ' PredkontaciaPU is consulted only for rows with no settlement links at all. Its
         ' ZapisDoNorritec is used unless it is Žiadny.
         If Saldo Is Nothing And Uhrada Is Nothing And Not PredkontaciaPU Is Nothing Then
            If PredkontaciaPU.ZapisDoNorritec <> eSaldoPolTyp.Žiadny Then Return PredkontaciaPU.ZapisDoNorritec
         End If

         ' Every remaining case ends here, including a Saldo without an Uhrada whose OidZdroj
         ' points to another object.
         Return eSaldoPolTyp.Úhrada
      End Get
   End Property


   Public ReadOnly Property S As String Implements iPolSaldo.S
      Get
         Return ""
      End Get
   End Property

   ''' <summary>
   ''' Splitting is always reported as not allowed for this row type.
   ''' </summary>
   ReadOnly Property PovolenyRozdel() As Boolean Implements iPolSaldo.PovolenyRozdel
      Get
         Return False
      End Get
   End Property

   <NonPersistent>
   Public Property ValidujSaldo() As Boolean Implements iPolSaldo.ValidujSaldo

#Region " Doklady "

   ''' <summary>
   ''' The caption resource key is resolved against the type given in the attribute, here
   ''' tPokladnicnyDoklad, rather than this class. Several properties below do the same with tDph,
   ''' tDokladPEVE and tPol.
   ''' </summary>
   <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "zjednodusenyDoklad", "Zjednodušený doklad")>
   Public Property ZjednodusenyDoklad As Boolean
      Get
         Return _zjednodusenyDoklad
      End Get
      Set(ByVal Value As Boolean)
         SetPropertyValue(Of Boolean)("ZjednodusenyDoklad", _zjednodusenyDoklad, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tDph), "EcoSunDataRes", "ERP", "Doklad z ERP")>
   Public Property ERP As Boolean
      Get
         Return _eRP
      End Get
      Set(ByVal Value As Boolean)
         SetPropertyValue(Of Boolean)("ERP", _eRP, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tDph), "EcoSunDataRes", "Dobropis", "Dobropis")>
   <GroupField("Príznaky")>
   Public Property Dobropis As Boolean
      Get
         Return _dobropis
      End Get
      Set(ByVal Value As Boolean)
         SetPropertyValue(Of Boolean)("Dobropis", _dobropis, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "CisloPovodnejFA", "Číslo pôvodnej FA")>
   Public Property CisloPovodnejFA() As String
      Get
         Return _cisloPovodnejFA
      End Get

      Set(ByVal Value As String)
         SetPropertyValue(Of String)("CisloPovodnejFA", _cisloPovodnejFA, Value)
      End Set
   End Property

   <DevExpress.Xpo.Size(40)>
   <ShowInGridAttribute(Fw.Data.InGrid.Topmost)>
   <DXDisplayName(GetType(tDokladPEVE), "EcoSunDataRes", "CisloKV", "Číslo KV")>
   <GroupField("Čísla")>
   Public Property CisloKV() As String
      Get
         Return _cisloKV
      End Get
      Set
         SetPropertyValue(Of String)("CisloKV", _cisloKV, value)
      End Set
   End Property

   <DXDisplayName(GetType(tPokladnicnyDoklad), "EcoSunDataRes", "Vyradena", "Vyradená")>
   Public Property Vyradena As Boolean
      Get
         Return _vyradena
      End Get
      Set(ByVal Value As Boolean)
         SetPropertyValue(Of Boolean)("Vyradena", _vyradena, Value)
      End Set
   End Property


   <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CharakterPolozky", "Charakter položky")>
   Public Property CharakterPolozky() As eCharakterPolozky
      Get
         Return _charakterPolozky
      End Get
      Set(ByVal Value As eCharakterPolozky)
         SetPropertyValue(Of eCharakterPolozky)("CharakterPolozky", _charakterPolozky, Value)
      End Set
   End Property

#End Region

   <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "LogString", "LogString")>
   Public Overrides ReadOnly Property LogString As String
      Get
         ' Joins the agenda number, the document kind, the document number, the date as unpadded
         ' day.month.year, and the note, separated by spaces. Missing parent parts become empty
         ' text through the null-conditional operators. A present DennikDoklad whose Cislo or
         ' CisloDokladu is Nothing would still fail at ToString.
         Return DennikDoklad?.AgendaDennik?.Cislo.ToString & " " & DennikDoklad?.DruhDokladu?.Druh & " " & DennikDoklad?.CisloDokladu.ToString & " " & Datum.ToString("d.M.yyyy") & " " & Poznamka
      End Get
   End Property

   Public ReadOnly Property PolozkyDPH As XPCollectionSun
      Get
         ' Built lazily on the first read by InicializujPolozkyDPH. Later reads return the same
         ' collection instance.
         If _PolozkyDPH Is Nothing Then InicializujPolozkyDPH()

         Return _PolozkyDPH
      End Get
   End Property


End Class
