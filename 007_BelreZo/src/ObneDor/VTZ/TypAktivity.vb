' Persistent activity-type lookup stored in table TypZmenyUlohy, with its name Nazov kept in
' column Zmena and shown as "Aktivita"; Aktivita refers to it for planned and performed types, and
' the name doubles as log text.
Imports BelreZo.ObneDor.VTZ
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
<Persistent("TypZmenyUlohy")> _
Public Class TypAktivity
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

#Region "Nazov"
  <Size(30)> _
  <Persistent("Zmena")> _
  <DisplayName("Aktivita")> _
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  Public Nazov As String
#End Region

#End Region

#Region "98ClassCustom"
  Public Overrides ReadOnly Property LogString As String
    Get
      Return Nazov
    End Get

  End Property

#End Region


End Class
End Namespace
