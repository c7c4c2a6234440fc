' Carries the header of the recapitulation report: the period, the year, text for the chosen
' filters, two options, and the lists of row objects that fill the report's sections. It computes
' nothing, and every value is assigned from outside. Each setter goes through SetPropertyValue, so
' XPO change notifications carry the property name. The class is not mapped to a table. The
' constructor only passes the session on and creates none of the lists.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NonPersistent, VisibleForReport>
Public Class tRekapitulaciaHeader
  Inherits EcoSunPersistentBase
  Public Sub New(ByVal session As UnitOfWorkEcoSun)
    MyBase.New(session)
  End Sub
  ''' <summary>
  ''' The period is stored exactly as given. Unlike in tRekapitulacia, nothing here pads it to two
  ''' digits.
  ''' </summary>
  Private _obdobie As String
  Public Property Obdobie As String
    Get
      Return _obdobie
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Obdobie), _obdobie, value)
    End Set
  End Property

  ''' <summary>
  ''' The year is held as text and shown as assigned, with no formatting or range check.
  ''' </summary>
  Private _rok As String
  Public Property Rok As String
    Get
      Return _rok
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(Rok), _rok, value)
    End Set
  End Property

  ''' <summary>
  ''' VybraneTypyKariet, VybraneTS, VybraneSklady and VybraneHS are plain strings, not references to
  ''' the selected objects, so they carry only text for printing.
  ''' </summary>
  Private _vybraneTypyKariet As String
  Public Property VybraneTypyKariet As String
    Get
      Return _vybraneTypyKariet
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(VybraneTypyKariet), _vybraneTypyKariet, value)
    End Set
  End Property

  Private _vybraneTS As String
  Public Property VybraneTS As String
    Get
      Return _vybraneTS
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(VybraneTS), _vybraneTS, value)
    End Set
  End Property


  Private _vybraneSklady As String
  Public Property VybraneSklady As String
    Get
      Return _vybraneSklady
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(VybraneSklady), _vybraneSklady, value)
    End Set
  End Property


  Private _vybraneHS As String
  Public Property VybraneHS As String
    Get
      Return _vybraneHS
    End Get
    Set(ByVal value As String)
      SetPropertyValue(NameOf(VybraneHS), _vybraneHS, value)
    End Set
  End Property

  ''' <summary>
  ''' A flag that only the caller sets and reads; nothing in this class uses it.
  ''' </summary>
  Private _sumarizovatPoTypoch As Boolean
  Public Property SumarizovatPoTypoch As Boolean
    Get
      Return _sumarizovatPoTypoch
    End Get
    Set(ByVal value As Boolean)
      SetPropertyValue(NameOf(SumarizovatPoTypoch), _sumarizovatPoTypoch, value)
    End Set
  End Property

  ''' <summary>
  ''' Holds the tRekapitulacia rows by reference. Rows added to the list after assignment show up
  ''' through this property without another change notification.
  ''' </summary>
  Private _rekapitulacia As List(Of tRekapitulacia)
  <VisibleForReport>
  Public Property Rekapitulacia As List(Of tRekapitulacia)
    Get
      Return _rekapitulacia
    End Get
    Set(ByVal value As List(Of tRekapitulacia))
      SetPropertyValue(NameOf(Rekapitulacia), _rekapitulacia, value)
    End Set
  End Property

  Private _rekapitulaciaPohyb As List(Of tRekapitulaciaPohyb)
  ''' <summary>
  ''' The property name begins with a lower-case letter, and NameOf passes exactly that spelling to
  ''' SetPropertyValue as the notification name.
  ''' </summary>
  <VisibleForReport>
  Public Property rekapitulaciaPohyb As List(Of tRekapitulaciaPohyb)
    Get
      Return _rekapitulaciaPohyb
    End Get
    Set(ByVal value As List(Of tRekapitulaciaPohyb))
      SetPropertyValue(NameOf(rekapitulaciaPohyb), _rekapitulaciaPohyb, value)
    End Set
  End Property

  Private _rekapitulaciaDokladVE As List(Of tRekapitulaciaDokladVE)
  <VisibleForReport>
  Public Property rekapitulaciaDokladVE As List(Of tRekapitulaciaDokladVE)
    Get
      Return _rekapitulaciaDokladVE
    End Get
    Set(ByVal value As List(Of tRekapitulaciaDokladVE))
      SetPropertyValue(NameOf(rekapitulaciaDokladVE), _rekapitulaciaDokladVE, value)
    End Set
  End Property

  Private _rekapitulaciaDokladVI As List(Of tRekapitulaciaDokladVI)
  <VisibleForReport>
  Public Property rekapitulaciaDokladVI As List(Of tRekapitulaciaDokladVI)
    Get
      Return _rekapitulaciaDokladVI
    End Get
    Set(ByVal value As List(Of tRekapitulaciaDokladVI))
      SetPropertyValue(NameOf(rekapitulaciaDokladVI), _rekapitulaciaDokladVI, value)
    End Set
  End Property

  ''' <summary>
  ''' Each of the VE, VI, PE and PI suffixes appears as both a Doklad list and a PohybSumar list,
  ''' and each list has its own row class.
  ''' </summary>
  Private _rekapitulaciaPohybSumarVE As List(Of tRekapitulaciaPohybSumarVE)
  <VisibleForReport>
  Public Property rekapitulaciaPohybSumarVE As List(Of tRekapitulaciaPohybSumarVE)
    Get
      Return _rekapitulaciaPohybSumarVE
    End Get
    Set(ByVal value As List(Of tRekapitulaciaPohybSumarVE))
      SetPropertyValue(NameOf(rekapitulaciaPohybSumarVE), _rekapitulaciaPohybSumarVE, value)
    End Set
  End Property


  Private _rekapitulaciaPohybSumarVI As List(Of tRekapitulaciaPohybSumarVI)
  <VisibleForReport>
  Public Property rekapitulaciaPohybSumarVI As List(Of tRekapitulaciaPohybSumarVI)
    Get
      Return _rekapitulaciaPohybSumarVI
    End Get
    Set(ByVal value As List(Of tRekapitulaciaPohybSumarVI))
      SetPropertyValue(NameOf(rekapitulaciaPohybSumarVI), _rekapitulaciaPohybSumarVI, value)
    End Set
  End Property

  Private _rekapitulaciaPohybSumarPE As List(Of tRekapitulaciaPohybSumarPE)
  <VisibleForReport>
  Public Property rekapitulaciaPohybSumarPE As List(Of tRekapitulaciaPohybSumarPE)
    Get
      Return _rekapitulaciaPohybSumarPE
    End Get
    Set(ByVal value As List(Of tRekapitulaciaPohybSumarPE))
      SetPropertyValue(NameOf(rekapitulaciaPohybSumarPE), _rekapitulaciaPohybSumarPE, value)
    End Set
  End Property


  Private _rekapitulaciaDokladPE As List(Of tRekapitulaciaDokladPE)
  <VisibleForReport>
  Public Property rekapitulaciaDokladPE As List(Of tRekapitulaciaDokladPE)
    Get
      Return _rekapitulaciaDokladPE
    End Get
    Set(ByVal value As List(Of tRekapitulaciaDokladPE))
      SetPropertyValue(NameOf(rekapitulaciaDokladPE), _rekapitulaciaDokladPE, value)
    End Set
  End Property

  Private _rekapitulaciaDokladPI As List(Of tRekapitulaciaDokladPI)
  <VisibleForReport>
  Public Property rekapitulaciaDokladPI As List(Of tRekapitulaciaDokladPI)
    Get
      Return _rekapitulaciaDokladPI
    End Get
    Set(ByVal value As List(Of tRekapitulaciaDokladPI))
      SetPropertyValue(NameOf(rekapitulaciaDokladPI), _rekapitulaciaDokladPI, value)
    End Set
  End Property

  Private _rekapitulaciaPohybSumarPI As List(Of tRekapitulaciaPohybSumarPI)
  <VisibleForReport>
  Public Property rekapitulaciaPohybSumarPI As List(Of tRekapitulaciaPohybSumarPI)
    Get
      Return _rekapitulaciaPohybSumarPI
    End Get
    Set(ByVal value As List(Of tRekapitulaciaPohybSumarPI))
      SetPropertyValue(NameOf(rekapitulaciaPohybSumarPI), _rekapitulaciaPohybSumarPI, value)
    End Set
  End Property


  ''' <summary>
  ''' A plain integer with no defined values in this class. It stays 0 until a caller sets it.
  ''' </summary>
  Private _sposobZotriedenia As Integer
  Public Property SposobZotriedenia As Integer
    Get
      Return _sposobZotriedenia
    End Get
    Set(ByVal value As Integer)
      SetPropertyValue(NameOf(SposobZotriedenia), _sposobZotriedenia, value)
    End Set
  End Property

  ''' <summary>
  ''' Always returns an empty log text.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return String.Empty
    End Get
  End Property


End Class
