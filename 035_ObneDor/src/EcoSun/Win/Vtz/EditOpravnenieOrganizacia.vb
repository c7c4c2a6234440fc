' Edit form for an organization's permission record. It binds editors to the record's fields and,
' when a new record comes from an organization, fills in that organization and locks it. On load,
' a new record also gets a validity start date, and the organization lookup is locked whenever a
' parent object exists and a value is set.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz
Public Class EditOpravnenieOrganizacia

  #Region "Konštruktory a inicializačné métody"

  Sub New()
  
    ' Toto volanie je vyžadované dizajnérom.
    InitializeComponent()

    ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().

  End Sub

  Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)

    MyBase.New(EDP)

    ' Toto volanie je vyžadované dizajnérom.
    InitializeComponent()

    ' Field binding runs only at run time, so the designer can open the form without it.
    If Not Fw.Base.Systemove.IsDesignMode() Then

      ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
      InitProperties()
    End If


  End Sub

  Private Sub InitProperties()


    ' The lookup reads organizations through the form's EditUnitOfWork and shows name and
    ' postal-address columns.
    BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, tOrganizacia.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOrganizacia)), tOpravneniaOrganizacie.Fields.Organizacia.PropertyName & "!", {tOrganizacia.Fields.Nazov.PropertyName, tOrganizacia.Fields.PostovaAdresa.PropertyName }, 0)

    BindXpoTextEdit(BTextEditCislo, tOpravneniaOrganizacie.Fields.Cislo.PropertyName)
    BindXpoTextEdit(BTextEditNazov, tOpravneniaOrganizacie.Fields.Nazov.PropertyName)
    BindXpoTextEdit(BMemoEditPopis, tOpravneniaOrganizacie.Fields.Popis.PropertyName)
    BindXpoTextEdit(BDateEditDatumPlatnostiOd, tOpravneniaOrganizacie.Fields.DatumOd.PropertyName)
    BindXpoTextEdit(BDateEditDatumPlatnostiDo, tOpravneniaOrganizacie.Fields.DatumDo.PropertyName)

  End Sub

  Private Sub FieldsFromParentZariadenie()
    If ParentObject IsNot Nothing Then
      ' An exact type match is used, so a subclass of tOrganizacia would not match.
      If ParentObject.GetType Is GetType(tOrganizacia) Then
        CType(EditObject, tOpravneniaOrganizacie).Organizacia= CType(ParentObject, tOrganizacia)
        BGridLookUpEditXnoOrganizacia.EditValue= CType(EditObject, tOpravneniaOrganizacie).Organizacia
        BGridLookUpEditXnoOrganizacia.Enabled= False
      End If
    End If
  End Sub

  #End Region

  Private Sub EditPorucha_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    NovyZaznam()
    If ParentObject IsNot Nothing Then
      ' This also locks the lookup when editing an existing record that has a parent.
      If Fw.Data.DataSpolFun.MaHodnotu(BGridLookUpEditXnoOrganizacia.EditValue) Then
        BGridLookUpEditXnoOrganizacia.Enabled = False
      End If
    End If
  End Sub

    Private Sub NovyZaznam()
        If EditMod = Fw.Win.EditMod.emEditNovy  Then
            FieldsFromParentZariadenie()
            ' The start date defaults to the current date and time.
            BDateEditDatumPlatnostiOd.EditValue = Now
        End If
    End Sub


End Class
End Namespace
