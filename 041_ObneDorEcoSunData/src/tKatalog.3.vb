' Holds the persisted fields of the catalog item tKatalog, an XPO object. Most properties read a
' private backing field and write through SetPropertyValue, which stores the value and raises XPO
' change notification so the unit of work sees the edit. Several read-only properties query the
' object's unit of work Uow on every read and return a new XPCollectionSun or a looked-up name, so
' a caller that needs the result more than once should keep it. The two rich-text descriptions
' load lazily through delayed-property holders. One price getter computes its result from
' CenaNakupBezDphOn and writes back to that property while being read.
Option Explicit On
Option Strict On
Option Infer Off

Imports DevExpress.XtraEditors
Imports system.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class tKatalog : Inherits XpoEcoSunStav : Implements IOasisCeny, IStromKategorii

	#Region " NBZ Pole 7"
		''' <summary>
		''' The DXDisplayName arguments are the owning type, the resource set, the resource key and
		''' a fallback caption. Size(100) limits the database column XPO creates to 100 characters.
		''' </summary>
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","NBZ_Pole07","NBZ 07"), ShowInGrid(), Size(100), HromadnaZmenaPovolena()>
		Property NBZ_Pole07 As String
			Get
				Return _nBZ_Pole07
			End Get
			Set(ByVal value As String)
				' The string passed is the member name reported in change notifications, so it has
				' to match the property name and be renamed together with it.
				SetPropertyValue(Of String)("NBZ_Pole07", _nBZ_Pole07, value)
			End Set
		End Property

	#End Region
	
	#Region " NBZ Pole 8"
		''' <summary>
		''' HromadnaZmenaPovolenaAttribute and HromadnaZmenaPovolena name the same attribute class,
		''' because VB lets the Attribute suffix be dropped.
		''' </summary>
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","NBZ_Pole08","NBZ 08"), ShowInGrid(), Size(100), HromadnaZmenaPovolenaAttribute()>
		Property NBZ_Pole08 As String
			Get
				Return _nBZ_Pole08
			End Get
			Set(ByVal value As String)
				SetPropertyValue(Of String)("NBZ_Pole08", _nBZ_Pole08, value)
			End Set
		End Property

	#End Region
	
	#Region " NBZ Pole 9"
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","NBZ_Pole09","NBZ 09"), ShowInGrid(), Size(100), HromadnaZmenaPovolenaAttribute()>
		Property NBZ_Pole09 As String
			Get
				Return _nBZ_Pole09
			End Get
			Set(ByVal value As String)
				SetPropertyValue(Of String)("NBZ_Pole09", _nBZ_Pole09, value)
			End Set
		End Property
    #End Region

	#Region " NBZ Pole 10"
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","NBZ_Pole10","NBZ 10"), ShowInGrid(), Size(100), HromadnaZmenaPovolenaAttribute()>
		Property NBZ_Pole10 As String
			Get
				Return _nBZ_Pole10
			End Get
			Set(ByVal value As String)
				SetPropertyValue(Of String)("NBZ_Pole10", _nBZ_Pole10, value)
			End Set
		End Property
	#End Region


	#Region " NBZ VIAC MS"
		''' <summary>
		''' Unlike the numbered NBZ fields, this one carries no HromadnaZmenaPovolena marker and
		''' allows 255 characters.
		''' </summary>
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","NBZviacMS","NBZ viac MS"), ShowInGrid(), Size(255)>
		Property NBZviacMS As String
			Get
				Return _nBZviacMS
			End Get
			Set(ByVal value As String)
				SetPropertyValue(Of String)("NBZviacMS", _nBZviacMS, value)
			End Set
		End Property
	#End Region
	
	#Region " Volne pole"
		''' <summary>
		''' SizeAttribute.Unlimited makes XPO create an unbounded text column instead of using its
		''' default string length.
		''' </summary>
		<Size(SizeAttribute.Unlimited), DXDisplayName(GetType(tKatalog),"EcoSunDataRes","Volne_Pole","Voľné pole")>
		Property Volne_Pole As String
			Get
				Return _volne_Pole
			End Get
			Set(ByVal value As String)
				SetPropertyValue(Of String)("Volne_Pole", _volne_Pole, value)
			End Set
		End Property
	#End Region

	#Region " Popis pre eshop v RTF"
		''' <summary>
		''' Delayed names the holder EshopPopisRtfData that stores the value. XPO fetches the text
		''' from the database only when Value is first read, so large RTF stays out of ordinary
		''' object loading. CType is required because Value is typed Object under Option Strict.
		''' </summary>
		<DelayedAttribute("EshopPopisRtfData"),Size(SizeAttribute.Unlimited),DXDisplayName(GetType(tKatalog),"EcoSunDataRes","EshopPopisRtf","Popis pre eshop v RTF")>
		Property EshopPopisRtf As String
			Get
				Return CType(EshopPopisRtfData.Value, String)
			End Get
			Set(ByVal value As String)
				EshopPopisRtfData.Value=value
			End Set
		End Property
	#End Region

	#Region " Poznamka html"
		''' <summary>
		''' Uses the same lazy pattern as EshopPopisRtf, with PoznamkaDataHtml as the holder. The
		''' caption shows the HTML e-shop description even though the property is named Poznamka.
		''' </summary>
		<DelayedAttribute("PoznamkaDataHtml"),Size(SizeAttribute.Unlimited),DXDisplayName(GetType(tKatalog),"EcoSunDataRes","PoznamkaHtml","Popis pre eshop v HTML")>
		Property PoznamkaHtml As String
			Get
				Return CType(PoznamkaDataHtml.Value, String)
			End Get

			Set(ByVal value As String)
				PoznamkaDataHtml.Value = value
			End Set
		End Property
	#End Region

	#Region " Skupinová karta 2"
		''' <summary>
		''' This is a reference to another persistent object, so XPO stores its key as a foreign-key
		''' column.
		''' </summary>
		<ShowInGrid(),DXDisplayName(GetType(tKatalog),"EcoSunDataRes","SkupinovaKarta","Skupinová karta")>
		Property SkupinovaKarta As tSkupinovaKarta 
			Get
				Return _skupinovaKarta
			End Get
			Set(ByVal value As tSkupinovaKarta)
				SetPropertyValue(Of tSkupinovaKarta)("SkupinovaKarta", _skupinovaKarta, value)
			End Set
		End Property
	#End Region

	#Region " Skupinová"
		<ShowInGrid(),DXDisplayName(GetType(tKatalog),"EcoSunDataRes","Skupinova","Skupinová"), HromadnaZmenaPovolena()> 
		Property Skupinova As Boolean 
			Get
				Return _skupinova
			End Get
			Set(ByVal value As Boolean)
				SetPropertyValue(Of Boolean)("Skupinova", _skupinova, value)
			End Set
		End Property
	#End Region

	#Region " Skupinová OID"
		''' <summary>
		''' Stores a plain Guid instead of a reference, so XPO keeps no foreign-key link for it.
		''' SkupinovaNazov resolves this key when it is read and treats Guid.Empty as no group item.
		''' </summary>
		<ShowInGrid(),DXDisplayName(GetType(tKatalog),"EcoSunDataRes","SkupinovaOid","Skupinová OID"), HromadnaZmenaPovolenaAttribute()>
		Property SkupinovaOid As Guid  
			Get
				Return _skupinovaOid
			End Get
			Set(ByVal value As Guid)
				SetPropertyValue(Of Guid)("SkupinovaOid", _skupinovaOid, value)
			End Set
		End Property
	#End Region

	#Region " Koeficient"
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","Koeficient","Koeficient")> 
		Property Koeficient As Boolean 
			Get
				Return _koeficient
			End Get
			Set(ByVal value As Boolean)
				SetPropertyValue(Of Boolean)("Koeficient", _koeficient, value)
			End Set
		End Property
	#End Region

	#Region " Pomerny odpocet v %"
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","PomernyOdpocet","Pomerný odpocet (%)")> 
		Property PomernyOdpocet As Decimal 
			Get
				Return _pomernyOdpocet
			End Get
			Set(ByVal value As Decimal)
				SetPropertyValue(Of Decimal)("PomernyOdpocet", _pomernyOdpocet, value)
			End Set
		End Property
	#End Region

	#Region " Pomerny odpocet ZAKLAD v %"
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","PomernyOdpocetZaklad","Pomerný odpočet základ (%)")> 
		Property PomernyOdpocetZaklad As Decimal 
			Get
				Return _pomernyOdpocetZaklad
			End Get
			Set(ByVal value As Decimal)
				SetPropertyValue(Of Decimal)("PomernyOdpocetZaklad", _pomernyOdpocetZaklad, value)
			End Set
		End Property
	#End Region

	#Region " BezKrateniaZakladu"
		<DXDisplayName(GetType(tPol),"EcoSunDataRes","BezKrateniaZakladu","Bez krátenia základu")> 
		Property BezKrateniaZakladu As Boolean 
			Get
				Return _BezKrateniaZakladu
			End Get
			Set(ByVal value As Boolean)
				SetPropertyValue(Of Boolean)("BezKrateniaZakladu", _BezKrateniaZakladu, value)
			End Set
		End Property
	#End Region

	#Region " Skupinova Nazov"
		''' <summary>
		''' Computed on every read, nothing is cached. Each display, such as one grid row, repeats
		''' the key lookup whenever SkupinovaOid is set.
		''' </summary>
		<ShowInGrid(),DXDisplayName(GetType(tKatalog),"EcoSunDataRes","SkupinovaNazov","Skupinová číslo názov")> 
		ReadOnly Property SkupinovaNazov As string
			Get
				' Starting from String.Empty means every path that cannot resolve a group item
				' returns an empty string, never Nothing.
				Dim vysledok As String = String.Empty
				' Guid.Empty is the default value of an unset Guid field, so the lookup is skipped
				' for items that never had SkupinovaOid assigned.
				If Not SkupinovaOid = Guid.Empty Then
					' The lookup runs in this object's own unit of work. It returns Nothing when
					' no tKatalog has that key, for example after the referenced item was deleted.
					Dim sKatalog As tKatalog = CType(Uow.GetObjectByKey(GetType(tKatalog), SkupinovaOid), tKatalog)
					If Not sKatalog Is Nothing Then
						vysledok = sKatalog.CisloNazov
					End If
				End If

				Return vysledok
			End Get
		End Property
	#End Region

	#Region " LogString"
		Public  Overrides  ReadOnly Property LogString As String
			Get
				' Log entries identify the item by CisloNazov, the same text SkupinovaNazov shows
				' for a group item.
				Return CisloNazov
			End Get
		End Property
	#End Region

	#Region " Skladove karty"
		ReadOnly Property SkladoveKarty() As XPCollectionSun
			Get
				' Builds a new collection on each read, holding all tKarta objects whose Katalog
				' reference has this Oid. The Oid is bound to the ? placeholder, so it is passed
				' as a parameter and never spliced into the criteria text.
				Return New XPCollectionSun(Uow, GetType(tKarta), CriteriaOperator.Parse("Katalog.Oid=?", Oid))
			End Get
		End Property
	#End Region

    #Region " Cenniky"
        ReadOnly Property Cenniky() As XPCollectionSun
            Get
                ' The first condition ties the price-list rows to this catalog item.
                Dim aKriterium1 As CriteriaOperator = CriteriaOperator.Parse("Katalog.Oid=?", Oid)
                Dim aKriteriumPodmienky As CriteriaOperator
                ' Keeps rows whose price list is valid without limits, or valid for a range that
                ' covers today. GetDate drops the time part and Today has none, so both ends are
                ' inclusive. Example: if DatumOd is today at 15:00, GetDate yields today and today
                ' <= Today matches all day, while a plain DatumOd <= Today would fail until
                ' tomorrow. Today is taken when the getter runs, so a collection kept past
                ' midnight still filters by the earlier day.
                aKriteriumPodmienky = CriteriaOperator.Parse("Cennik.Platnost = ? Or (Cennik.Platnost=? And GetDate(Cennik.DatumOd) <= ? And GetDate(Cennik.DatumDo) >= ?)", tCennik.ePlatnost.Platný, tCennik.ePlatnost.Platný_Od_Do, Today, Today)
                ' And keeps only this item's rows from currently valid price lists.
                Dim aKriterium As CriteriaOperator = CriteriaOperator.And(aKriterium1, aKriteriumPodmienky)
                Dim aCenniky As New XPCollectionSun(Uow, GetType(tCennikPolozka), aKriterium)
                Return aCenniky
            End Get
        End Property
	#End Region

    #Region " CennikyVsetky - na zobrazenie v cennikoch opravneni sme spravili Vsetky"
        ReadOnly Property CennikyVsetky() As XPCollectionSun
            Get
                ' Same as Cenniky but without the validity filter, so expired and not-yet-valid
                ' price lists are included.
                Dim aKriterium As CriteriaOperator = CriteriaOperator.Parse("Katalog.Oid=?", Oid)
                Dim aCenniky As New XPCollectionSun(Uow, GetType(tCennikPolozka), aKriterium)
                Return aCenniky
            End Get
        End Property
    #End Region

	#Region " Hlavny dodavatel"
		''' <summary>
		''' A single supplier reference of the same type as the Dodavatelia items. Nothing in these
		''' accessors keeps it in step with that collection.
		''' </summary>
		<ShowInGrid(InGrid.NeuvedenyVGride),ClearReference(), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "HlavnyDodavatel", "Hlavný dodávateľ"), HromadnaZmenaPovolena()> 
		Property HlavnyDodavatel As tOrganizaciaRelacia
			Get
				Return _hlavnyDodavatel
			End Get
			Set(ByVal value As tOrganizaciaRelacia)
				SetPropertyValue(Of tOrganizaciaRelacia)("HlavnyDodavatel", _hlavnyDodavatel, value)
			End Set
		End Property
	#End Region
	
	#Region " Dodavatelia"
		''' <summary>
		''' Aggregated makes XPO treat the supplier rows as parts of this item and delete them
		''' together with it. The association name must match the one on the tOrganizaciaRelacia
		''' side so XPO can pair the two ends.
		''' </summary>
		<Aggregated(), Association("Katalog-Dodavatelia", GetType(tOrganizaciaRelacia))>
		ReadOnly Property Dodavatelia() As XPCollectionSun
			Get
				' GetCollection returns XPO's collection for the association named Dodavatelia.
				' The name must equal the property name for XPO to find the association.
				Return CType(GetCollection("Dodavatelia"), XPCollectionSun)
			End Get
		End Property

		''' <summary>
		''' Thanks to PersistentAlias, PocetDodavatelov can be used in criteria and sorting, where
		''' XPO translates Dodavatelia.Count into a query. In code, EvaluateAlias computes the same
		''' expression on the loaded object, giving 0 for an item without suppliers. CInt is
		''' required under Option Strict because the result comes back as Object.
		''' </summary>
		<PersistentAlias("Dodavatelia.Count"), DXDisplayName(GetType(tKatalog),"EcoSunDataRes","PocetDodavatelov","Počet dodávateľov")>
		ReadOnly Property PocetDodavatelov() As Integer 
			Get
				Return CInt(EvaluateAlias("PocetDodavatelov"))
			End Get
		End Property
	#End Region

	#Region " Vyrobca"
		<ShowInGrid(),DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Vyrobca", "Výrobca"), HromadnaZmenaPovolena("Nazov", True)> 
		Property Vyrobca As tOrganizacia
			Get
				Return _vyrobca
			End Get
			Set(ByVal value As tOrganizacia)
				SetPropertyValue(Of tOrganizacia)("Vyrobca", _vyrobca, value)
			End Set
		End Property
	#End Region

	#Region " EANy"
		''' <summary>
		''' The aggregated EAN rows are deleted together with the item. The single EAN property
		''' below is a separate field and is not linked to this collection.
		''' </summary>
		<Aggregated(), Association("Katalog1-EAN", GetType(tEANKarty)),NekopirovatAttribute()>
		ReadOnly Property EANy() As XPCollectionSun
			Get
				Return CType(GetCollection("EANy"), XPCollectionSun)
			End Get
		End Property
	#End Region

	#Region " EAN"
		''' <summary>
		''' Indexed creates a non-unique database index, so several items may share one EAN while
		''' lookups by EAN stay fast.
		''' </summary>
		<IndexedAttribute(), DXDisplayName(GetType(tKatalog),"EcoSunDataRes","EAN","EAN")> 
		Property EAN As string 
			Get
				Return _EAN
			End Get
			Set(ByVal value As string)
				SetPropertyValue(Of string)("EAN", _EAN, value)
			End Set
		End Property
	#End Region

	#Region " PopisEANu"
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","PopisEANu","EAN popis")> 
		Property PopisEANu As string 
			Get
				Return _popisEANu
			End Get
			Set(ByVal value As string)
				SetPropertyValue(Of string)("PopisEANu", _popisEANu, value)
			End Set
		End Property
	#End Region

	#Region " GTIN"
		''' <summary>
		''' GTIN is indexed the same way as EAN and is likewise not unique.
		''' </summary>
		<IndexedAttribute(), DXDisplayName(GetType(tKatalog),"EcoSunDataRes","GTIN","GTIN")> 
		Property GTIN As string 
			Get
				Return _GTIN
			End Get
			Set(ByVal value As string)
				SetPropertyValue(Of string)("GTIN", _GTIN, value)
			End Set
		End Property
	#End Region

	#Region " Kategoria 1"
		<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Kategoria1", "Kategória 1"), HromadnaZmenaPovolena("Nazov")> 
		Property Kategoria1 As tKategoriaKarty1
			Get
				Return _Kategoria1
			End Get
			Set(ByVal value As tKategoriaKarty1)
				SetPropertyValue(Of tKategoriaKarty1)("Kategoria1", _Kategoria1, value)
			End Set
		End Property
	#End Region

	#Region " Kategoria 2"
		<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Kategoria2", "Kategória 2"), HromadnaZmenaPovolena("Nazov")> 
		Property Kategoria2 As tKategoriaKarty2
			Get
				Return _Kategoria2
			End Get
			Set(ByVal value As tKategoriaKarty2)
				SetPropertyValue(Of tKategoriaKarty2)("Kategoria2", _Kategoria2, value)
			End Set
		End Property
	#End Region
	
	#Region " Kategoria 3"
		<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Kategoria3", "Kategória 3"), HromadnaZmenaPovolena("Nazov")> 
		Property Kategoria3 As tKategoriaKarty3
			Get
				Return _Kategoria3
			End Get
			Set(ByVal value As tKategoriaKarty3)
				SetPropertyValue(Of tKategoriaKarty3)("Kategoria3", _Kategoria3, value)
			End Set
		End Property
	#End Region
	
	#Region " Kategoria 4"
		<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Kategoria4", "Kategória 4"), HromadnaZmenaPovolena("Nazov")> 
		Property Kategoria4 As tKategoriaKarty4
			Get
				Return _Kategoria4
			End Get
			Set(ByVal value As tKategoriaKarty4)
				SetPropertyValue(Of tKategoriaKarty4)("Kategoria4", _Kategoria4, value)
			End Set
		End Property
	#End Region

	#Region " Kategoria 5"
		<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Kategoria5", "Kategória 5"), HromadnaZmenaPovolena("Nazov")> 
		Property Kategoria5 As tKategoriaKarty5
			Get
				Return _Kategoria5
			End Get
			Set(ByVal value As tKategoriaKarty5)
				SetPropertyValue(Of tKategoriaKarty5)("Kategoria5", _Kategoria5, value)
			End Set
		End Property
	#End Region

	#Region " Sadzba DSN"
		<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "SadzbaDSN", "Sadzba DSN")>
		Property SadzbaDSN As tSadzbaDSN
			Get
				Return _sadzbaDSN
			End Get
			Set(ByVal value As tSadzbaDSN)
				SetPropertyValue(Of tSadzbaDSN)("SadzbaDSN", _sadzbaDSN, value)
			End Set
		End Property
	#End Region

	#Region " Nomenklatura DSN"
		<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "NomenklaturaDSN", "Nomenklatúra DSN"), Size(250)>
		Property NomenklaturaDSN As String
			Get
				Return _nomenklaturaDSN
			End Get
			Set(ByVal value As String)
				SetPropertyValue(Of String)("NomenklaturaDSN", _nomenklaturaDSN, value)
			End Set
		End Property
	#End Region

	#Region " Typ pre DSN"
		''' <summary>
		''' XPO stores an enum as its underlying integer, so reordering or renumbering
		''' eCharakterKarty or eTypPreDSN members changes the meaning of rows already saved.
		''' </summary>
		<DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "TypPreDSN", "Typ pre DSN")> 
		Property TypPreDSN As eTypPreDSN
			Get
				Return _typPreDSN
			End Get
			Set(ByVal value As eTypPreDSN)
				SetPropertyValue(Of eTypPreDSN)("TypPreDSN", _typPreDSN, value)
			End Set
		End Property
	#End Region

	#Region " Oddelenie"
		Property Oddelenie As tOddelenie
			Get
				Return _oddelenie
			End Get
			Set(ByVal value As tOddelenie)
				' The type argument is inferred from the backing field. Option Infer Off affects
				' only local declarations, not generic method inference.
				SetPropertyValue("Oddelenie", _oddelenie, value)
			End Set
		End Property
	#End Region

	#Region " Text 1"
		<Size(40), DXDisplayName(GetType(tKatalog),"EcoSunDataRes","Text1","Text 1"), HromadnaZmenaPovolena(), ShowInGrid(InGrid.NeuvedenyVGride)> 
		Property Text1 As String 
			Get
				Return _text1
			End Get
			Set(ByVal value As String)
				SetPropertyValue(Of String)("Text1", _text1, value)
			End Set
		End Property
	#End Region

	#Region " Text 2"
		<Size(40), DXDisplayName(GetType(tKatalog),"EcoSunDataRes","Text2","Text 2"), HromadnaZmenaPovolena(), ShowInGrid(InGrid.NeuvedenyVGride)> 
		Property Text2 As String 
			Get
				Return _text2
			End Get
			Set(ByVal value As String)
				SetPropertyValue(Of String)("Text2", _text2, value)
			End Set
		End Property
	#End Region

	#Region " Colny sadzobnik"
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","ColnySadzobnik","Colný sadzobník"), HromadnaZmenaPovolena("KodNazov")>
		Property ColnySadzobnik As tColnySadzobnik
			Get
				Return _colnySadzobnik
			End Get
			Set(ByVal value As tColnySadzobnik)
				SetPropertyValue(Of tColnySadzobnik)("ColnySadzobnik", _colnySadzobnik, value)
			End Set
		End Property
	#End Region

	#Region " Charakter karty"
		''' <summary>
		''' The index on the stored integer makes filtering items by character cheap.
		''' </summary>
		<DXDisplayName(GetType(tKatalog),"EcoSunDataRes","Charakter","Charakter"), Indexed()>
		Property Charakter As eCharakterKarty
			Get
				Return _Charakter
			End Get
			Set(ByVal value As eCharakterKarty)
				SetPropertyValue(Of eCharakterKarty)("Charakter", _Charakter, value)
			End Set
		End Property
	#End Region

#Region " Do upratovania - medzisklad"

	#Region " IOasisCeny"

		#Region " Cena nakupna s DPH-om"
			''' <summary>
			''' These IOasisCeny members are plain stored values. Each one maps an interface member
			''' onto a persisted field, so code written against IOasisCeny reads and writes these
			''' columns directly.
			''' </summary>
			Property CenaNakupSDph() As Decimal Implements IOasisCeny.CenaNakupSDph
				Get
					Return _CenaNakupSDph
				End Get
				Set(ByVal Value As Decimal)
					SetPropertyValue(Of Decimal)("CenaNakupSDph", _CenaNakupSDph, Value)
				End Set
			End Property
		#End Region

		#Region " Cena nakupna bez DPH-u"
			Property CenaNakupBezDph() As Decimal Implements IOasisCeny.CenaNakupBezDph
				Get
					Return _CenaNakupBezDph
				End Get
				Set(ByVal Value As Decimal)
					SetPropertyValue(Of Decimal)("CenaNakupBezDph", _CenaNakupBezDph, Value)
				End Set
			End Property
		#End Region

        #Region " Cena nakupna bez DPH - Original NON"
        Property CenaNakupBezDphOn() As Decimal Implements IOasisCeny.CenaNakupBezDphOn
                Get
                    Return _CenaNakupBezDphOn
                End Get
                Set(ByVal Value As Decimal)
                    SetPropertyValue(Of Decimal)("CenaNakupBezDphOn", _CenaNakupBezDphOn, Value)
                End Set
            End Property
        #End Region

		#Region " Cena nakupna bez DPH - Original NON S DPH"
			<DXDisplayName(GetType(tKarta), "EcoSunDataRes", "CenaBezDph1", "Cena nákup. s ON s DPH")>
			ReadOnly Property CenaNakupSDphON() As Decimal Implements IOasisCeny.CenaNakupSDphON
				Get
					' Value starts at 0, and the getter returns whatever it holds after
					' VypocitajCenyZdola runs.
					Dim Value As Decimal
					Dim Hodnota As Decimal = CenaNakupBezDphOn
					' The arguments fix the wholesale price character, turn rounding off and pass
					' DphSadzba, so the result follows the rate currently set on this item.
					PrepoctyOasis.VypocitajCenyZdola(Hodnota, Value, DphSadzba, eCharakterCeny.Veľkoobchodná, eZaokruhlenie.Nezaokruhluj, False)
					' Writes Hodnota back through the setter. If the call changed Hodnota, merely
					' reading this property marks the object as modified in its unit of work.
					CenaNakupBezDphOn = Hodnota
					Return Value
				End Get
			End Property
		#End Region

		#Region " Cena nakupna bez DPH Cm"
            Property CenaNakupCm() As Decimal Implements IOasisCeny.CenaNakupCm
                Get
                    Return _CenaNakupCm
                End Get
                Set(ByVal Value As Decimal)
                    SetPropertyValue(Of Decimal)("CenaNakupCm", _CenaNakupCm, Value)
                End Set
            End Property
        #End Region

		#Region " Cena nakupna s DPH-om Skupina"
            Property CenaNakupSDphS() As Decimal Implements IOasisCeny.CenaNakupSDphS
                Get
                    Return _CenaNakupSDphS
                End Get
                Set(ByVal Value As Decimal)
                    SetPropertyValue(Of Decimal)("CenaNakupSDphS", _CenaNakupSDphS, Value)
                End Set
            End Property
		#End Region

		#Region " Cena nakupna bez DPH-u  Skupina"    
			Property CenaNakupBezDphS() As Decimal Implements IOasisCeny.CenaNakupBezDphS
				Get
					Return _CenaNakupBezDphS
				End Get
				Set(ByVal Value As Decimal)
					SetPropertyValue(Of Decimal)("CenaNakupBezDphS", _CenaNakupBezDphS, Value)
				End Set
			End Property
		#End Region

		#Region " Platnost ceny Pozor ak pridam aj alternativne, tak je nutne zistovat vlastnosti od PlatnostCeny,maxom"

            Property PlatnostCenaNakup() As DateTime Implements IOasisCeny.PlatnostCenaNakup
                Get
                    Return _platnostCenaNakup
                End Get
                Set(ByVal Value As DateTime)
                    SetPropertyValue(Of DateTime)("PlatnostCenaNakup", _platnostCenaNakup, Value)
                End Set
            End Property
        #End Region

	#End Region 'IOasisCeny

#End Region 'Do upratovania - medzisklad

#Region " CenovaSkladba"

	#Region " Cena nakupna s DPH-om"
        ''' <summary>
        ''' Price level 1 keeps its VAT-inclusive price, its VAT-exclusive price, their S variants,
        ''' the validity date and the markup as separate stored values. None of these setters
        ''' recalculates the others, so code that changes one must update the related values itself.
        ''' </summary>
        Property CenaDph1() As Decimal Implements IOasisCeny.CenaDph1
            Get
                Return _cenaDph1
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("CenaDph1", _cenaDph1, Value)
            End Set
        End Property
    #End Region

	#Region " Cena nakupna bez DPH-u"
        Property CenaBezDph1() As Decimal Implements IOasisCeny.CenaBezDph1
            Get
                Return _cenaBezDph1
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("CenaBezDph1", _cenaBezDph1, Value)
            End Set
        End Property
    #End Region

	#Region " Cena nakupna bez DPH-u TUZEMSKO"
        Property CenaBezDph1S() As Decimal Implements IOasisCeny.CenaBezDph1S
            Get
                Return _cenaBezDph1S
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("CenaBezDph1S", _cenaBezDph1S, Value)
            End Set
        End Property
    #End Region

	#Region " Cena nakupna s DPH-om TUZEMSKO"
        Property CenaDph1S() As Decimal Implements IOasisCeny.CenaDph1S
            Get
                Return _cenaDph1S
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("CenaDph1S", _cenaDph1S, Value)
            End Set
        End Property
    #End Region

	#Region " Platnost ceny nákup"
        Property PlatnostCeny1() As DateTime Implements IOasisCeny.PlatnostCeny1
            Get
                Return _platnostCeny1
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue(Of DateTime)("PlatnostCeny1", _platnostCeny1, Value)
            End Set
        End Property
    #End Region

	#Region " Prirazka 2 pri ceny jedna"
        Property Prirazka1() As Decimal Implements IOasisCeny.Prirazka1
            Get
                Return _prirazka1
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("Prirazka1", _prirazka1, Value)
            End Set
        End Property
    #End Region

	#Region " Aktualna pracazka"
		<ShowInGrid(InGrid.NeuvedenyVGride), GroupField("Predajné Ceny|Cena 1"), OpravnenieStlpca("VidietPredajneCeny"), DXDisplayName(GetType(tKatalog),"EcoSunDataRes","AktualnaPrirazka1","Aktuálna prirážka 1")>
		ReadOnly Property AktualnaPrirazka1 As Decimal 
			Get
				' Computed on each read by DajAktualnuPrirazku for price level 1, with this object
				' passed as XPObjectObneDor. Nothing is stored, so the value follows whatever the
				' current prices are.
				Return DajAktualnuPrirazku(1, CType(Me, XPObjectObneDor))
			End Get
            End Property
        #End Region

        #Region " Hodnota pracazky"
        <ShowInGrid(InGrid.NeuvedenyVGride), GroupField("Predajné Ceny|Cena 1"), OpravnenieStlpca("VidietPredajneCeny"), DXDisplayName(GetType(tKatalog),"EcoSunDataRes","HodnotaPrirazky1","Hodnota prirážky 1")>
		ReadOnly Property HodnotaPrirazky1 As Decimal 
			Get
				' Uses the same price level 1 but goes through DajHodnotuPrirazky, passing Me
				' without conversion.
				Return DajHodnotuPrirazky(1, Me)
			End Get
		End Property
	#End Region

    #Region " MJ pre cenu"
        <ShowInGrid(InGrid.NeuvedenyVGride), GroupField("Predajné Ceny|Cena 1"), DXDisplayName(GetType(tKatalog),"EcoSunDataRes","MjPreCenu1","MJ pre cenu 1")>
        Property MjPreCenu1() As tMjPV
            Get
                Return _MjPreCenu1
            End Get
            Set(ByVal Value As tMjPV)
                SetPropertyValue(Of tMjPV)("MjPreCenu1", _MjPreCenu1, Value)
            End Set
        End Property
    #End Region

    #Region " Druh ceny"
        <ShowInGrid(), GroupField("Predajné Ceny|Cena 1"), HromadnaZmenaPovolena(), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "DruhCeny1", "Druh ceny 1")>
        Property DruhCeny1() As eDruhCeny
            Get
                Return _druhCeny1
            End Get
            Set(ByVal Value As eDruhCeny)
                SetPropertyValue(Of eDruhCeny)("DruhCeny1", _druhCeny1, Value)
            End Set
        End Property
    #End Region

    #Region " Blokovaná cena"
        <GroupField("Predajné Ceny|Cena 1"), DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "Blokovana1", "Blokovaná cena 1")>
        Property Blokovana1() As Boolean
            Get
                Return _blokovana1
            End Get
            Set(ByVal Value As Boolean)
                SetPropertyValue(Of Boolean)("Blokovana1", _blokovana1, Value)
            End Set
        End Property
    #End Region

#Region " Cena 2"

    #Region " Cena nakupna s DPH-om"
        ''' <summary>
        ''' Level 2 stores the same price, validity and markup values as level 1, again with no
        ''' recalculation between them.
        ''' </summary>
        Property CenaDph2() As Decimal Implements IOasisCeny.CenaDph2
            Get
                Return _cenaDph2
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("CenaDph2", _cenaDph2, Value)
            End Set
        End Property
    #End Region

    #Region " Cena nakupna bez DPH-u"
        Property CenaBezDph2() As Decimal Implements IOasisCeny.CenaBezDph2
            Get
                Return _cenaBezDph2
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("CenaBezDph2", _cenaBezDph2, Value)
            End Set
        End Property
    #End Region

    #Region " Cena nakupna s DPH-om TUZEMSKO"
        Property CenaDph2S() As Decimal Implements IOasisCeny.CenaDph2S
            Get
                Return _cenaDph2S
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("CenaDph2S", _cenaDph2S, Value)
            End Set
        End Property
    #End Region

    #Region " Cena nakupna bez DPH-u tuzemsko"
        Property CenaBezDph2S() As Decimal Implements IOasisCeny.CenaBezDph2S
            Get
                Return _cenaBezDph2S
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("CenaBezDph2S", _cenaBezDph2S, Value)
            End Set
        End Property
    #End Region

    #Region " Platnost ceny nákup"
        Property PlatnostCeny2() As DateTime Implements IOasisCeny.PlatnostCeny2
            Get
                Return _platnostCeny2
            End Get
            Set(ByVal Value As DateTime)
                SetPropertyValue(Of DateTime)("PlatnostCeny2", _platnostCeny2, Value)
            End Set
        End Property
    #End Region

    #Region " Prirazka 2 pri ceny jedna"
        Property Prirazka2() As Decimal Implements IOasisCeny.Prirazka2
            Get
                Return _prirazka2
            End Get
            Set(ByVal Value As Decimal)
                SetPropertyValue(Of Decimal)("Prirazka2", _prirazka2, Value)
            End Set
        End Property
    #End Region

#End Region 'Cena 2


#End Region 'CenovaSkladba

End Class
