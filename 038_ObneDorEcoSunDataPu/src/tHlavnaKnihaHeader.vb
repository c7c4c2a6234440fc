' Holds the data for one report header: a title, a selected period number and the list of
' tHlavnaKniha rows to print. The class is not mapped to a database table, and the caller fills it
' after construction. Every setter goes through SetPropertyValue, so changes are signalled the
' same way as on other XPO objects.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
<NonPersistent()>
<VisibleForReport()>
Public Class tHlavnaKnihaHeader
  Inherits XpoEcoSun


  Public Sub New(session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub

  Private _title As String
  <VisibleForReport()>
  Public Property Title As String
    Get
      Return _title
    End Get
    Set(ByVal value As String)
      SetPropertyValue("Title", _title, value)
    End Set
  End Property

  Private _vybraneObdobie As Integer
  <VisibleForReport()>
  Public Property VybraneObdobie As Integer
    Get
      Return _vybraneObdobie
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue("VybraneObdobie", _vybraneObdobie, value)
    End Set
  End Property

  Private _hlavnaKnihaRiadky As List(Of tHlavnaKniha)
  <NonPersistent()>
  <VisibleForReport()>
  Public Property HlavnaKnihaRiadky As List(Of tHlavnaKniha)
    Get
      Return _hlavnaKnihaRiadky
    End Get
    Set(ByVal value As List(Of tHlavnaKniha))
      SetPropertyValue("HlavnaKnihaRiadky", _hlavnaKnihaRiadky, value)
    End Set
  End Property

  Public Overrides ReadOnly Property LogString As String
    Get
      Throw New NotImplementedException
    End Get
  End Property

End Class
