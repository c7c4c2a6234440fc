' Edit form whose editors are bound to fields of the edited record: a lookup over
' tDruhKablaRozvadzaca, an image combo over EnumDruhVodica, and text editors for PocetDrotov and
' PriemerDrotu.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Vtz
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz

    Public Class EditKabelRozvadzaca

        Public Sub New()
            InitializeComponent()
        End Sub

#Region "Konštruktor a iniciálne nastavenia"

        Public Sub New(ByVal EDP As EditDetailParametre)
            MyBase.New(EDP)

            InitializeComponent()

            ' Bindings are set up only at run time, never in the designer.
            If Not Systemove.IsDesignMode Then
                InitProperties()
            End If

        End Sub

        Private Sub InitProperties()

            ' The lookup's item collection is built on EditUnitOfWork, the unit of work the form
            ' edits in.
            BindXpoLookup(BLookUpEditXnoDruhKabla, "Kod", New XPCollectionSun(EditUnitOfWork, GetType(tDruhKablaRozvadzaca)), "DruhKablaRozvadzaca!", "Kod")
            BImageComboBoxEditDruhVodica.SetParams(Me, "DruhVodica", GetType(EnumDruhVodica), False)

            BindXpoTextEdit(BCalcEditPocetDrotov, "PocetDrotov")
            BindXpoTextEdit(BTextEditPriemerDrotu, "PriemerDrotu")

        End Sub

#End Region


    End Class
End Namespace
