' Builds the technical-parameter panel for gas devices as a data panel that holds one layout
' control and lays every editor out inside it as one captioned row. Each editor is created where
' it is declared, with a Name equal to its field name, so every editor exists before the
' constructor runs. The constructor first puts the layout control on the panel and then calls
' Pridaj once per editor. That call order is the order the rows appear on screen.
' TechParamPlynoveVTZ inherits the panel and adds nothing, so both classes show the same rows.
Imports ObneDor.Fw.Win

' s11 g035: the gas devices' technical-parameter panel that EditPlynoveVTZ (TechParamPlynoveVTZ) and TechParamPlynoveVTZV3
' (TechParamPlynoveVTZpV3) hold and bind field by field; in no part of the first commit (014's TechParamPlynoveUTZ keeps
' its editors Friend). Its editors are the ones the forms bind, one captioned row each.
Namespace EcoSun.Win.Vtz
    ''' <summary>
    ''' The editors are Friend WithEvents fields, so code in the same assembly can reach each one by
    ''' its field name. This file handles none of their events.
    ''' </summary>
    Public Class TechParamPlynoveVTZpV3
        Inherits bPanelData

        ''' <summary>
        ''' The layout control is the panel's only direct child and, docked to Fill, takes the whole
        ''' panel. Every editor becomes a child of it, not of the panel itself.
        ''' </summary>
        Friend WithEvents BLayoutControl1 As New bLayoutControl With {.Name = "BLayoutControl1", .Dock = DockStyle.Fill}
        ''' <summary>
        ''' The numeric parameters use calc editors. Their rows come first, in the alphabetical
        ''' order of these declarations.
        ''' </summary>
        Friend WithEvents BCalcEditDlzkaPlynovodu As New bCalcEdit With {.Name = "BCalcEditDlzkaPlynovodu"}
        Friend WithEvents BCalcEditElPrikonKotla As New bCalcEdit With {.Name = "BCalcEditElPrikonKotla"}
        Friend WithEvents BCalcEditIstenie As New bCalcEdit With {.Name = "BCalcEditIstenie"}
        Friend WithEvents BCalcEditMaxDovolTlak As New bCalcEdit With {.Name = "BCalcEditMaxDovolTlak"}
        Friend WithEvents BCalcEditMaxPrevTeplota As New bCalcEdit With {.Name = "BCalcEditMaxPrevTeplota"}
        Friend WithEvents BCalcEditMaxPrevTlak As New bCalcEdit With {.Name = "BCalcEditMaxPrevTlak"}
        Friend WithEvents BCalcEditMernaHmotnost As New bCalcEdit With {.Name = "BCalcEditMernaHmotnost"}
        Friend WithEvents BCalcEditMinTeplotaNapVody As New bCalcEdit With {.Name = "BCalcEditMinTeplotaNapVody"}
        Friend WithEvents BCalcEditMnozVyrobPary As New bCalcEdit With {.Name = "BCalcEditMnozVyrobPary"}
        Friend WithEvents BCalcEditNajPracTlak As New bCalcEdit With {.Name = "BCalcEditNajPracTlak"}
        Friend WithEvents BCalcEditObjem As New bCalcEdit With {.Name = "BCalcEditObjem"}
        Friend WithEvents BCalcEditObsahChladiva As New bCalcEdit With {.Name = "BCalcEditObsahChladiva"}
        Friend WithEvents BCalcEditPocPripFlias As New bCalcEdit With {.Name = "BCalcEditPocPripFlias"}
        Friend WithEvents BCalcEditPretlakPlynu As New bCalcEdit With {.Name = "BCalcEditPretlakPlynu"}
        Friend WithEvents BCalcEditPrevTeplotaDo As New bCalcEdit With {.Name = "BCalcEditPrevTeplotaDo"}
        Friend WithEvents BCalcEditPrevTeplotaOd As New bCalcEdit With {.Name = "BCalcEditPrevTeplotaOd"}
        Friend WithEvents BCalcEditPrevTlak As New bCalcEdit With {.Name = "BCalcEditPrevTlak"}
        Friend WithEvents BCalcEditPrietok As New bCalcEdit With {.Name = "BCalcEditPrietok"}
        Friend WithEvents BCalcEditPrietokPlynu As New bCalcEdit With {.Name = "BCalcEditPrietokPlynu"}
        Friend WithEvents BCalcEditPrikon As New bCalcEdit With {.Name = "BCalcEditPrikon"}
        Friend WithEvents BCalcEditPripajTlak As New bCalcEdit With {.Name = "BCalcEditPripajTlak"}
        Friend WithEvents BCalcEditSkusobnyTlak As New bCalcEdit With {.Name = "BCalcEditSkusobnyTlak"}
        Friend WithEvents BCalcEditSpotrebaPlynu As New bCalcEdit With {.Name = "BCalcEditSpotrebaPlynu"}
        Friend WithEvents BCalcEditStanVstupTlak As New bCalcEdit With {.Name = "BCalcEditStanVstupTlak"}
        Friend WithEvents BCalcEditStanVystTlak As New bCalcEdit With {.Name = "BCalcEditStanVystTlak"}
        Friend WithEvents BCalcEditTlakPlynuNadoby As New bCalcEdit With {.Name = "BCalcEditTlakPlynuNadoby"}
        Friend WithEvents BCalcEditVelkostFlias As New bCalcEdit With {.Name = "BCalcEditVelkostFlias"}
        Friend WithEvents BCalcEditVstupnyPretlakPlynu As New bCalcEdit With {.Name = "BCalcEditVstupnyPretlakPlynu"}
        Friend WithEvents BCalcEditVstupnyTlak As New bCalcEdit With {.Name = "BCalcEditVstupnyTlak"}
        Friend WithEvents BCalcEditVyhrevnost As New bCalcEdit With {.Name = "BCalcEditVyhrevnost"}
        Friend WithEvents BCalcEditVykon As New bCalcEdit With {.Name = "BCalcEditVykon"}
        ''' <summary>
        ''' The digits in these two names are part of the names, and the constructor's captions keep
        ''' them, as "Vykon40 30 st" and "Vykon80 60 st".
        ''' </summary>
        Friend WithEvents BCalcEditVykon40_30St As New bCalcEdit With {.Name = "BCalcEditVykon40_30St"}
        Friend WithEvents BCalcEditVykon80_60St As New bCalcEdit With {.Name = "BCalcEditVykon80_60St"}
        Friend WithEvents BCalcEditVykonStanice As New bCalcEdit With {.Name = "BCalcEditVykonStanice"}
        Friend WithEvents BCalcEditVystupnaTeplotaPary As New bCalcEdit With {.Name = "BCalcEditVystupnaTeplotaPary"}
        Friend WithEvents BCalcEditVystupnyTlak As New bCalcEdit With {.Name = "BCalcEditVystupnyTlak"}
        ''' <summary>
        ''' The three image combo boxes are the only choice editors here. The constructor adds them
        ''' as plain rows and puts no items into them.
        ''' </summary>
        Friend WithEvents BImageComboBoxEditDruhZemnehoPlynu As New bImageComboBoxEdit With {.Name = "BImageComboBoxEditDruhZemnehoPlynu"}
        Friend WithEvents BImageComboBoxEditPalivo As New bImageComboBoxEdit With {.Name = "BImageComboBoxEditPalivo"}
        Friend WithEvents BImageComboBoxEditPracovneMedium As New bImageComboBoxEdit With {.Name = "BImageComboBoxEditPracovneMedium"}
        ''' <summary>
        ''' The free-text parameters use text editors. Prevadzkovy tlak is one of them, while Prev
        ''' tlak is a separate numeric row, so the two are different fields.
        ''' </summary>
        Friend WithEvents BTextEditDN As New bTextEdit With {.Name = "BTextEditDN"}
        Friend WithEvents BTextEditDruhPlynu As New bTextEdit With {.Name = "BTextEditDruhPlynu"}
        Friend WithEvents BTextEditKategoriaSpotrebica As New bTextEdit With {.Name = "BTextEditKategoriaSpotrebica"}
        Friend WithEvents BTextEditMaterialPotrubia As New bTextEdit With {.Name = "BTextEditMaterialPotrubia"}
        Friend WithEvents BTextEditPrevadzkovyTlak As New bTextEdit With {.Name = "BTextEditPrevadzkovyTlak"}
        Friend WithEvents BTextEditVonkajsiPriemer As New bTextEdit With {.Name = "BTextEditVonkajsiPriemer"}
        Friend WithEvents BTextEditVybusnaKoncentracia As New bTextEdit With {.Name = "BTextEditVybusnaKoncentracia"}
        Friend WithEvents BTextEditVyhotOdvodSpalin As New bTextEdit With {.Name = "BTextEditVyhotOdvodSpalin"}
        Friend WithEvents BTextEditZacKonUseku As New bTextEdit With {.Name = "BTextEditZacKonUseku"}

        ''' <summary>
        ''' The layout control is added to the panel before any row is added. Each caption is the
        ''' editor's field name without its type prefix, split into words, for example
        ''' BCalcEditMinTeplotaNapVody becomes "Min teplota nap vody". A new row goes below the
        ''' earlier ones, so moving a Pridaj call moves that row on screen.
        ''' </summary>
        Public Sub New()
            Controls.Add(BLayoutControl1)
            Pridaj("Dlzka plynovodu", BCalcEditDlzkaPlynovodu)
            Pridaj("El prikon kotla", BCalcEditElPrikonKotla)
            Pridaj("Istenie", BCalcEditIstenie)
            Pridaj("Max dovol tlak", BCalcEditMaxDovolTlak)
            Pridaj("Max prev teplota", BCalcEditMaxPrevTeplota)
            Pridaj("Max prev tlak", BCalcEditMaxPrevTlak)
            Pridaj("Merna hmotnost", BCalcEditMernaHmotnost)
            Pridaj("Min teplota nap vody", BCalcEditMinTeplotaNapVody)
            Pridaj("Mnoz vyrob pary", BCalcEditMnozVyrobPary)
            Pridaj("Naj prac tlak", BCalcEditNajPracTlak)
            Pridaj("Objem", BCalcEditObjem)
            Pridaj("Obsah chladiva", BCalcEditObsahChladiva)
            Pridaj("Poc prip flias", BCalcEditPocPripFlias)
            Pridaj("Pretlak plynu", BCalcEditPretlakPlynu)
            Pridaj("Prev teplota do", BCalcEditPrevTeplotaDo)
            Pridaj("Prev teplota od", BCalcEditPrevTeplotaOd)
            Pridaj("Prev tlak", BCalcEditPrevTlak)
            Pridaj("Prietok", BCalcEditPrietok)
            Pridaj("Prietok plynu", BCalcEditPrietokPlynu)
            Pridaj("Prikon", BCalcEditPrikon)
            Pridaj("Pripaj tlak", BCalcEditPripajTlak)
            Pridaj("Skusobny tlak", BCalcEditSkusobnyTlak)
            Pridaj("Spotreba plynu", BCalcEditSpotrebaPlynu)
            Pridaj("Stan vstup tlak", BCalcEditStanVstupTlak)
            Pridaj("Stan vyst tlak", BCalcEditStanVystTlak)
            Pridaj("Tlak plynu nadoby", BCalcEditTlakPlynuNadoby)
            Pridaj("Velkost flias", BCalcEditVelkostFlias)
            Pridaj("Vstupny pretlak plynu", BCalcEditVstupnyPretlakPlynu)
            Pridaj("Vstupny tlak", BCalcEditVstupnyTlak)
            Pridaj("Vyhrevnost", BCalcEditVyhrevnost)
            Pridaj("Vykon", BCalcEditVykon)
            Pridaj("Vykon40 30 st", BCalcEditVykon40_30St)
            Pridaj("Vykon80 60 st", BCalcEditVykon80_60St)
            Pridaj("Vykon stanice", BCalcEditVykonStanice)
            Pridaj("Vystupna teplota pary", BCalcEditVystupnaTeplotaPary)
            Pridaj("Vystupny tlak", BCalcEditVystupnyTlak)
            ' The combo-box rows start here, after the last numeric row.
            Pridaj("Druh zemneho plynu", BImageComboBoxEditDruhZemnehoPlynu)
            Pridaj("Palivo", BImageComboBoxEditPalivo)
            Pridaj("Pracovne medium", BImageComboBoxEditPracovneMedium)
            ' The text rows come last. Because of the type prefix, "Dn" sorts first among them
            ' even though it comes after the combo boxes.
            Pridaj("Dn", BTextEditDN)
            Pridaj("Druh plynu", BTextEditDruhPlynu)
            Pridaj("Kategoria spotrebica", BTextEditKategoriaSpotrebica)
            Pridaj("Material potrubia", BTextEditMaterialPotrubia)
            Pridaj("Prevadzkovy tlak", BTextEditPrevadzkovyTlak)
            Pridaj("Vonkajsi priemer", BTextEditVonkajsiPriemer)
            Pridaj("Vybusna koncentracia", BTextEditVybusnaKoncentracia)
            Pridaj("Vyhot odvod spalin", BTextEditVyhotOdvodSpalin)
            Pridaj("Zac kon useku", BTextEditZacKonUseku)
        End Sub

        ''' <summary>
        ''' Makes the editor a child of the layout control, then adds a layout item with the given
        ''' caption to the root group. The root group's order of addition is what stacks the rows.
        ''' The method keeps no reference to the item it creates, so these rows cannot be reached
        ''' from the panel later by field.
        ''' </summary>
        Private Sub Pridaj(lText As String, lControl As Control)
            BLayoutControl1.Controls.Add(lControl)
            ' AddItem gets both the caption and the control, so each item shows the text beside
            ' its editor. An empty caption would still make a row, with only the editor in it.
            BLayoutControl1.Root.AddItem(lText, lControl)
        End Sub
    End Class

    ''' <summary>The same panel in the VTZ-layout gas device form (EditPlynoveVTZ).</summary>
    Public Class TechParamPlynoveVTZ
        Inherits TechParamPlynoveVTZpV3
    End Class
End Namespace
