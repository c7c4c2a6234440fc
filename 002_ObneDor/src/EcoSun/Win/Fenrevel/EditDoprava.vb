' Edit form for a tDoprava record that binds the name, intrastat lookup, carrier enum and mail
' template lookup to the record through EditUnitOfWork. Application data then decides which layout
' items show: the template item when the controls are built, and the intrastat item when the form
' is shown.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditDoprava

#Region "Konstruktory"

    Sub New()
        ' Designer instances get no components or bindings.
        If Not Systemove.IsDesignMode Then
            InitializeComponent()
            InitControls()
        End If
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        If Not Systemove.IsDesignMode Then
            InitializeComponent()
            InitControls()
        End If
    End Sub


    Private Sub InitControls()
        BindXpoTextEdit(BTextEditNazov, NameOf(tDoprava.Nazov))
        BindXpoLookup(BLookUpEditXpcDopravaIntrastat, NameOf(tDoprava.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tDopravaIntrastat)), NameOf(tDoprava.DopravaIntrastat) & "!", {NameOf(tDopravaIntrastat.Nazov)})

        BindImageComboBoxEditEnum(BImageComboBoxEditPrepravca, GetType(ePrepravca), NameOf(tDoprava.Prepravca), False)

        ' Only templates whose Agenda equals eAgenda.Mail are offered.
        BindXpoLookup(BLookUpEditXpcSablona, NameOf(tSablonaMail.Nazov), New XPCollectionSun(Of tSablonaMail)(EditUnitOfWork, CriteriaOperator.Parse($"{NameOf(tSablonaMail.Agenda)} = ?", tSablonaMail.eAgenda.Mail)), NameOf(tDoprava.Sablona) & "!", {NameOf(tSablonaMail.Nazov)})

        ' Missing application data yields False through the inner If, so the template item stays
        ' hidden.
        BLayoutControlItemSablona.Visibility = If(If(CType(AplikaciaData, AplikaciaDataEcosun)?.SpolocneAppData.Baz, False), LayoutVisibility.Always, LayoutVisibility.Never)
    End Sub

#End Region


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub EditDoprava_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' If AplikaciaData is Nothing, the comparison gives Nothing, which is not True, so the
        ' Else branch shows the item.
        If CType(AplikaciaData, AplikaciaDataEcosun)?.Nastavenia.Global.FenrevelModulyIntrastat = False Then
            Me.BLayoutControlItemIntrastat.ContentVisible = False
        Else
            Me.BLayoutControlItemIntrastat.ContentVisible = True
        End If
    End Sub
End Class
End Namespace
