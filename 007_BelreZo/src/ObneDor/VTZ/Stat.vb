' Persistent country record whose only data is the short label Tag, shown as "Štát"; Tag serves as
' its log text and as the country suffix of Adresa.CelaAdresa.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class Stat
  Inherits XPObjectObneDor

  Sub New()
    MyBase.New()
  End Sub

  Sub New(ByVal Sess As DevExpress.Xpo.Session)
    MyBase.new(Sess)
  End Sub

#Region "8FieldDescriptionAttributeIndexes"

#Region "Oid"
  <Key(AutoGenerate:=True)> _
  Public Oid As Guid
#End Region

#Region "Tag"
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  <DisplayName("Štát")> _
  <Size(30)> _
  Public Tag As String
#End Region
#End Region


#Region "98ClassCustom"
  Public Overrides ReadOnly Property LogString As String
    Get
      Return Tag
    End Get
  End Property
#End Region

End Class
End Namespace
