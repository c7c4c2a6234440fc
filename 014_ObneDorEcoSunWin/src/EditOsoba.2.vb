' Builds the person edit form on the shared detail-edit base form. Outside design mode, the
' parameterized constructor initializes properties and then files the optional helper object from
' the parameters into a typed field according to its runtime type. The edited person is then kept
' as the form's own helper object.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class EditOsoba
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    ''' <summary>
    ''' CType gives Nothing when EditObject is Nothing and throws InvalidCastException when it holds
    ''' anything other than a tOsoba.
    ''' </summary>
    Public ReadOnly Property EditObjectOsoba As tOsoba
        Get
            Return CType(EditObject, tOsoba)
        End Get
    End Property


    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        If Not Systemove.IsDesignMode Then
            InitProperties()
            If Not EDP.PomocnyObjekt Is Nothing Then
                ' Only the first matching type is stored. A helper object of any other type is
                ' ignored, leaving every typed field unset.
                If TypeOf EDP.PomocnyObjekt Is tOrganizacia Then
                    lPomocnyObjektOrganizacia = CType(EDP.PomocnyObjekt, tOrganizacia)
                ElseIf TypeOf EDP.PomocnyObjekt Is tPrevadzka Then
                    lPomocnyObjektPrevadzka = CType(EDP.PomocnyObjekt, tPrevadzka)
                ElseIf TypeOf EDP.PomocnyObjekt Is tWfsOsobaOrganizacia Then
                    lPomocnyObjektOO = CType(EDP.PomocnyObjekt, tWfsOsobaOrganizacia)
                ElseIf TypeOf EDP.PomocnyObjekt Is tPraca Then
                    lPomocnyObjektPraca = CType(EDP.PomocnyObjekt, tPraca)
                ElseIf TypeOf EDP.PomocnyObjekt Is tSkolenie Then
                    lPomocnyObjektSkolenie = CType(EDP.PomocnyObjekt, tSkolenie)
                End If
            End If

        End If

        ' This runs in design mode too, unlike the steps above.
        oPomocnyObjekt = CType(EditObject, tOsoba)
        BarBackgroundColor = Konstanty.BackColorOsoby


    End Sub

End Class
