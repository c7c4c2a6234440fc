''' <summary>
''' Dialog that reuses an EditProjekt form's application object and unit of work, then binds a user
''' lookup by login name and an organization grid lookup showing ICO and Nazov to that form's
''' "Zodpovedny!" and "Organizacia!" bindings.
''' </summary>
Public Class frmTicketPrirad

    Private UlohaForm As EditProjekt

    Private Sub frmZmenaHesla_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New(ByVal lEditUloha As EditProjekt)
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

        Me.AplikaciaWin = lEditUloha.AplikaciaWin
        Me.UlohaForm = lEditUloha

        ' Both lookup sources are built on the edit form's unit of work.
        UlohaForm.BindXpoLookup(BLookUpEditXpcZodpovedny, "LoginMeno",
                          New Fw.Data.XPCollectionSun(CType(UlohaForm.EditUnitOfWork, DevExpress.Xpo.Session),
                          GetType(Fw.Data.tUzivatel)), "Zodpovedny!", {"LoginMeno"})

        UlohaForm.BindXpoGridLookup(BGridLookUpEditOrganizacia, "Nazov",
                     New Fw.Data.XPServerCollectionSourceSun(CType(UlohaForm.EditUnitOfWork, DevExpress.Xpo.Session),
                     GetType(EcoSun.Data.tOrganizacia)), "Organizacia!", {"ICO", "Nazov"}, 0)


    End Sub

End Class
