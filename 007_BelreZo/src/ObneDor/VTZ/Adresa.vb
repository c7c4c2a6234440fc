' Persistent address that can be linked to an organization (Kontakt), an establishment or a person
' through associations. It holds street, city, district, region and postal code text plus a
' country reference, composes them into one display line used as its log text, and after each save
' passes its organization to GlobalData.TryExportDodod.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class Adresa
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

#Region "Kontakt"
  <Association("Kontakt-Adresa")> _
  Public Kontakt As Organizacia
#End Region

#Region "Prevadzka"
  <Association("Prevadzka-Adresa")> _
  Public Prevadzka As Prevadzka
#End Region

#Region "Osoba"
  <Association("Osoba-Adresa")> _
  Public Osoba As Osoba
#End Region

#Region "Ulica"
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  <Size(80)> _
  Public Ulica As String
#End Region

#Region "Mesto"
  <Size(50)> _
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  Public Mesto As String
#End Region

#Region "Popis"
  <DisplayName("Popis")> _
  <Size(50)> _
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  Public Popis As String
#End Region

#Region "Okres"
  <Size(50)> _
  <ShowInGrid(GlobalData.InGrid.Hidden)> _
  Public Okres As String
#End Region

#Region "Kraj"
  <Size(50)> _
  <ShowInGrid(GlobalData.InGrid.Hidden)> _
  Public Kraj As String
#End Region

#Region "PSC"
  <DisplayName("PSČ")> _
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  <Size(6)> _
  Public PSC As String
#End Region

#Region "Stat"
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  Public Stat As Stat
#End Region

#End Region

#Region "10CustomCodeIndexes"

#Region "CelaAdresa"
  ''' <summary>
  ''' Computed on read and not stored. Example: Ulica "Hlavná 1", PSC "81101", Mesto "Bratislava",
  ''' Stat.Tag "SK" gives "Hlavná 1, 81101 Bratislava, SK"; the comma after the street appears only
  ''' when PSC and Mesto together are not empty, and the comma before the country only when Tag is
  ''' not empty.
  ''' </summary>
  <NonPersistent> _
  <ShowInGrid> _
  Public ReadOnly Property CelaAdresa As String
    Get
      If Stat Is Nothing Then
        Return Ulica & IIf(String.IsNullOrEmpty(PSC & Mesto), "", ", ") & PSC & " " & Mesto & ""
      Else
        Return Ulica & IIf(String.IsNullOrEmpty(PSC & Mesto), "", ", ") & PSC & " " & Mesto & IIf(String.IsNullOrEmpty(Stat.Tag), "", ", ") & Stat.Tag
      End If
    End Get
  End Property
#End Region
#End Region


#Region "98ClassCustom"
  Public Overrides ReadOnly Property LogString As String
    Get
      Return CelaAdresa
    End Get

  End Property

#End Region

#Region "99EventHandlers"

#Region "OnSaved"
  ''' <summary>
  ''' The base save handling runs first, then Kontakt is handed on; Kontakt is Nothing when no
  ''' organization is linked.
  ''' </summary>
  Protected Overrides Sub OnSaved()
    MyBase.OnSaved()
    GlobalData.TryExportDodod(Kontakt)
  End Sub
#End Region
#End Region

End Class
End Namespace
