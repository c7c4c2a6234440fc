Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports System.Windows.Forms
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolCP
    Inherits EditPol

    ''' <summary>Konštruktor</summary>
    Public Sub New()
        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

    End Sub


    ''' <summary>Konštruktor s parametrami pre editáciu vybratého záznamu z gridu</summary>
    ''' <param name="EDP">EditDetailParameter parametre pre editáciu</param>
    Public Sub New(ByVal EDP As EditDetailParametre)
        ' VB requires the base constructor call to come first, so EditPol finishes its setup with
        ' EDP before the designer controls and the properties of this form are initialised.
        MyBase.New(EDP)
        'Voláme konštruktor rodičovského formu, aby sa vykonali 
        'inicializačné úkony na pozadí zdedeného formulára

        '     Nevymazať níž uvedené volania v danom poradí!

        '1 - Podla koncoveho postfixu InitComponent sa vyhladaju Componenty danej abstraktnej triedy.
        'POZOR: Niektore komponenty nie je mozne inicializovat vo vyrobiznej triede, ak je to 
        'potrebne, pouziva sa metoda InitComponent a v nej sa vykonava inicializovanie
        Me.InitializeComponent()

        '2 - Inicializacia vlastnosti objektu
        Me.InitProperties()

        '3 - Inicializacia vlastnych componentov na editovanie
        Me.InitPolControls()
        ' This is assigned after every init step, so none of them can replace the quotation bar
        ' colour.
        MyBase.BarBackgroundColor = Konstanty.BackColorCP
    End Sub

    ''' <summary>Inicializácia hladania</summary>
    Protected Overrides Sub InitHladanie()
        ' The base call runs first, so the assignments below win over anything it sets on the same
        ' members; moving it after them would let it overwrite them.
        MyBase.InitHladanie()
        ' All five search slots come from the current user's sales settings and are copied when
        ' InitHladanie runs, so later changes to those settings are not seen here.
        Hladanie1 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt1
        Hladanie2 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt2
        Hladanie3 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt3
        Hladanie4 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt4
        Hladanie5 = AplikaciaDataEcoSun.Nastavenia.UzivatelOasis.HladanieOdbyt5
        HladanieNastavenieOdkaz = 131
        ' The layout name matches the HladanieOdbyt settings read above, while Agenda separately
        ' marks this form's agenda.
        HladanieLayout = "Odbyt"
        Agenda = "CP"
    End Sub
End Class
End Namespace
