' Persistent activity record stored in table HistoriaUlohy. It can be linked directly to an
' organization, person, establishment, project or task, and carries planned and performed activity
' types, dates, a responsible user, hours and kilometres. Read-only properties derive the related
' project, organization, establishment and person by checking direct links first and then falling
' back to the linked objects' own references. Attachments form an aggregated association list.
' Validation requires a performed activity type unless the comment is exactly "Nová úloha".
Imports BelreZo.ObneDor.VTZ
Imports BelreZo
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
<Persistent("HistoriaUlohy")> _
Partial Public Class Aktivita
  Inherits XPObjectObneDor

  Sub New()
    MyBase.New()
    Precitane = False 'Za priebeh predvolených hodnôt cez LostFocus
  End Sub

  Sub New(ByVal Sess As DevExpress.Xpo.Session)
    MyBase.new(Sess)
    Precitane = False 'Ošetrenie pri vložení objektu cez code 
  End Sub


#Region "8FieldDescriptionAttributeIndexes"

#Region "Oid"
  <Key(AutoGenerate:=True)> _
  Public Oid As Guid
#End Region

#Region "Kontakt"
  <Association("Organizacia-Aktivita")> _
  Public Kontakt As Organizacia
#End Region

#Region "Osoba"
  <Association("Osoba-Aktivita")> _
  Public aOsoba As Osoba
#End Region

#Region "Prevadzka"
  <Association("Prevadzka-Aktivita")> _
  Public aPrevadzka As Prevadzka
#End Region

#Region "Projekt"
  <Association("Projekt-Aktivita")> _
  Public aProjekt As Projekt
#End Region

#Region "Uloha"
  <Association("Uloha-Historia")> _
  Public Uloha As Uloha
#End Region

#Region "Zmena"
  ''' <summary>
  ''' Performed activity type; GetPropertyError below reports it as missing.
  ''' </summary>
  <DisplayName("Uskutočnená")> _
  Public Uskutocnene As TypAktivity
#End Region

#Region "DatumZmeny"
  <DisplayName("Dátum")> _
  <ShowInGrid> _
  Public DatumZmeny As Date
#End Region

#Region "DatumZmenyDo"
  <DisplayName("Dátum do")> _
  <ShowInGrid(GlobalData.InGrid.Hidden)> _
  Public DatumZmenyDo As Date
#End Region

#Region "Zmenil"
  <DisplayName("Vykonal")> _
  Public Zmenil As BelreZo.ObneDor.System.Uzivatel
#End Region

#Region "Stav"
  Public Stav As StavUlohy
#End Region

#Region "TerminDokoncenia"
  <DisplayName("Termín")> _
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  Public TerminDokoncenia As Date
#End Region

#Region "Zodpovedny"
  <DisplayName("Zodpovedný")> _
  Public Zodpovedny As BelreZo.ObneDor.System.Uzivatel

#End Region

#Region "PlanAktivita"
  <DisplayName("Plán.aktivita")> _
  Public PlanAktivita As TypAktivity
#End Region


#Region "PopisPlanAktivity"
  ''' <summary>
  ''' Stored in database column Popis despite the field name.
  ''' </summary>
  <DisplayName("Popis plán.aktivity")> _
  <Size(50)> _
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  <Persistent("Popis")> _
  Public PopisPlanAktivity As String

#End Region

#Region "Komentar"
  <DisplayName("Popis aktivity")> _
  <Size(SizeAttribute.Unlimited)> _
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  Public Komentar As String

#End Region

#Region "Precitane"
  <ShowInGrid(GlobalData.InGrid.Hidden)> _
  Public Precitane As Boolean

#End Region

#Region "Trvanie"
  <DisplayName("Hod.")> _
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  Public Trvanie As Decimal
#End Region

#Region "Cesta"
  <DisplayName("Km")> _
  <ShowInGrid(GlobalData.InGrid.Visible)> _
  Public Cesta As Integer
#End Region

#Region "Dokoncene"
  <DisplayName("Dokončené")> _
  <ShowInGrid> _
  Public Dokoncene As Boolean
#End Region

#Region "Produkt"
  <ShowInGrid(GlobalData.InGrid.Hidden)>
  <DisplayName("Produkt")>
  Public Produkt As Produkt
#End Region


#Region "Schodzka"
  Public Schodzka As Schodzka
#End Region


#End Region

#Region "10CustomCodeIndexes"

#Region "PopisPrvyRiadok"
  <ShowInGrid(GlobalData.InGrid.Hidden)> _
  <DisplayName("Popis riadok")> _
  Public ReadOnly Property PopisPrvyRiadok As String
    Get
      ' Only CR+LF counts as a line break: "Call\r\nDetails" gives "Call", while text using bare
      ' LF comes back whole.
      Dim str = Split(Komentar, vbCrLf)
      If str.Length > 0 Then
        Return str(0)
      Else
        Return ""
      End If
    End Get
  End Property
#End Region

#Region "UlohaRef"
  <DisplayName("Úloha")> _
  <ShowInGrid(GlobalData.InGrid.Hidden)> _
  Public ReadOnly Property UlohaRef As Uloha
    Get
      Return Uloha
    End Get
  End Property
#End Region
#End Region

#Region "Obdobie"

  <ShowInGrid(GlobalData.InGrid.Hidden)> _
    Public ReadOnly Property Obdobie As String
    Get
      ' Produces year, dash and two-digit month: month 3 becomes "0" & "3" = "03", and month 12
      ' becomes "012", trimmed by Right to "12".
      Return String.Format("{0}-{1}", DatumZmeny.Year.ToString, Right("0" & DatumZmeny.Month.ToString, 2))
    End Get
  End Property

#End Region

  ''' <summary>
  ''' A direct project link wins; otherwise the task's project is used, and with neither the result
  ''' is Nothing.
  ''' </summary>
  Public ReadOnly Property Projekt As Projekt 'Odkaz na projekt
    Get
      Dim Ref = Nothing
      If aProjekt IsNot Nothing Then 'Samostatna aktivita
        Return aProjekt
      ElseIf Uloha IsNot Nothing Then
        Return Uloha.aProjekt
      End If
      Return Ref
    End Get
  End Property
  ''' <summary>
  ''' Precedence: direct Kontakt, then the establishment's, person's or project's Kontakt, then the
  ''' task's Organizacia; the first non-Nothing link decides even if its own Kontakt is Nothing.
  ''' </summary>
  Public ReadOnly Property Organizacia As Organizacia 'Odkaz na organizaciu
    Get
      Dim Ref = Nothing
      If Kontakt IsNot Nothing Then 'Samostatna aktivita
        Return Kontakt
      ElseIf aPrevadzka IsNot Nothing Then
        Return aPrevadzka.Kontakt
      ElseIf aOsoba IsNot Nothing Then
        Return aOsoba.Kontakt
      ElseIf aProjekt IsNot Nothing Then
        Return aProjekt.Kontakt
      ElseIf Uloha IsNot Nothing Then
        Return Uloha.Organizacia
      End If
      Return Ref
    End Get
  End Property
  ''' <summary>
  ''' Same fallback pattern as Organizacia, without a direct organization step.
  ''' </summary>
  Public ReadOnly Property Prevadzka As Prevadzka 'Odkaz na prevadzku
    Get
      Dim Ref = Nothing
      If aPrevadzka IsNot Nothing Then
        Return aPrevadzka
      ElseIf aOsoba IsNot Nothing Then
        Return aOsoba.Prevadzka
      ElseIf aProjekt IsNot Nothing Then
        Return aProjekt.Prevadzka
      ElseIf Uloha IsNot Nothing Then
        Return Uloha.Prevadzka
      End If
      Return Ref
    End Get
  End Property
  ''' <summary>
  ''' Only the direct person link counts; no fallback through other objects.
  ''' </summary>
  Public ReadOnly Property Osoba As Osoba 'Odkaz na osobu
    Get
      Dim Ref = Nothing
      If aOsoba IsNot Nothing Then 'Samostatna aktivita
        Return aOsoba
      End If
      Return Ref
    End Get
  End Property


#Region "98ClassCustom"

#Region "Prilohy"
  ''' <summary>
  ''' Attachments owned by this activity; the association collection from GetCollection is cast to
  ''' XPCollectionSun.
  ''' </summary>
  <Aggregated, Association("HistoriaUlohy-Prilohy", GetType(Priloha))> _
  Public ReadOnly Property Prilohy As XPCollectionSun
    Get
      Return CType(GetCollection("Prilohy"), XPCollectionSun)
    End Get
  End Property
#End Region
  ''' <summary>
  ''' Without a task only the planned activity text is logged; with one it is prefixed with the task
  ''' number, e.g. "15, Call client".
  ''' </summary>
  Public Overrides ReadOnly Property LogString As String
    Get
      If Uloha Is Nothing Then
        Return PopisPlanAktivity
      Else
        Return String.Format("{0}, {1}", Uloha.CisloUlohy, PopisPlanAktivity)
      End If
    End Get

  End Property
#End Region


#Region "Validations"
  ''' <summary>
  ''' Matches both the "Uskutocnene!" and "Uskutocnene.Nazov" property names, so the error shows for
  ''' either. A missing type is a critical error unless Komentar is exactly "Nová úloha"; a Nothing
  ''' Komentar compares as empty, so it still raises the error.
  ''' </summary>
  Protected Overrides Sub GetPropertyError(ByVal propertyName As String, ByVal info As DevExpress.XtraEditors.DXErrorProvider.ErrorInfo)
    Select Case propertyName
      Case "Uskutocnene!", "Uskutocnene.Nazov"
        If Uskutocnene Is Nothing And Komentar <> "Nová úloha" Then
          SetErrorInfo(info, "Typ aktivity musí byť zadaný", DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
        End If
    End Select

  End Sub

#End Region


End Class
End Namespace
