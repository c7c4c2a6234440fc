' Stores one contact number or address of a given TypCisla, optionally linked to an Organizacia, a
' Prevadzka or an Osoba, and owns its mail history rows. Before each save it rewrites CisloNormal
' from Cislo, and after each save it passes Kontakt to GlobalData.TryExportDodod. The read-only
' Organizacia and PrevadzkaNazov properties resolve the owning organization and the branch name
' through whichever link is filled.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class KomunikacneCislo
    Inherits XPObjectObneDor
    <Key(AutoGenerate:=True)> Public Oid As Guid
    <DisplayName("Typ")> Public TypCisla As TypCisla

    <DisplayName("Číslo (adresa)"), Size(50), ShowInGrid(), Indexed()> Public Cislo As String
    ''' <summary>
    ''' OnSaving overwrites this from Cislo on every save, so values set by hand do not survive. It
    ''' is indexed for lookups by the normalized form.
    ''' </summary>
    <DisplayName("Číslo (normované)"), Size(50), Indexed()> Public CisloNormal As String
    <DisplayName("Popis"), ShowInGrid(GlobalData.InGrid.Visible), Size(50)> Public Popis As String

    <Association("Kontakt-Komunikacia", GetType(Organizacia))> Public Kontakt As Organizacia
    <ShowInGrid(GlobalData.InGrid.Hidden), Association("Prevadzka-Komunikacia", GetType(Prevadzka))> Public Prevadzka As Prevadzka
    <Association("Osoba-Komunikacia", GetType(Osoba)), ShowInGrid(GlobalData.InGrid.Hidden)> Public Osoba As Osoba

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    <ShowInGrid(GlobalData.InGrid.Hidden)> Public ReadOnly Property Organizacia As Organizacia
        Get
            ' Checks links in a fixed order: Kontakt, then Prevadzka.Kontakt, then Osoba.Kontakt,
            ' then Osoba.Prevadzka.Kontakt. Only the first filled link is followed, so if
            ' Prevadzka is set but its Kontakt is Nothing, the result is Nothing even when Osoba
            ' has one.
            Dim tmp As Object = Nothing
            If Kontakt IsNot Nothing Then
                tmp = Kontakt
            ElseIf Prevadzka IsNot Nothing Then
                tmp = Prevadzka.Kontakt
            ElseIf Osoba IsNot Nothing Then
                If Osoba.Kontakt IsNot Nothing Then
                    tmp = Osoba.Kontakt
                ElseIf Osoba.Prevadzka IsNot Nothing Then
                    tmp = Osoba.Prevadzka.Kontakt
                End If
            End If
            Return tmp
        End Get
    End Property

    <DisplayName("Prevádzka")> Public ReadOnly Property PrevadzkaNazov As String
        Get
            ' Starts as an empty string, so a number with neither a Prevadzka nor an Osoba with a
            ' Prevadzka yields "" rather than Nothing.
            Dim tmp As Object = ""
            If Prevadzka IsNot Nothing Then
                tmp = Prevadzka.Nazov
            Else
                If Osoba IsNot Nothing Then
                    If Not Osoba.Prevadzka Is Nothing Then
                        tmp = Osoba.Prevadzka.Nazov
                    End If
                End If
            End If
            Return tmp
        End Get
    End Property


    <Aggregated(), Association("Mail-Historia", GetType(HistoriaMailov))> _
    Public ReadOnly Property HistoriaMailov As XPCollectionSun
        Get
            Return GetCollection("HistoriaMailov")
        End Get
    End Property

    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        ' Runs after the base save handling and passes Kontakt, which is Nothing when the number
        ' is linked only to a Prevadzka or Osoba.
        GlobalData.TryExportDodod(Kontakt)
    End Sub

    Protected Overrides Sub OnSaving()
        ' Set before MyBase.OnSaving so that the recomputed value is included in what is saved.
        Me.CisloNormal = GlobalData.Retazce.IbaCisla(Cislo)
        MyBase.OnSaving()
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Dim tmp As String = ""
            ' A missing TypCisla leaves the prefix empty, giving for example ", 123".
            If Not TypCisla Is Nothing Then
                tmp = TypCisla.Typ
            End If
            Return tmp & ", " & Cislo
        End Get
    End Property
End Class
End Namespace
