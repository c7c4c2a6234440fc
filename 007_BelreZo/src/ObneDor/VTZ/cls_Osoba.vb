' Models a contact person who is linked either directly to an organization (Kontakt) or to a
' branch (Prevadzka), along with the small lookup tables its fields point to: title, position,
' source, status, importance and three categories. Partner and Organizacia find the owning
' organization by preferring Kontakt and falling back to Prevadzka.Kontakt. Addresses,
' permissions, communication numbers, attachments, activities and notes are aggregated child
' collections, fetched through GetCollection by their property names. Each lookup class is a
' Guid-keyed record whose LogString returns its single text field.
Imports DevExpress.Xpo
Imports BelreZo.ObneDor.System

Namespace BelreZo.ObneDor.VTZ
Public Class Osoba
    Inherits XPObjectObneDor
    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    ''' <summary>
    ''' Kontakt and Prevadzka are alternative parents; Partner and Organizacia check Kontakt first,
    ''' so when both are set the branch is ignored.
    ''' </summary>
    <AssociationAttribute("Kontakt-Osoby")> _
    Public Kontakt As Organizacia
    <AssociationAttribute("Prevadzka-Osoby")> _
    Public Prevadzka As Prevadzka
    Public DatumVytvorenia As Date
    ''' <summary>
    ''' Titul.c supplies the prefix that CeleMeno puts in front of the name.
    ''' </summary>
    Public Titul As Titul
    <Size(20), ShowInGrid()> _
    Public Meno As String
    <Size(30), ShowInGrid()> _
    Public Priezvisko As String
    <Size(30), ShowInGrid()> _
    Public Funkcia As String
    ''' <summary>
    ''' Zaradenie is a lookup reference kept alongside the free-text Funkcia string above; nothing
    ''' in this class keeps the two in step.
    ''' </summary>
    Public Zaradenie As Zaradenie
    ''' <summary>
    ''' Telefon, Mobil, Fax and Mail each point at a single KomunikacneCislo, separate from the
    ''' KomunikacnyZoznam collection further down.
    ''' </summary>
    <DisplayName("Telefón")> _
    Public Telefon As KomunikacneCislo
    Public Mobil As KomunikacneCislo
    Public Fax As KomunikacneCislo
    Public Mail As KomunikacneCislo
    <DisplayName("Dátum narodenia")> _
    Public DatumNarodenia As Date
    <DisplayName("RČ"), Size(20)> _
    Public RodneCislo As String
    <Size(20), DisplayName("ČOP")> _
    Public COP As String
    <DisplayName("Kat1")> _
    Public Kategoria1 As KategoriaOsoby1
    <DisplayName("Kat2")> _
    Public Kategoria2 As KategoriaOsoby2
    <DisplayName("Kat3")> _
    Public Kategoria3 As KategoriaOsoby3
    Public Stav As StavOsoby
    <DisplayName("Zdroj")> _
    Public ZdrojKontaktu As ZdrojOsoby
    <DisplayName("Dôležitosť")> _
    Public Dolezitost As DolezitostOsoby
    <DisplayName("Priradený")> _
    Public Priradeny As Uzivatel
    <Size(SizeAttribute.Unlimited)> _
    Public Poznamka As String
    <DisplayName("Pošt.adresa")> _
    Public PostovaAdresa As Adresa
    <DisplayName("Dom.adresa")> _
    Public DomacaAdresa As Adresa

    ''' <summary>
    ''' Resolves the organization the same way as Organizacia and returns that organization's
    ''' Partner. It yields Nothing when neither Kontakt nor Prevadzka.Kontakt is set. The Object
    ''' locals are converted back to Organizacia implicitly on return.
    ''' </summary>
    Public ReadOnly Property Partner As Organizacia
        Get
            Dim kontaktanim As Object = Nothing
            Dim partnerm As Object = Nothing
            If Not Kontakt Is Nothing Then
                kontaktanim = Me.Kontakt
            ElseIf Me.Prevadzka IsNot Nothing Then
                kontaktanim = Me.Prevadzka.Kontakt
            End If
            If kontaktanim IsNot Nothing Then
                partnerm = CType(kontaktanim, Organizacia).Partner
            Else
                partnerm = Nothing
            End If
            Return partnerm
        End Get
    End Property
    
    ''' <summary>
    ''' Returns Kontakt when it is set, otherwise the branch's Kontakt, otherwise Nothing; a branch
    ''' that has no Kontakt of its own also yields Nothing.
    ''' </summary>
    Public ReadOnly Property Organizacia As Organizacia
        Get
            Dim kontaktanim As Object = Nothing
            If Not Kontakt Is Nothing Then
                kontaktanim = Me.Kontakt
            ElseIf Me.Prevadzka IsNot Nothing Then
                kontaktanim = Me.Prevadzka.Kontakt
            End If
            Return CType(kontaktanim, Organizacia)
        End Get
    End Property
    
    ''' <summary>
    ''' Full display name built from title, first name and surname, hidden in grids by default.
    ''' </summary>
    <DisplayName("Celé meno"), ShowInGrid(InGrid.Hidden)> _
    Public ReadOnly Property CeleMeno() As String
        Get
            Dim tit As String = ""
            If Not Me.Titul Is Nothing Then tit = Me.Titul.c
            ' A separating space is added only when the following part is non-empty, and Trim
            ' removes the leading space left when there is no title. With no title, Meno "A" and
            ' Priezvisko "B" this builds " A B" and returns "A B"; with title "Ing." and no Meno
            ' it returns "Ing. B".
            Return Trim(tit & IIf(String.IsNullOrEmpty(Meno), "", " ") & Meno & IIf(String.IsNullOrEmpty(Priezvisko), "", " ") & Priezvisko)
        End Get
    End Property

    ''' <summary>
    ''' Each name passed to GetCollection must match its property name. Aggregated makes these
    ''' children owned by the person, so XPO deletes them together with it.
    ''' </summary>
    <Association("Osoba-Adresa", GetType(Adresa)), Aggregated()> _
    Public ReadOnly Property Adresy() As XPCollectionSun
        Get
            Return GetCollection("Adresy")
        End Get
    End Property

    <Association("Osoba-Opravnenie", GetType(Opravnenie)), Aggregated()> _
   Public ReadOnly Property Opravnenia() As XPCollectionSun
        Get
            Return GetCollection("Opravnenia")
        End Get
    End Property

    <Association("Osoba-Komunikacia", GetType(KomunikacneCislo)), Aggregated()> _
    Public ReadOnly Property KomunikacnyZoznam() As XPCollectionSun
        Get
            Return GetCollection("KomunikacnyZoznam")
        End Get
    End Property


    <Association("Osoba-Prilohy", GetType(Priloha)), Aggregated> _
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    <Association("Osoba-Aktivita", GetType(Aktivita)), Aggregated()> _
   Public ReadOnly Property Aktivity() As XPCollectionSun
        Get
            Return GetCollection("Aktivity")
        End Get
    End Property

    <Association("Osoba-Poznamka", GetType(Poznamka)), Aggregated()> _
  Public ReadOnly Property Poznamky() As XPCollectionSun
        Get
            Return GetCollection("Poznamky")
        End Get
    End Property


    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        ' Runs after the base save and passes only the direct Kontakt, so a person attached solely
        ' through Prevadzka passes Nothing here.
        TryExportDodod(Kontakt)
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Unlike CeleMeno, this ignores the title and does not trim, so a person with both
            ' names empty logs as a single space.
            Return Meno & " " & Priezvisko
        End Get
    End Property
End Class

Public Class Titul
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    ''' <summary>
    ''' Title text, at most 8 characters, used as the prefix in Osoba.CeleMeno.
    ''' </summary>
    <ShowInGrid(InGrid.Visible), Size(8)> _
    Public c As String

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return c
        End Get
    End Property
End Class

''' <summary>
''' Persistent("Funkcia") maps this class to a table named Funkcia; renaming the class leaves the
''' data in place, but changing the attribute does not.
''' </summary>
<DevExpress.Xpo.Persistent("Funkcia")> _
Public Class Zaradenie
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <DisplayName("Funkcia"), Size(30), ShowInGrid(InGrid.Visible)> _
    Public Funkcia As String

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Funkcia
        End Get
    End Property
End Class

Public Class ZdrojOsoby
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <Size(50), ShowInGrid()> _
    Public Zdroj As String

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Zdroj
        End Get
    End Property
End Class

Public Class StavOsoby
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <ShowInGrid(InGrid.Visible), Size(50)> _
    Public Stav As String

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Stav
        End Get
    End Property
End Class
Public Class DolezitostOsoby
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <ShowInGrid(), Size(50)> _
    <DisplayName("Dôležitosť")> _
    Public Dolezitost As String

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Dolezitost
        End Get
    End Property
End Class
''' <summary>
''' KategoriaOsoby1, 2 and 3 have the same shape and back the Kat1, Kat2 and Kat3 fields of Osoba.
''' </summary>
Public Class KategoriaOsoby1
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <Size(50), ShowInGrid(InGrid.Visible), DisplayName("Názov")> _
    Public Nazov As String

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property
End Class
Public Class KategoriaOsoby2
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <ShowInGrid(InGrid.Visible), Size(50), DisplayName("Názov")> _
    Public Nazov As String

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property
End Class
Public Class KategoriaOsoby3
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <DisplayName("Názov"), Size(50), ShowInGrid(InGrid.Visible)> _
    Public Nazov As String

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property
End Class
End Namespace
