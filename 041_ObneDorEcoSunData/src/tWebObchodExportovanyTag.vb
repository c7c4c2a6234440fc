' Keeps, for each web shop, a persisted list of export tags: one row per property of a feed
' structure class, holding the tag name, the full name of the class that declares it and whether
' it is exported. DajProperties loads a shop's stored rows and, when asked, walks the feed classes
' by reflection, adding an unsaved row for every property that has none yet. The nested
' ShoptetKarty classes serve two roles: their XML attributes fix the shape of the serialized feed,
' and their Description and PropertySaPouziva attributes supply the text and the default export
' flag read by Popis, PouzivaSa and the row-creation walk.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Web obchod exportovaný tag", "Web obchod exportované tagy")>
Public Class tWebObchodExportovanyTag
	Inherits XpoEcoSun


	''' <summary>
	''' Marker text joined into the Description of several tags, such as the price levels and
	''' DATE_EXPECT, so it shows inside Popis and DlhyPopis. It is a Const so that it can appear in
	''' attribute arguments.
	''' </summary>
	<NonPersistent>
	Private Const Kluc_ByDefaultNeexportovatNeakceptovane As String = "[POZOR - VYŽADUJE MOSTÍK - ESHOP TOTO NEAKCEPTUJE]"

	''' <summary>
	''' Backing field for ParentObjektTypNazov. It holds a type's FullName, which for the nested
	''' feed classes includes the outer class names joined by '+'.
	''' </summary>
	Private _nazov As String
	Private _parentObjektTyp As String
	Private _exportovat As Boolean
	''' <summary>
	''' Plain Guid of the owning shop rather than an object reference; DajProperties filters rows on
	''' it.
	''' </summary>
	Private _webObchodOid As Guid

	Public Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	''' <summary>
	''' Log entries name the row by its tag name only, so same-named tags of different classes look
	''' alike in the log.
	''' </summary>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return Nazov
		End Get
	End Property

	<ShowInGrid(InGrid.Zobrazit)>
	<DXDisplayName(GetType(tWebObchodExportovanyTag), "EcoSunDataRes", "Nazov", "Názov")>
	Public Property Nazov As String
		Get
			Return _nazov
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("Nazov", _nazov, value)
		End Set
	End Property

	<ShowInGrid(InGrid.Zobrazit)>
	<DXDisplayName(GetType(tWebObchodExportovanyTag), "EcoSunDataRes", "Popis", "Popis")>
	Public ReadOnly Property Popis() As String
		Get
			' Reflects on the declaring class on every read; an empty Description("") and a
			' property without the attribute both give an empty string.
			Return DajDescriptionAttr(Nazov, ParentObjektTyp)
		End Get
	End Property


	''' <summary>
	''' Unlimited size because nested type full names are long; this string is the persisted half of
	''' ParentObjektTyp.
	''' </summary>
	<Size(SizeAttribute.Unlimited)>
	<DXDisplayName(GetType(tWebObchodExportovanyTag), "EcoSunDataRes", "ParentObjektTypNazov", "Názov typu objektu")>
	Public Property ParentObjektTypNazov As String
		Get
			Return _parentObjektTyp
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("ParentObjektTypNazov", _parentObjektTyp, value)
		End Set
	End Property


	<ShowInGrid(InGrid.Zobrazit)>
	<DXDisplayName(GetType(tWebObchodExportovanyTag), "EcoSunDataRes", "ParentObjektTypKratkyNazov", "Typ parent objektu")>
	Public ReadOnly Property ParentObjektTyp As Type
		Get
			' Type.GetType with a name that is not assembly-qualified looks only in the calling
			' assembly and the core library, which covers the nested feed classes declared here.
			Return Type.GetType(ParentObjektTypNazov)
		End Get
	End Property

	<ShowInGrid(InGrid.Zobrazit)>
	<DXDisplayName(GetType(tWebObchodExportovanyTag), "EcoSunDataRes", "ParentObjektTypKratkyNazov", "Krátky názov typu objektu")>
	Public ReadOnly Property ParentObjektTypKratkyNazov As String
		Get
			' Short name only, for example ShopItem or StockClass, so it is used to tell apart
			' same-named tags such as NAME in KratkyPopis.
			Return ParentObjektTyp.Name
		End Get
	End Property

	''' <summary>
	''' Persisted user choice; when DajProperties creates a row, it starts from what
	''' VyhodnotPouzivaSaAttr returns for that property.
	''' </summary>
	<ShowInGrid(InGrid.Zobrazit)>
	<DXDisplayName(GetType(tWebObchodExportovanyTag), "EcoSunDataRes", "Exportovat", "Exportovať")>
	Public Property Exportovat As Boolean
		Get
			Return _exportovat
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("Exportovat", _exportovat, value)
		End Set
	End Property

	''' <summary>
	''' Rows are matched to their shop by this value alone; rows created by DajProperties get the
	''' shop's Oid here.
	''' </summary>
	<ShowInGrid(InGrid.Zobrazit)>
	<DXDisplayName(GetType(tWebObchodExportovanyTag), "EcoSunDataRes", "WebObchodOid", "Web obchod Oid")>
	Public Property WebObchodOid As Guid
		Get
			Return _webObchodOid
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("WebObchodOid", _webObchodOid, value)
		End Set
	End Property


	''' <summary>
	''' Computed on each read from the attribute on the declaring property and from the current
	''' application flags, so it can differ from the stored Exportovat.
	''' </summary>
	Public ReadOnly Property PouzivaSa() As Boolean
		Get
			Return VyhodnotPouzivaSaAttr(Nazov, ParentObjektTyp, Uow)
		End Get
	End Property

	<DXDisplayName(GetType(tWebObchodExportovanyTag), "EcoSunDataRes", "KratkyPopis", "Názov a používa sa")>
	Public ReadOnly Property KratkyPopis() As String
		Get
			' Two columns of width 40 each, giving an aligned list: the name with the in-use flag,
			' then the short class name. PadRight never shortens, so a first part longer than 40
			' characters pushes the second column right.
			Return $"{Nazov}  ({PouzivaSa.AnoNie()})".PadRight(40) + ParentObjektTypKratkyNazov.PadRight(40)
		End Get
	End Property

	<ShowInGrid(InGrid.Zobrazit)>
	<DXDisplayName(GetType(tWebObchodExportovanyTag), "EcoSunDataRes", "DlhyPopis", "Detailný popis")>
	Public ReadOnly Property DlhyPopis() As String
		Get
			' The description is added in brackets only when non-empty, e.g. KratkyPopis + "[Názov
			' produktu.]" for NAME, and KratkyPopis alone for LOGISTIC.
			Return KratkyPopis + $"{If(Popis.IsEmpty(), String.Empty, $"[{Popis}]")}"
		End Get
	End Property

	''' <summary>
	''' Returns a new list on every call. With no shop it is empty; otherwise it holds the shop's
	''' stored rows plus, when doplnPodlaStruktury is True, new rows created in the shop's unit of
	''' work for tags found in the feed class but not yet stored.
	''' </summary>
	Public Shared Function DajProperties(ByVal webObchod As tWebObchod, Optional ByVal doplnPodlaStruktury As Boolean = True) As List(Of tWebObchodExportovanyTag)
		Dim VRAT As New List(Of tWebObchodExportovanyTag)
		If webObchod IsNot Nothing Then
			Dim uow As UnitOfWorkEcoSun = webObchod.Uow
			Dim query = New XPQuery(Of tWebObchodExportovanyTag)(uow)
			' Only rows whose WebObchodOid equals this shop's Oid are loaded; they seed the list
			' so the walk below skips tags already saved.
			VRAT = (From e In query Where e.WebObchodOid = webObchod.Oid).ToList()
			If doplnPodlaStruktury Then
				' Nothing for shop kinds with no known feed class, in which case the walk below
				' adds nothing and only stored rows are returned.
				Dim typTriedy As Type = DajTypTriedyPreXMLStrukturu(webObchod)
				' One list shared by the whole recursive walk, so each class is visited at most
				' once.
				Dim uzSpracovaneTypy As New List(Of Type)
				DoplnChybajuceProperties(VRAT, uow, webObchod, typTriedy, uzSpracovaneTypy)
			End If
		End If
		' Sorted by tag name only, so same-named tags of different classes, such as NAME from
		' ShopItem, WAREHOUSE and PARAMETER, end up next to each other.
		Return VRAT.OrderBy(Function(x) x.Nazov).ToList()
	End Function

	''' <summary>
	''' Depth-first walk over a class's public properties. The class is marked visited before its
	''' properties are read, which stops cycles: ShopItem.VARIANTS leads back to ShopItem and is
	''' then skipped. A Nothing type ends the branch.
	''' </summary>
	Private Shared Sub DoplnChybajuceProperties(ByVal vrat As List(Of tWebObchodExportovanyTag),
																							ByVal lUow As UnitOfWorkEcoSun,
																							ByVal webObchod As tWebObchod,
																							ByVal typ As Type,
																							ByRef uzSpracovaneTypy As List(Of Type))
		If typ IsNot Nothing Then
			If Not uzSpracovaneTypy.Contains(typ) Then
				uzSpracovaneTypy.Add(typ)

				Dim props As PropertyInfo() = typ.GetProperties()
				For Each p As PropertyInfo In props
					' Generic types such as List(Of T) get no rows for their own properties
					' (Count, Capacity, Item), but the loop still recurses through them. The Item
					' indexer has type T, which is how element classes like PARAMETER or WAREHOUSE
					' are reached from a List property.
					If Not typ.IsGenericType() Then
						' A tag counts as present only if both its name and its declaring class
						' match, so NAME under ShopItem and NAME under WAREHOUSE become two rows.
						Dim uz As Boolean = vrat.Where(Function(e) e.Nazov = p.Name AndAlso e.ParentObjektTypNazov = typ.FullName).Any()
						If Not uz Then
							' The new row's Exportovat starts from the attribute-driven default. A
							' property marked NEPouziva starts unexported, and one without the
							' attribute starts exported.
							Dim jePouzivana As Boolean = VyhodnotPouzivaSaAttr(p.Name, typ, lUow)
							vrat.Add(New tWebObchodExportovanyTag(lUow) With {.Nazov = p.Name, .ParentObjektTypNazov = typ.FullName, .Exportovat = jePouzivana, .WebObchodOid = webObchod.Oid})
						End If
					End If
					Dim typProperty As Type = p.PropertyType
					' Primitives and String are leaves; every other property type, including enums
					' and lists, is walked. For example, STOCK leads into StockClass, then
					' WAREHOUSES into List(Of WAREHOUSE) and from there into WAREHOUSE.
					If Not typProperty.IsPrimitive AndAlso typProperty IsNot GetType(String) Then
						DoplnChybajuceProperties(vrat, lUow, webObchod, typProperty, uzSpracovaneTypy)
					End If
				Next
			End If
		End If
	End Sub

	''' <summary>
	''' Chooses the root class of the feed from the shop's kind and processing mode. Only the
	''' Shoptet kind together with SkladoveKarty maps to a class, ShopItem; every other combination
	''' gives Nothing.
	''' </summary>
	Private Shared Function DajTypTriedyPreXMLStrukturu(ByVal webobchod As tWebObchod) As Type
		Dim VRAT As Type = Nothing

		Dim typ As tWebObchod.eTyp = webobchod.Typ
		Dim typSpracovania As tWebObchod.eTypSpracovania = webobchod.TypSpracovania
		If typ = tWebObchod.eTyp.Shoptet Then
			If typSpracovania = tWebObchod.eTypSpracovania.SkladoveKarty Then
				VRAT = GetType(ShoptetKarty.ShopItem)
			End If
		End If


		Return VRAT
	End Function

	''' <summary>
	''' Looks up the named public property on the given class and returns its Description text. An
	''' empty name or a Nothing type gives an empty string.
	''' </summary>
	Private Shared Function DajDescriptionAttr(ByVal nazov As String, ByVal typ As Type) As String
		If nazov.IsNotEmpty() AndAlso typ IsNot Nothing Then
			Dim props As PropertyInfo = typ.GetProperty(nazov)
			If props.IsDefined(GetType(DescriptionAttribute)) Then
				Dim attr As DescriptionAttribute = CType(Attribute.GetCustomAttribute(props, GetType(DescriptionAttribute)), DescriptionAttribute)
				Return attr.Description
			End If
		End If
		Return String.Empty
	End Function

	''' <summary>
	''' Decides whether a property is in use from its PropertySaPouziva attribute. Without an
	''' attribute, or with a value matched by no Case, the result stays True. ObrirexOnly and
	''' AlderioOnly follow the matching flag of the shared application data at the time of the
	''' call.
	''' </summary>
	Private Shared Function VyhodnotPouzivaSaAttr(ByVal nazov As String, ByVal typ As Type, ByVal lUow As UnitOfWorkEcoSun) As Boolean
		Dim VRAT As Boolean = True
		' Nothing here is the enum's zero value, which is what goes into the Select below when no
		' attribute is read.
		Dim nastavenie As ePropertySaPouziva = Nothing
		If nazov.IsNotEmpty() AndAlso typ IsNot Nothing Then
			Dim props As PropertyInfo = typ.GetProperty(nazov)
			If props.IsDefined(GetType(PropertySaPouzivaAttribute)) Then
				Dim nastaveneNaProperty As PropertySaPouzivaAttribute = CType(Attribute.GetCustomAttribute(props, GetType(PropertySaPouzivaAttribute)), PropertySaPouzivaAttribute)
				nastavenie = nastaveneNaProperty.PouzivaSa
			End If
		End If
		' A value that no Case matches leaves VRAT at its initial True.
		Select Case nastavenie
			Case ePropertySaPouziva.NeurcenePouzivanie
				VRAT = True
			Case ePropertySaPouziva.NEPouziva
				VRAT = False
			Case ePropertySaPouziva.JePovinna
				VRAT = True
			Case ePropertySaPouziva.ObrirexOnly
				VRAT = lUow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Obrirex
			Case ePropertySaPouziva.AlderioOnly
				VRAT = lUow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Alderio
		End Select

		Return VRAT
	End Function


#Region "ShoptetKarty"

	''' <summary>
	''' Root of the serialized stock-card feed. Each ShopItems entry becomes a SHOPITEM child of
	''' SHOP directly, with no wrapper element, because the list uses XmlElement.
	''' </summary>
	<XmlRoot("SHOP")>
	Public Class ShoptetKarty
		<XmlElement("SHOPITEM")>
		Public Property ShopItems As List(Of ShopItem)

		''' <summary>
		''' One product or variant in the feed and the root class that DajProperties walks. Its
		''' Description texts feed Popis, and any nested class reachable through its properties gets
		''' its own tag rows.
		''' </summary>
		Public Class ShopItem
			<Description("Kód produktu či varianty. Medzi voliteľnými políčkami k aktualizácii sa nenachádza. Párujú sa podľa neho produkty pri automatickom importe.")>
			Public Property CODE As String

			<Description("Názov produktu.")>
			Public Property NAME As String

			<Description("Doplnok názvu produktu. Ide Do neho prepisovať akčné ponuky a darčeky, viac informácií nájdete v článku Doplnok produktu a darčeky.")>
			Public Property APPENDIX As String

			<Description("URL adresa, na ktorej sa produkt nachádza. Pokiaľ je voľba aktívna dochádza k zmene URL adries podľa názvu produktu. Pri zmene URL adresy je automaticky založené presmerovanie z pôvodnej URL adresy. Pokiaľ voľba aktívna nie je, URL adresa sa pri zmene názvu produktu nemení. ")>
			Public Property URL As String

			<Description("Dodávateľ produktu. Aj keď feed od dodávateľa neobsahuje túto značku, môžete dodávateľa k produktu pridať v detaile produktu na e-shope. Systém od tej chvíle bude túto značku evidovať v importe.")>
			Public Property SUPPLIER As String

			<Description("Kód výrobcu produktu alebo varianty.")>
			Public Property EXTERNAL_CODE As String

			<Description("EAN kód produktu. Produkty pri automatickom importe je možné rovnako podľa EAN kódu párovať.")>
			Public Property EAN As String

			<Description("PLU (kód pre dohľadanie ceny) produktu alebo varianty.")>
			Public Property PLU As String

			<Description("Číslo produktu alebo varianty.")>
			Public Property PRODUCT_NUMBER As String

			<Description("Sériové číslo produktu alebo varianty.")>
			Public Property SERIAL_NUMBER As String

			<Description("Číslo dielu výrobcu (MPN) pri produkte alebo variante.")>
			Public Property PART_NUMBER As String

			<Description("Slúžia pre zoznam jednotlivých položiek sady. Pre správne nahranie je treba ako Druh položky (ITEM_TYPE) uviesť hodnotu set. ")>
			Public Property SET_ITEMS As String

			<Description("Cena produktu, je možné odlíšiť, tu je cena bez DPH alebo s DPH.")>
			Public Property PRICE As String

			<Description("Cena produktu, je možné odlíšiť, tu je cena bez DPH alebo s DPH.")>
			Public Property PRICE_VAT As String

			<Description("Voliteľne môžete v elemente VAT špecifikovať výšku sadzby DPH pri produktoch.")>
			Public Property VAT As String

			<Description("Akciová cena produktu, ktorá sa zobrazuje namiesto predajnej ceny.")>
			Public Property ACTION_PRICE As String

			<Description("")>
			Public Property ACTION_PRICE_FROM As String

			<Description("")>
			Public Property ACTION_PRICE_UNTIL As String


			<Description("Nákupná cena produktu, z nej sa následne vypočítava marža a zisk.")>
			Public Property PURCHASE_PRICE As String

			<Description("Pôvodná cena produktu, v prípade, že je vyplnená, na e-shope sa zobrazuje rozdiel pôvodnej a súčasnej ceny.")>
			Public Property STANDARD_PRICE As String

			<Description("Definuje počet možných desatinných miest pre produkt. Využitie pre položky predávané na váhu alebo po metroch.")>
			Public Property DECIMAL_COUNT As String

			''' <summary>
			''' Not a primitive or String, so the tag walk descends into StockClass and creates rows
			''' for AMOUNT, MINIMAL_AMOUNT and the rest under that class's full name.
			''' </summary>
			<Description("Nadradený tag, pre počet kusov, minimálne a maximálne objednateľné množstvo.")>
			Public Property STOCK As StockClass

			''' <summary>
			''' The marker constant is added to the description text only; the initial Exportovat
			''' for these tags still comes from VyhodnotPouzivaSaAttr.
			''' </summary>
			<Description("Špeciálny tag cenovej hladiny 1 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property PRICE_VAT1 As String

			<Description("Špeciálny tag cenovej hladiny 2 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property PRICE_VAT2 As String

			<Description("Špeciálny tag cenovej hladiny 3 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property PRICE_VAT3 As String

			<Description("Špeciálny tag cenovej hladiny 4 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property PRICE_VAT4 As String

			<Description("Špeciálny tag cenovej hladiny 5 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property PRICE_VAT5 As String

			<Description("Špeciálny tag cenovej hladiny 6 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property PRICE_VAT6 As String

			<Description("Špeciálny tag cenovej hladiny 7 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property PRICE_VAT7 As String

			<Description("Špeciálny tag cenovej hladiny 8 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property PRICE_VAT8 As String

			<Description("Špeciálny tag cenovej hladiny 1 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property STANDARD_PRICE1 As String

			<Description("Špeciálny tag cenovej hladiny 2 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property STANDARD_PRICE2 As String

			<Description("Špeciálny tag cenovej hladiny 3 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property STANDARD_PRICE3 As String

			<Description("Špeciálny tag cenovej hladiny 4 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property STANDARD_PRICE4 As String

			<Description("Špeciálny tag cenovej hladiny 5 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property STANDARD_PRICE5 As String

			<Description("Špeciálny tag cenovej hladiny 6 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property STANDARD_PRICE6 As String

			<Description("Špeciálny tag cenovej hladiny 7 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property STANDARD_PRICE7 As String

			<Description("Špeciálny tag cenovej hladiny 8 " + Kluc_ByDefaultNeexportovatNeakceptovane)>
			Public Property STANDARD_PRICE8 As String

			<Description("Krátky popis produktu, je možné uvádzať vrátane html značiek.")>
			Public Property SHORT_DESCRIPTION As String

			<Description("Určuje, v akej jednotke je produkt uvedený, predvolené sú kusy.")>
			Public Property UNIT As String

			<Description("Skrývanie a zobrazovanie produktu – hodnota hidden produkt skryje, hodnota visible je predvolený stav, produkt bude vidieť. Ďalšie možné hodnoty: blocked – zakáže objednanie produktu; showRegistered – produkt je viditeľný iba pre registrovaných užiíateľov; blockUnregistered – produkt nejde zakúpiť, pokiaľ zákazník nie je registrovaný; cashDeskOnly – zobraziť iba na pokladni; detailOnly – nezobrazovať v navigácii e-shopu.")>
			<XmlIgnore>
			Public Property VISIBILITY As eShoptetVisibility

			''' <summary>
			''' Follows the XmlSerializer ShouldSerialize naming pattern and reports whether the
			''' value differs from the zero member ignorovatTentoTag. Being a method, it is not
			''' picked up by the tag walk.
			''' </summary>
			Public Function ShouldSerializeVISIBILITY() As Boolean
				Return Me.VISIBILITY <> Nothing
			End Function

			<Description("Definuje záruku produktu, čo je uvedené v tagu, to sa zobrazí na e-shope.")>
			Public Property WARRANTY As String

			Public Property LOGISTIC As LogisticClass

			Public Property DIMENSIONS As DimensionsClass

			<Description("Mena v medzinárodnom formáte (CZK, EUR atď.).")>
			Public Property CURRENCY As eShoptetCurrency

			''' <summary>
			''' XmlSerializer calls this for CURRENCY, so an unset currency, which equals
			''' ignorovatTentoTag, writes no CURRENCY element.
			''' </summary>
			Public Function ShouldSerializeCURRENCY() As Boolean
				Return Me.CURRENCY <> Nothing
			End Function

			''' <summary>
			''' Written as a CATEGORIES wrapper holding one CATEGORY element per string; the walk
			''' reaches String through List(Of String) and stops there.
			''' </summary>
			<Description("Určuje, do akej kategórie produkt patrí, môže byť použitý viackrát. Pokiaľ prenášate produkty do svojej kategórie, je potrebné toto z aktualizácie vylúčiť.")>
			<XmlArray("CATEGORIES")>
			<XmlArrayItem("CATEGORY")>
			Public Property CATEGORIES As List(Of String)

			<Description("Podrobný popis produktu, môže obsahovať aj html značky. Maximálny počet povolených znakov 32767.")>
			Public Property DESCRIPTION As String

			<Description("Akcie, Tip, Novinka sú tri príznaky, ktoré je k produktu možné priradiť.")>
			<XmlArray("FLAGS")>
			<XmlArrayItem("FLAG")>
			Public Property FLAGS As List(Of FlagClass)

			<Description("Príznak doprava zadarmo má vplyv na cenu dopravy.")>
			Public Property FREE_SHIPPING As String

			<Description("")>
			Public Property FREE_BILLING As String

			''' <summary>
			''' Not a list itself: IMAGES is one element holding repeated IMAGE children, defined in
			''' ImagesClass.
			''' </summary>
			<Description("Obrázok musí byť nahraný niekde na internete a mať svoju URL adresu, aby sa v poriadku preniesol na e-shop.")>
			Public Property IMAGES As ImagesClass

			<Description("Jedná sa o parametre pre filtrovanie, pomocou ktorých je možné vytvoriť parametrický filter.")>
			<XmlArray("INFORMATION_PARAMETERS")>
			<XmlArrayItem("INFORMATION_PARAMETER")>
			Public Property INFORMATION_PARAMETERS As List(Of INFORMATION_PARAMETER)

			<Description("Popisné parametre, tu zadávate informácie o produkte (materiál, farba, atď).")>
			<XmlArray("TEXT_PROPERTIES")>
			<XmlArrayItem("TEXT_PROPERTY")>
			Public Property TEXT_PROPERTIES As List(Of TextProperty)

			<Description("Určuje či sa jedná o produkt, bazárový produkt, sadu alebo službu. Hodnoty sú product, bazaar, set, service.")>
			<XmlIgnore>
			Public Property ITEM_TYPE As eShoptetItemType

			Public Function ShouldSerializeITEM_TYPE() As Boolean
				Return Me.ITEM_TYPE <> Nothing
			End Function

			<Description("Výrobca (značka) produktu.")>
			Public Property MANUFACTURER As String

			<Description("Uvádza, či je možné produkt nakupovať aj do mínusových skladových zásob.")>
			Public Property NEGATIVE_AMOUNT As String

			<Description("[AVAILABILITY tag is deprecated, instead of this use AVAILABILITY_OUT_OF_STOCK and AVAILABILITY_IN_STOCK] Dostupnosť, je možné deliť podľa skladového hospodárstva. Pokiaľ je na e-shope aktívny sú dve dostupnosti: AVAILABILITY_IN_STOCK a AVAILABILITY_OUT_OF_STOCK.")>
			Public Property AVAILABILITY As String

			<Description("Určuje aký text sa zobrazuje pri produkte ale tag je ovládaný podľa reálneho množstva na sklade (Niekto napr. môže zobraziť ""skladom"" aj pri vypredaných alebo ""na objednávku"" atď.)")>
			Public Property AVAILABILITY_OUT_OF_STOCK As String

			<Description("Určuje aký text sa zobrazuje pri produkte ale tag je ovládaný podľa reálneho množstva na sklade (Niekto napr. môže zobraziť ""skladom"" aj pri vypredaných alebo ""na objednávku"" atď.)")>
			Public Property AVAILABILITY_IN_STOCK As String

			<Description("Definujú sa pomocou kódu produktu, možnosť použiť viackrát.")>
			<XmlArray("ALTERNATIVE_PRODUCTS")>
			<XmlArrayItem("CODE")>
			Public Property ALTERNATIVE_PRODUCTS As List(Of String)

			<Description("Definujú sa pomocou kódu produktu, možnosť použiť viackrát.")>
			<XmlArray("GIFTS")>
			<XmlArrayItem("CODE")>
			Public Property GIFTS As List(Of String)

			<Description("Definujú sa pomocou kódu produktu, možnosť použiť viackrát.")>
			<XmlArray("RELATED_PRODUCTS")>
			<XmlArrayItem("CODE")>
			Public Property RELATED_PRODUCTS As List(Of String)

			<Description("Definujú sa pomocou URL adresy, možnosť použiť viackrát.")>
			<XmlArray("RELATED_VIDEOS")>
			<XmlArrayItem("RELATED_VIDEO")>
			Public Property RELATED_VIDEOS As List(Of RELATED_VIDEO)

			<Description("Definujú sa pomocou URL adresy, možnosť použiť viackrát.")>
			<XmlArray("RELATED_FILES")>
			<XmlArrayItem("RELATED_FILE")>
			Public Property RELATED_FILES As List(Of RELATED_FILE)

			<Description("Definuje, či produkt vyžaduje atypickou dopravu a či sa teda u produktu v košíku objaví atypický dopravca.")>
			Public Property ATYPICAL_SHIPPING As String

			<Description("Definuje, či produkt vyžaduje atypickou platbu a či sa teda u produktu v košíku objaví atypická platba.")>
			Public Property ATYPICAL_BILLING As String

			<Description("Vylúči produkt z Heureka XML feedu a produkt nebude na Heureka.cz ponúkaný.")>
			Public Property HEUREKA_HIDDEN As String

			<Description("Vylúči produkt z ponuky v Heureka Marketplace.")>
			Public Property HEUREKA_CART_HIDDEN As String

			<Description("Maximálna cena kliknutia na Heureka.cz.")>
			Public Property HEUREKA_CPC As String

			<Description("Určuje, či bude produkt na Zboží.cz zobrazený.")>
			Public Property ZBOZI_HIDDEN As String

			<Description("Maximálna cena za kliknutie vo fulltextovom vyhľadávaní Zboží.cz.")>
			Public Property ZBOZI_CPC As String

			<Description("")>
			Public Property ARUKERESO_HIDDEN As String

			<Description("")>
			Public Property ARUKERESO_MARKETPLACE_HIDDEN As String

			<Description("")>
			Public Property ZBOZI_SEARCH_CPC As String

			<Description("ID kategórie napárované na úrovni produktu pre Heureka.cz.")>
			Public Property HEUREKA_CATEGORY_ID As String

			<Description("ID kategórie napárované na úrovni produktu pre Zboží.cz.")>
			Public Property ZBOZI_CATEGORY_ID As String

			<Description("ID kategórie napárované na úrovni produktu pre Google Nákupy.")>
			Public Property GOOGLE_CATEGORY_ID As String

			<Description("ID kategórie napárované na úrovni produktu pre Glami.")>
			Public Property GLAMI_CATEGORY_ID As String

			<Description("Príplatkové parametre.")>
			Public Property SURCHARGES_PARAMETRES As String

			<Description("")>
			Public Property XML_FEED_NAME As String

			<Description("")>
			Public Property SEO_TITLE As String

			<Description("")>
			Public Property META_KEYWORDS As String

			<Description("")>
			Public Property META_DESCRIPTION As String

			<Description("")>
			Public Property ADULT As String

			<Description("")>
			Public Property ALLOWS_IPLATBA As String

			<Description("")>
			Public Property ALLOWS_PAY_ONLINE As String

			<Description("")>
			Public Property ALLOWS_PAYU As String

			<Description("")>
			Public Property SIZEID As SIZEIDClass

			<Description("")>
			Public Property DEPOSIT_CODE As String

			<Description("")>
			Public Property DEPOSIT_LOGIC As String

			<Description("")>
			Public Property INTERNAL_NOTE As String

			<Description("")>
			Public Property ITEM_CONDITION As ITEM_CONDITIONClass

			<Description("")>
			Public Property STOCK_MIN_SUPPLY As String

			<Description("")>
			Public Property VISIBLE As String

			<Description("")>
			Public Property FIRMY_CZ As String

			<Description("")>
			Public Property UNIT_OF_MEASURE As UNIT_OF_MEASUREClass

			<Description("")>
			Public Property PRICE_RATIO As String

			<Description("")>
			Public Property MIN_PRICE_RATIO As String

			<Description("")>
			Public Property APPLY_LOYALTY_DISCOUNT As String

			<Description("")>
			Public Property APPLY_VOLUME_DISCOUNT As String

			<Description("")>
			Public Property APPLY_QUANTITY_DISCOUNT As String

			<Description("")>
			Public Property APPLY_DISCOUNT_COUPON As String

			<Description("")>
			<XmlArray("PRICELISTS")>
			<XmlArrayItem("PRICELIST")>
			Public Property PRICELISTS As List(Of PRICELIST)

			''' <summary>
			''' Without XML attributes, XmlSerializer writes an OSS_TAX_RATES wrapper with one
			''' element per item named after the item type, OSS_TAX_RATE. PARAMETERS and WAREHOUSES
			''' follow the same default.
			''' </summary>
			<Description("Zvláštna daňová sadzba OSS pre rôzne krajiny. Viac v Zvláštne daňové režimy OSS a Reverse charge.")>
			Public Property OSS_TAX_RATES As List(Of OSS_TAX_RATE)

			''' <summary>
			''' Variants reuse ShopItem, so a variant can carry every product tag. The tag walk does
			''' not revisit ShopItem through this list because it is already marked visited.
			''' </summary>
			<XmlArray("VARIANTS")>
			<XmlArrayItem("VARIANT")>
			Public Property VARIANTS As List(Of ShopItem)

			<Description("Varianty produktu, je možné uvádzať až 3 rôzne hodnoty variant.")>
			Public Property PARAMETERS As List(Of PARAMETER)

			''' <summary>
			''' Serialized as the STOCK element of a ShopItem, with the stock amounts and an
			''' optional list of per-warehouse entries.
			''' </summary>
			Public Class StockClass
				<Description("Prenáša počet kusov skladom, vždy patrí do nadriadeného elementu STOCK pre správnu aktualizáciu je potrebné mať zaškrtnutú aj voľbu Sklad.")>
				Public Property AMOUNT As String

				<Description("Prenáša disponibilný stav, vždy patrí do nadriadeného elementu STOCK pre správnu aktualizáciu je potrebné mať zaškrtnutú aj voľbu Sklad.")>
				Public Property AVAILABLE_AMOUNT As String

				<Description("Maximálny počet kusov, do koľko je možné produkt objednať, patrí do tagu STOCK.")>
				Public Property MAXIMAL_AMOUNT As String

				<Description("Minimálny počet kusov, od koľko je možné produkt objednať, patrí do tagu STOCK.")>
				Public Property MINIMAL_AMOUNT As String

				<Description("Očakávaný dátum doručenia " + Kluc_ByDefaultNeexportovatNeakceptovane)>
				Public Property DATE_EXPECT As String

				''' <summary>
				''' Each warehouse entry carries its own DATE_EXPECT, which is also a separate tag
				''' row because it is declared on WAREHOUSE and not on StockClass.
				''' </summary>
				Public Property WAREHOUSES As List(Of WAREHOUSE)

				Public Class WAREHOUSE
					Public Property NAME As String

					Public Property VALUE As String

					Public Property LOCATION As String

					<Description("Očakávaný dátum doručenia " + Kluc_ByDefaultNeexportovatNeakceptovane)>
					Public Property DATE_EXPECT As String
				End Class
			End Class

			Public Class LogisticClass
				<Description("Určuje, váhu produktu, jednotky sú nastavené na kg.")>
				Public Property WEIGHT As String

				<Description("Šírka balenia.")>
				Public Property WIDTH As String

				<Description("Výška balenia.")>
				Public Property HEIGHT As String

				<Description("Dĺžka balenia.")>
				Public Property DEPTH As String
			End Class

			Public Class DimensionsClass
				<Description("")>
				Public Property WIDTH As String

				<Description("")>
				Public Property HEIGHT As String

				<Description("")>
				Public Property DEPTH As String
			End Class

			Public Class FlagClass
				Public Property CODE As String

				Public Property ACTIVE As String
			End Class

			''' <summary>
			''' XmlElement on the list makes each image a repeated IMAGE child of IMAGES, without an
			''' inner wrapper.
			''' </summary>
			Public Class ImagesClass
				<XmlElement("IMAGE")>
				Public Property IMAGE As List(Of ImageClass)

				''' <summary>
				''' Serializes as &lt;IMAGE description="..."&gt;url&lt;/IMAGE&gt;: Description
				''' becomes an attribute and URL becomes the element text.
				''' </summary>
				Public Class ImageClass
					<XmlAttribute("description")>
					Public Property Description As String

					<XmlText()>
					Public Property URL As String
				End Class
			End Class

			Public Class INFORMATION_PARAMETER
				Public Property NAME As String

				Public Property VALUE As String
			End Class

			Public Class TextProperty
				Public Property NAME As String

				Public Property VALUE As String

				Public Property DESCRIPTION As String
			End Class

			Public Class RELATED_VIDEO
				Public Property TEXT As String

				Public Property YOUTUBE_VIDEO_CODE As String
			End Class

			Public Class RELATED_FILE
				Public Property TEXT As String

				Public Property URL As String
			End Class

			Public Class SIZEIDClass
				Public Property ID As String

				Public Property LABEL As String
			End Class

			Public Class ITEM_CONDITIONClass
				<Description("Informácie o stave bazárového tovaru určené pre Zboží.cz. Povolené hodnoty sú used - použité; refurbished - repasované; open_box - rozbalené. Patrí do tagu ITEM_CONDITION.")>
				<XmlIgnore>
				Public Property GRADE As eShoptetItemConditionGrade

				Public Function ShouldSerializeGRADE() As Boolean
					Return Me.GRADE <> Nothing
				End Function


				<Description("Informácie o stave bazárového tovaru určené pre Zboží.cz. Podrobnejší popis stavu produktu. Neslúži pre popis produktu. Patrí do tagu ITEM_CONDITION.")>
				Public Property DESCRIPTION As String

				''' <summary>
				''' The zero member ignorovatTentoTag is the default for an unset GRADE and is the
				''' value ShouldSerializeGRADE treats as absent. The other member names are the
				''' literal values written to the feed.
				''' </summary>
				Public Enum eShoptetItemConditionGrade
					ignorovatTentoTag = 0
					used
					refurbished
					open_box
				End Enum
			End Class

			Public Class UNIT_OF_MEASUREClass
				Public Property PACKAGE_AMOUNT As String

				Public Property PACKAGE_AMOUNT_UNIT As String

				Public Property MEASURE_AMOUNT As String

				Public Property MEASURE_AMOUNT_UNIT As String
			End Class

			Public Class PRICELIST
				Public Property TITLE As String

				Public Property PURCHASE_PRICE As String

				Public Property STANDARD_PRICE As String

				Public Property PRICE_RATIO As String

				Public Property MIN_PRICE_RATIO As String

				Public Property ACTION_PRICE As String

				Public Property APPLY_LOYALTY_DISCOUNT As String

				Public Property APPLY_VOLUME_DISCOUNT As String

				Public Property APPLY_QUANTITY_DISCOUNT As String

				Public Property APPLY_DISCOUNT_COUPON As String

				Public Property FREE_SHIPPING As String

				Public Property FREE_BILLING As String

				Public Property MINIMAL_AMOUNT As String

				Public Property MAXIMAL_AMOUNT As String
			End Class

			Public Class OSS_TAX_RATE
				Public Property TAX_COUNTRY As String

				Public Property TAX_RATE_LEVEL As String
			End Class

			Public Class PARAMETER
				Public Property NAME As String

				Public Property VALUE As String
			End Class

			''' <summary>
			''' Member names are the ISO currency codes written as element text. ignorovatTentoTag
			''' is the default zero value, for which ShouldSerializeCURRENCY suppresses the element.
			''' </summary>
			Public Enum eShoptetCurrency
				ignorovatTentoTag = 0
				CZK
				EUR
				AUD
				BGN
				BRL
				CAD
				CNY
				DKK
				GBP
				HKD
				HRK
				HUF
				CHF
				IDR
				ILS
				INR
				ISK
				JPY
				KRW
				MXN
				MYR
				NOK
				NZD
				PHP
				PLN
				RON
				RUB
				SEK
				SGD
				THB
				''' <summary>
				''' Brackets only escape the Visual Basic keyword; the member name, and so the
				''' serialized text, is TRY.
				''' </summary>
				[TRY]
				USD
				VND
				XDR
				ZAR
			End Enum


			''' <summary>
			''' Member names are the literal item-type values of the feed; [set] is escaped because
			''' Set is a keyword and is written as set.
			''' </summary>
			Public Enum eShoptetItemType
				ignorovatTentoTag = 0
				product
				bazaar
				[set]
				service
				' s13g021d: the feed's item type for gift certificates (021 WebObchodShoptet writes it)
				gift_certificate
			End Enum

			''' <summary>
			''' Member names are the visibility values written to the feed. ignorovatTentoTag, the
			''' zero value, means the property was not set.
			''' </summary>
			Public Enum eShoptetVisibility
				ignorovatTentoTag = 0
				visible
				hidden
				blocked
				showRegistered
				blockUnregistered
				cashDeskOnly
				detailOnly
			End Enum
		End Class
	End Class

#End Region
End Class
