' Stores one persisted definition of a multi-step process: its name, type, approving organization,
' amount threshold, two flags and an aggregated collection of steps. KontrolaProcesov checks that
' definition against a given tWfs. It walks every step and checks that the step numbers followed
' after approval and after rejection exist. It also checks that a step yields people and that
' those people have email addresses, delegating the email test to PreverEmailyOsob. All findings
' come back as one newline-joined text.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("WFS definícia", "WFS definície")>
Public Class tWfsDefinicia
  Inherits XpoEcoSun

#Region "Editacia objektu"
  ''' <summary>
  ''' Shared across all instances and excluded from the database mapping; holds the form types used
  ''' to edit or list these records.
  ''' </summary>
  <NonPersistent>
  Public Shared EditForm As Type
  <NonPersistent>
  Public Shared GridForm As Type
  ''' <summary>Names of the type and threshold members, for criteria texts.</summary>
  Public Const ESF_Typ As String = "Typ"
  Public Const ESF_NadSumu As String = "NadSumu"
#End Region

  Public Sub New(ByVal session As Session)
    MyBase.New(session)
  End Sub

#Region "Mapovanie na DB"
  Private _nazov As String
  Private _typ As tWfsTyp
  Private _schvalujeOrganizacia As tOrganizacia
  Private _nadSumu As Decimal
  Private _neplatna As Boolean
  ''' <summary>
  ''' Nullable, so the flag has three states: true, false or not set.
  ''' </summary>
  Private _globalna As Boolean?
#End Region

#Region "Properties"
  <Size(100)>
  Public Property Nazov() As String
    Get
      Return _nazov
    End Get
    Set
      SetPropertyValue(NameOf(Nazov), _nazov, Value)
    End Set
  End Property

  Public Property Typ() As tWfsTyp
    Get
      Return _typ
    End Get
    Set
      SetPropertyValue(NameOf(Typ), _typ, Value)
    End Set
  End Property

  Public Property SchvalujeOrganizacia As tOrganizacia
    Get
      Return _schvalujeOrganizacia
    End Get
    Set(value As tOrganizacia)
      SetPropertyValue(NameOf(SchvalujeOrganizacia), _schvalujeOrganizacia, value)
    End Set
  End Property

  Public Property NadSumu As Decimal
    Get
      Return _nadSumu
    End Get
    Set(value As Decimal)
      SetPropertyValue(NameOf(NadSumu), _nadSumu, value)
    End Set
  End Property

  <ShowInGrid(InGrid.[False])>
  <DXDisplayName(GetType(tWfsDefinicia), "EcoSunDataRes", NameOf(Neplatna), "Neplatná definícia")>
  Public Property Neplatna As Boolean
    Get
      Return _neplatna
    End Get
    Set(value As Boolean)
      SetPropertyValue(NameOf(Neplatna), _neplatna, value)
    End Set
  End Property

  <ShowInGrid(InGrid.[False])>
  <DXDisplayName(GetType(tWfsDefinicia), "EcoSunDataRes", NameOf(Globalna), "Globálna definícia")>
  Public Property Globalna As Boolean?
    Get
      Return _globalna
    End Get
    Set(value As Boolean?)
      SetPropertyValue(NameOf(Globalna), _globalna, value)
    End Set
  End Property

  ''' <summary>
  ''' Log entries identify the record by its name alone.
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      Return Nazov
    End Get
  End Property

  ''' <summary>
  ''' Aggregated makes the steps part of this record, so XPO deletes them together with the
  ''' definition.
  ''' </summary>
  <Aggregated, Association("WfsDef-WfsDefKrok", GetType(tWfsDefiniciaKrok))>
  Public ReadOnly Property Kroky() As XPCollectionSun(Of tWfsDefiniciaKrok)
    Get
      Return GetCollection(Of tWfsDefiniciaKrok)(NameOf(Kroky))
    End Get
  End Property
#End Region

  ''' <summary>
  ''' Returns a multi-line report, one finding per line, and starts with a blank entry. A step whose
  ''' KrokPoSchvaleni is 5, in step 3 with no step numbered 5, adds the resource message formatted
  ''' with 5, 3 and the step's name.
  ''' </summary>
  Public Function KontrolaProcesov(ByVal lWfs As tWfs) As String
    Dim chybneDefinovany As String() = Nothing
    chybneDefinovany.Add(String.Empty)

    Dim lKrok As tWfsDefiniciaKrok = Nothing
    ' Each flag is set when at least one step has 0 as its follow-up number; a zero follow-up is
    ' what lets the process finish on that branch.
    Dim lNikdy_neskonci_schvalenim, lNikdy_neskonci_zamietnutim As Boolean

    Dim lZoznamOsob As Dictionary(Of Guid, tWfsDefiniciaKrok.OsobaPost) = Nothing
    For Each lKrokDefinicie In Kroky
      ' The dictionary from the previous step is cleared before this step's lists are fetched.
      If lZoznamOsob IsNot Nothing Then lZoznamOsob.Clear()

      If lKrokDefinicie.KrokPoSchvaleni <> 0 Then
        ' A follow-up number counts as valid only if some step of the same definition carries it
        ' in Krok.
        lKrok = Kroky.FirstOrDefault(Function(x) x.Krok = lKrokDefinicie.KrokPoSchvaleni)
        If lKrok Is Nothing Then chybneDefinovany.Add(String.Format(My.Resources.Pro_tWfsDefinicia_NeexistujuciKrok0VKroku12, lKrokDefinicie.KrokPoSchvaleni, lKrokDefinicie.Krok, lKrokDefinicie.Nazov))
      Else
        lNikdy_neskonci_schvalenim = True
      End If
      If lKrokDefinicie.KrokPoZamietnuti <> 0 Then
        lKrok = Kroky.FirstOrDefault(Function(x) x.Krok = lKrokDefinicie.KrokPoZamietnuti)
        If lKrok Is Nothing Then chybneDefinovany.Add(String.Format(My.Resources.Pro_tWfsDefinicia_NeexistujuciKrok0VKroku12, lKrokDefinicie.KrokPoZamietnuti, lKrokDefinicie.Krok, lKrokDefinicie.Nazov))
      Else
        lNikdy_neskonci_zamietnutim = True
      End If

      ' Kontrola emailov zadefinovaných 
      lZoznamOsob = lKrokDefinicie.DajZoznamOsob(lWfs, lKrokDefinicie, eWfsStav.Prebieha)
      If lZoznamOsob IsNot Nothing Then
        If lZoznamOsob.Count = 0 Then chybneDefinovany.Add(String.Format(My.Resources.Pro_tWfsDefinicia_NaKroku01NieSuZadaniSchvalovatelia, lKrokDefinicie.Krok, lKrokDefinicie.Nazov))
      End If
      Dim lEmails As String = PreverEmailyOsob(lZoznamOsob)
      If Not String.IsNullOrEmpty(lEmails) Then
        chybneDefinovany.Add(String.Format(My.Resources.Pro_tWfsDefinicia_NaKroku01NemajuNiektoriSchvalovateliaZadaneEMailove, lKrokDefinicie.Krok, lKrokDefinicie.Nazov))
        chybneDefinovany.Add(lEmails)
      End If

      ' Kontrola, či majú emaily u osôb, pokiaľ je zadané posielanie emailov po schválení (= po dokončeni tohoto kroku)
      lZoznamOsob.Clear()
      lZoznamOsob = lKrokDefinicie.DajZoznamOsob(lWfs, lKrokDefinicie, eWfsStav.Schválené)
      lEmails = PreverEmailyOsob(lZoznamOsob)
      If Not String.IsNullOrEmpty(lEmails) Then
        chybneDefinovany.Add(String.Format(My.Resources.Pro_tWfsDefinicia_NotifikaciaSchvaleniaChybaEmail, lKrokDefinicie.Krok, lKrokDefinicie.Nazov))
        chybneDefinovany.Add(lEmails)
        chybneDefinovany.Add(String.Empty)
      End If

      ' Kontrola, či majú emaily u osôb, pokiaľ je zadané posielanie emailov po zamietnutí (= po dokončeni tohoto kroku)
      lZoznamOsob.Clear()
      lZoznamOsob = lKrokDefinicie.DajZoznamOsob(lWfs, lKrokDefinicie, eWfsStav.Zamietnuté)
      lEmails = PreverEmailyOsob(lZoznamOsob)
      If Not String.IsNullOrEmpty(lEmails) Then
        chybneDefinovany.Add(String.Format(My.Resources.Pro_tWfsDefinicia_NotifikaciaZamietnutiaChybaEmail, lKrokDefinicie.Krok, lKrokDefinicie.Nazov))
        chybneDefinovany.Add(lEmails)
        chybneDefinovany.Add(String.Empty)
      End If
    Next

    ' Reported once, after all steps are seen, and only if no step had a zero follow-up on that
    ' branch.
    If Not lNikdy_neskonci_schvalenim Then chybneDefinovany.Add(My.Resources.Pro_tWfsDefinicia_SchvalovaciProcesJeChybneDefinovanyNikdyNeskonciSchvalenim)
    If Not lNikdy_neskonci_zamietnutim Then chybneDefinovany.Add(My.Resources.Pro_tWfsDefinicia_SchvalovaciProcesJeChybneDefinovanyNikdyNeskonciZamietnutim)

    If chybneDefinovany Is Nothing Then
      Return String.Empty
    Else
      Return String.Join(vbNewLine, chybneDefinovany)
    End If
  End Function

  ''' <summary>
  ''' Reports entries whose email is empty. A person is named with full name and organization unless
  ''' the surname is "Dodávateľ". Otherwise the post name is used unless it is "Dodávateľ"; a
  ''' missing post compares as empty text and is reported.
  ''' </summary>
  Private Function PreverEmailyOsob(ByVal lzozonamoso As Dictionary(Of Guid, tWfsDefiniciaKrok.OsobaPost)) As String
    Dim lchybneDefinovany As String() = Nothing
    For Each lOsoba In lzozonamoso
      If String.IsNullOrEmpty(lOsoba.Value.email) Then
        If lOsoba.Value.osoba IsNot Nothing AndAlso lOsoba.Value.osoba?.Priezvisko <> "Dodávateľ" Then
          lchybneDefinovany.Add(String.Format(My.Resources.Pro_tWfsDefinicia_0Z1NemaEMail, lOsoba.Value.osoba?.CeleMeno, lOsoba.Value.osoba?.Organizacia?.Nazov))
        ElseIf lOsoba.Value.post?.Nazov <> "Dodávateľ" Then
          lchybneDefinovany.Add(String.Format(My.Resources.Pro_tWfsDefinicia_0NemaEMail, lOsoba.Value.post?.Nazov))
        End If
      End If
    Next
    If lchybneDefinovany Is Nothing Then
      Return String.Empty
    Else
      Return String.Join(vbNewLine, lchybneDefinovany)
    End If
  End Function
End Class
