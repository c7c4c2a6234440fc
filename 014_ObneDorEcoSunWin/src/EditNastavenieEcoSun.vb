Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditNastavenieEcoSun
    Inherits _frmEditDetail

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()
        ' Must follow InitializeComponent, because binding needs the lookup control to exist.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        ' Organizations are loaded through the form's EditUnitOfWork and shown by Nazov and ICO.
        BindXpoLookup(BLookUpEditXpcVlastnaOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tOrganizacia)), "VlastnaOrganizacia!", tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.ICO.PropertyName)
        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
    End Sub

End Class
