' Detail edit form for a tPamRocneZDPrijmy record. When shown, it puts focus on the employer field
' and allows editing of the tax bonus and child count only when the record's MojaOrganizacia flag
' is not True.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class EditRZDPrijmy2025
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Konstruktor"
    Public Sub New()

        MyBase.New()
        'Pridane kvoli dizajneru
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)

        MyBase.New(EDP)

        'Pridane kvoli dizajneru
        InitializeComponent()

        ' InitProperties runs only at run time, so the designer can still open the form without
        ' it.
        If Systemove.IsDesignMode = False Then
            InitProperties()
        End If
    End Sub

#End Region

#Region "Events"

    Private Sub EditRZDPrijmy_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        BTextEditZamestnavatel.Focus()


        ' CType throws if EditObject is not a tPamRocneZDPrijmy, so this form only works with that
        ' record type.
        If CType(EditObject, tPamRocneZDPrijmy).MojaOrganizacia = True Then
            BCalcEditDanovyBonus.Enabled = False
            BCalcEditPocetDeti.Enabled = False
        Else
            BCalcEditDanovyBonus.Enabled = True
            BCalcEditPocetDeti.Enabled = True
        End If

    End Sub


#End Region

End Class
End Namespace
