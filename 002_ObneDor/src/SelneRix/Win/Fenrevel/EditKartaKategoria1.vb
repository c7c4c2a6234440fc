Imports DevExpress.Utils
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace SelneRix.Win.Fenrevel
Public Class EditKartaKategoria1
    Inherits _frmEditDetail
    Public Sub New()

        If Systemove.IsDesignMode Then Return
        ' Toto volanie je vyadovan dizajnrom.
        InitializeComponent()

        ' Pridajte kd na inicializciu po volan InitializeComponent().
        InitControls()


    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)

        ' Toto volanie je vyadovan dizajnrom.
        MyBase.New(EDP)
        ' In design mode, stop after the base constructor so that no binding runs.
        If Systemove.IsDesignMode Then Return
        ' Toto volanie je vyadovan dizajnrom.
        InitializeComponent()

        ' Pridajte kd na inicializciu po volan InitializeComponent().
        InitControls()


    End Sub

    Private Sub InitControls()


        BindXpoTextEdit(BTextEditNazov, "Nazov")
        ' The group lookup is bound only in the Monso configuration, and its layout item starts
        ' among the hidden items.
        If AplikaciaData.SpolocneAppData.Monso Then
            BindXpoLookupView(Me.BLookUpEditKartaSkupina, "KodPopis", GetView(Of tKartaSkupina)(Nothing, Nothing), "TovarovaSkupina!", New String() {"Skupina", "Nazov", "$KodPopis"}, EditObject, 0, -1, "EditValueObject")
        End If

    End Sub

    ''' <summary>
    ''' Raised when a restored layout's version differs from LayoutVersion.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
