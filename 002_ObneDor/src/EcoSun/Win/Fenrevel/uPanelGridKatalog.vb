' Part of a grid panel class built on uPanelGrid, holding its event, state flags, helper fields
' and a constructor that sets up its components.
Imports ObneDor.Fw.Base.Modul
Imports ObneDor.Fw.Win.uPanelGrid
Imports ObneDor.Fw.Data.Modul
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data.Modul
Imports DevExpress.Pdf.Native.BouncyCastle.Math
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win.Modul

Namespace EcoSun.Win.Fenrevel

    Partial Public Class uPanelGridKatalog
        Inherits ObneDor.Fw.Win.uPanelGrid


        Public Event Priebeh As PriebehEventHandler
        Private RezimPredaja As Boolean

        Private MamVc As Boolean = False
        Private EditFormOriginal As Type

        Public VyberSkladov As VyberSkladHelper
        Public VyberVariantov As VyberVariantovHelper
        Private ZobrazitEditFormEAN As Boolean = False

        ''' <summary>
        ''' Declared WithEvents so methods with a Handles clause on this object get its events; the
        ''' initializer runs before the constructor body, so the object exists when
        ''' InitializeComponent runs.
        ''' </summary>
        Public WithEvents PomObjPreGridKatalogoveKarty As OdkladaciObjektPanelKatalogu = New OdkladaciObjektPanelKatalogu()

        Public Sub New()
            InitializeComponent()
        End Sub
    End Class
End Namespace
