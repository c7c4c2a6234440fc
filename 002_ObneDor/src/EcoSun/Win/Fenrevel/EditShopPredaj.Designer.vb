Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class EditShopPredaj
    Inherits bXtraFormEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'EditShopPredaj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 56)
        Me.Name = "EditShopPredaj"
        Me.Text = "Predaj cez pokladňu"
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents Vaha As Vahy

    ''' <summary>
    ''' Root layout control group
    ''' </summary>
    Protected WithEvents pRoot As DevExpress.XtraLayout.LayoutControlGroup

    ''' <summary>
    ''' Hlavne rozlozenie zakladnych hodnot
    ''' </summary>
    Protected WithEvents pbLayoutControlHlavne As bLayoutControl

    ''' <summary>
    ''' Grid control
    ''' </summary>
    Protected WithEvents pbGridControlPolozky As bGridControl

    ''' <summary>
    ''' Grid view
    ''' </summary>
    Protected WithEvents pbGridViewPolozky As bGridView

    ''' <summary>
    ''' Lookup edit pre vyber skladu 
    ''' </summary>
    Protected WithEvents pbGridLookUpEditXnoSklad As bGridLookUpEditXno

    ''' <summary>
    ''' Button edit pre vyhladavanie polozky podla kodu
    ''' </summary>
    Protected WithEvents pbButtonEditVyhladat As bButtonEdit

    ''' <summary>
    ''' Text edit pre nazov polozky
    ''' </summary>
    Protected WithEvents pbTextEditPolozkaNazov As bTextEdit

    ''' <summary>
    ''' Spin edit pre mnozstvo polozky
    ''' </summary>
    Protected WithEvents pbSpinEditPolozkaMnozstvo As bSpinEdit

    ''' <summary>
    ''' Lookup edit pre MJ polozky
    ''' </summary>
    Protected WithEvents pbLookUpEditPolozkaMJ As bLookUpEdit

    ''' <summary>
    ''' Spin edit pre cenu polozky
    ''' </summary>
    Protected WithEvents pbSpinEditPolozkaCena As bSpinEdit

    ''' <summary>
    ''' Spin edit pre celkovu cenu polozky
    ''' </summary>
    Protected WithEvents pbSpinEditPolozkaCenaCelkom As bSpinEdit

    ''' <summary>
    ''' Label pre sumu celkom
    ''' </summary>
    Protected WithEvents pbLabelControlSumaCelkom As bLabelControl

    ''' <summary>
    ''' Simple button pre zadanie novej polozky
    ''' </summary>
    Protected WithEvents pbSimpleButtonPolozkaNova As bSimpleButton

    ''' <summary>
    ''' Simple button pre upravu existujucej polozky
    ''' </summary>
    Protected WithEvents pbSimpleButtonPolozkaUpravit As bSimpleButton

    ''' <summary>
    ''' Simple button pre pridanie novej polozky
    ''' </summary>
    Protected WithEvents pbSimpleButtonPolozkaPridat As bSimpleButton

    ''' <summary>
    ''' Simple button pre ulozenie upravenej polozky
    ''' </summary>
    Protected WithEvents pbSimpleButtonPolozkaUlozit As bSimpleButton

    ''' <summary>
    ''' Simple button pre zrusenie vyberu polozky alebo upravy polozky
    ''' </summary>
    Protected WithEvents pbSimpleButtonPolozkaZrusit As bSimpleButton

    ''' <summary>
    ''' Simple button pre ulozenie blocka
    ''' </summary>
    Protected WithEvents pbSimpleButtonBlocekUlozit As bSimpleButton

    ''' <summary>
    ''' Simple button pre uzatvorenie otvoreneho blocka
    ''' </summary>
    Protected WithEvents pbSimpleButtonBlocekUzatvorit As bSimpleButton

    ''' <summary>
    ''' Simple button pre zrusenie otvoreneho blocka
    ''' </summary>
    Protected WithEvents pbSimpleButtonBlocekZrusit As bSimpleButton

    ''' <summary>
    ''' Simple button pre zobrazenie menu
    ''' </summary>
    Protected WithEvents pbSimpleButtonMenu As bSimpleButton

    ''' <summary>
    ''' Popup menu pre zobrazenie volieb polozky
    ''' </summary>
    Protected WithEvents pbPopupMenuGridPredajUser As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' Popup menu pre zobrazenie volieb polozky
    ''' </summary>
    Protected WithEvents pbPopupMenuGridPredajRow As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' Popup menu pre zobrazenie volieb sumarnej hodnoty
    ''' </summary>
    Protected WithEvents pbPopupMenuGridPredajSummary As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' Popup menu pre zobrazenie volieb ceny
    ''' </summary>
    Protected WithEvents pbPopupMenuGridPredajCeny As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' Bar manager na vytvorenie lista bar akcii
    ''' </summary>
    Protected WithEvents pbBarManagerPredaj As DevExpress.XtraBars.BarManager

    ''' <summary>
    ''' Popup menu button pre vlozenie novej polozky
    ''' </summary>
    Protected WithEvents pbBarButtonItemUserPolozkaNova As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menu button pre zadanie individualnej zlavy pre cely riadok
    ''' </summary>
    Protected WithEvents pbBarButtonItemUserZlavaIndividualna As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menu button pre zadanie individualnej zlavy pre vsetke oznacene riadky
    ''' </summary>
    Protected WithEvents pbBarButtonItemUserZlavaIndividualnaOznacene As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menu button pre zrusenie individualnej zlavy pre vsetke oznacene riadky
    ''' </summary>
    Protected WithEvents pbBarButtonItemUserZlavaIndividualnaZrusit As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menu button pre doplnenie poznamky pre riadok
    ''' </summary>
    Protected WithEvents pbBarButtonItemUserPoznamka As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menu button pre doplnenie identifikatora pre riadok
    ''' </summary>
    Protected WithEvents pbBarButtonItemUserIdentifikator As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menu button pre zmrazenie zlavy
    ''' </summary>
    Protected WithEvents pbBarButtonItemUserZlavaZmrazit As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menu button pre zmrazenie vsetkych zliav
    ''' </summary>
    Protected WithEvents pbBarButtonItemUserZlavaZmrazitVsetko As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menu button pre upravu polozky
    ''' </summary>
    Protected WithEvents pbBarButtonItemRowPolozkaUpravit As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menu button pre zadanie individualnej zlavy pre riadok
    ''' </summary>
    Protected WithEvents pbBarButtonItemRowZlavaIndividualna As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
