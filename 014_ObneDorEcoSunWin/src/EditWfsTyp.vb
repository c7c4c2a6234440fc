Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win


Public Class EditWfsTyp
    Inherits _frmEditDetail


    Private ReadOnly Property dwk As tWfsTyp
        Get
            Return EditObject
        End Get
    End Property


    Public Sub New()

        InitializeComponent()
        InitProperties()


    End Sub

    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        ' Toto volanie je potrebné pre dizajnér.
        InitializeComponent()
        InitProperties()

        ' Only this constructor sets oPomocnyObjekt; the parameterless one leaves it unset.
        oPomocnyObjekt = CType(EditObject, tWfsTyp)
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")

        BindImageComboBoxEditEnum(BImageComboBoxAgenda, GetType(eWfsAgenda), "Agenda", False)

        If Not AplikaciaData.SpolocneAppData.RALRAREX Then
            ' Unless RALRAREX is set, the DevBug, BugTest and Test agendas are removed after the enum
            ' binding, so the picker offers them only there.
            BImageComboBoxAgenda.OdstranItem(eWfsAgenda.DevBug, eWfsAgenda.BugTest, eWfsAgenda.Test)
        End If

        InitPanels()
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class
