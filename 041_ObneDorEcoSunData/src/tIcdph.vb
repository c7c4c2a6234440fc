Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.Fakturacia)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Ďalšie IČDPH", "Ďalšie IČDPH")>
Public Class tIcdph
  Inherits XpoEcoSun

#Region " Nonpersistent properties (EditForm, GridForm...) "
  ''' <summary>
  ''' Definuje editacny formular objektu
  ''' </summary>
  ''' <remarks>Potomok by mal v definicii nahradit definiciu tejto premennej</remarks>
  <NonPersistent> Public Shared EditForm As Type

  ''' <summary>
  ''' Definuje grid formular objektu
  ''' </summary>
  ''' <remarks>Potomok by mal v definicii nahradit definiciu tejto premennej</remarks>
  <NonPersistent> Public Shared GridForm As Type
#End Region

  ''' <summary>
  ''' Unlike the other entities here, this one takes a plain Session.
  ''' </summary>
  Public Sub New(ByVal session As Session)
    MyBase.New(session)
    'This constructor is used when an object is loaded from a persistent storage.
    'Do not place any code here or place it only when needed.
  End Sub

#Region " FIELDS "

  Private _ICDPH As String
#End Region

#Region " PROPERTIES "
  ''' <summary>
  ''' The column is limited to 18 characters.
  ''' </summary>
  <Size(18)>
  <ShowInGrid(InGrid.Zobrazit)>
  <DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "ICDPH", "IČ DPH")>
  Public Property ICDPH As String
    Get
      Return _ICDPH
    End Get
    Set(value As String)
      SetPropertyValue(NameOf(ICDPH), _ICDPH, value)
    End Set
  End Property

#End Region

#Region " ASSOCIATIONS "

  ''' <summary>
  ''' This name must match the association name on the collection side in tOrganizacia, or XPO
  ''' cannot pair the two ends.
  ''' </summary>
  <Association("Organizacia-ICDPH")>
  <DXDisplayName(GetType(tIcdph), "EcoSunDataRes", "Organizacia", "Organizácia")>
  Public Property Organizacia As tOrganizacia
    Get
      Return _Organizacia
    End Get
    Set(value As tOrganizacia)
      SetPropertyValue(NameOf(Organizacia), _Organizacia, value)
    End Set
  End Property
  Private _Organizacia As tOrganizacia
#End Region

  <DXDisplayName(GetType(tIcdph), "EcoSunDataRes", "LogString", "LogString")>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return $""
    End Get
  End Property


End Class
