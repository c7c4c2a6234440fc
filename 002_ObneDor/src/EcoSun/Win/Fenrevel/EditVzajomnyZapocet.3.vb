' Sets up the edit form for a mutual offset record. The constructor runs the base setup, binds the
' editors, then preselects the organization and currency from the caller's helper object,
' otherwise from the edited record.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraReports.UI
Imports DevExpress.Data.Filtering
Imports Elcomm
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditVzajomnyZapocet
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        InitProperties()

        If TypeOf (lEDP.PomocnyObjekt) Is tOrganizacia Then                 ' objekt su prazdne d.zoznamy, nacitam vyplacajucu organizaciu
            ' Reloading by Oid through this form's Uow gives an instance from the same unit of
            ' work as the edited object.
            VyberOrganizacia = Uow.FindObjectByOid(Of tOrganizacia)(DirectCast(lEDP.PomocnyObjekt, tOrganizacia).Oid, False)

        ElseIf TypeOf (lEDP.PomocnyObjekt) Is uPanelGridVzajomnyZapocet.clsParametreOkna Then
            VyberOrganizacia = Uow.FindObjectByOid(Of tOrganizacia)(DirectCast(lEDP.PomocnyObjekt, uPanelGridVzajomnyZapocet.clsParametreOkna).Organizacia.Oid, False)        ' nacitaj vyplacajucu organizaciu
            ' Currency is optional here; when it is Nothing, VyberMena stays as it was.
            If DirectCast(lEDP.PomocnyObjekt, uPanelGridVzajomnyZapocet.clsParametreOkna).Mena IsNot Nothing Then
                VyberMena = Uow.FindObjectByOid(Of tMena)(DirectCast(lEDP.PomocnyObjekt, uPanelGridVzajomnyZapocet.clsParametreOkna).Mena.Oid, False)  'nacitaj menu
            End If

        Else
            ' The currency is taken directly from the edited record, with no reload.
            If lEDP.EditObject IsNot Nothing Then
                VyberMena = DirectCast(lEDP.EditObject, tVzajomnyZapocet).Mena
            End If

        End If
    End Sub


    Private Sub InitProperties()
        ' All bindings and InitPanels run before the constructor sets VyberOrganizacia and
        ' VyberMena.
        BindXpoTextEdit(BDateEditDatum, "Datum")
        BindXpoTextEdit(BCalcEditZapocet, "Zapocet")
        BindXpoTextEdit(BCalcEditFV, "ZapocetFV")
        BindXpoTextEdit(BCalcEditFD, "ZapocetFD")
        BindXpoTextEdit(BCalcEditRozdiel, "Rozdiel")
        InitPanels()
    End Sub

#Region "Load"
#End Region

End Class
End Namespace
