' Holds one contact entry such as a phone number or e-mail address, typed by TypCisla and attached
' to an organization, branch or person through associations. On every save it fills the stored
' Organizacia from whichever owner is set and rewrites CisloNormal from Cislo, so both columns are
' derived. The aggregated HistoriaMailov collection is the other end of HistoriaMailov.Mail, so
' logged e-mails share this record's lifetime.
Imports DevExpress.Xpo

Namespace CRM
Public Class KomunikacneCislo
    Inherits XPObjectObneDor


    Public Sub New()

    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub


    Private _Oid As Guid
    <Key(AutoGenerate:=True)> _
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal Value As Guid)
            SetPropertyValue("Oid", _Oid, Value)
        End Set
    End Property

    ' Telefonne cislo, email a pod.
    Private _TypCisla As TypCisla
    <DisplayName("Typ")>
    Public Property TypCisla As TypCisla
        Get
            Return _TypCisla
        End Get
        Set(ByVal value As TypCisla)
            SetPropertyValue("TypCisla", _TypCisla, value)
        End Set
    End Property


    Private _Cislo As String
    <ShowInGrid()>
    <DisplayName("Číslo (adresa)")>
    <Size(50), Indexed()> _
    Public Property Cislo As String
        Get
            Return _Cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Cislo", _Cislo, value)
        End Set
    End Property

    Private _CisloNormal As String
    ''' <summary>
    ''' Indexed copy of Cislo produced by GlobalData.Retazce.IbaCisla in OnSaving; any value set
    ''' directly is replaced on the next save.
    ''' </summary>
    <Size(50), Indexed(), DisplayName("Číslo (normované)")> _
    <ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property CisloNormal As String
        Get
            Return _CisloNormal
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloNormal", _CisloNormal, value)
        End Set
    End Property


    Private _Popis As String
    <ShowInGrid(GlobalData.InGrid.Visible)>
    <DisplayName("Popis")>
    <Size(50)>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property

    Private _Kontakt As Organizacia
    ''' <summary>
    ''' XPO pairs this reference with the collection on Organizacia that carries the same
    ''' association name; Prevadzka and Osoba below follow the same pattern.
    ''' </summary>
    <Association("Kontakt-Komunikacia", GetType(Organizacia))>
    Public Property Kontakt As Organizacia
        Get
            Return _Kontakt
        End Get
        Set(ByVal value As Organizacia)
            SetPropertyValue("Kontakt", _Kontakt, value)
        End Set
    End Property


    Private _Prevadzka As Prevadzka
    <Association("Prevadzka-Komunikacia", GetType(Prevadzka)), _
    ShowInGrid(GlobalData.InGrid.Hidden)> Public Property Prevadzka As Prevadzka
        Get
            Return _Prevadzka
        End Get
        Set(ByVal value As Prevadzka)
            SetPropertyValue("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    Private _Osoba As Osoba
    <Association("Osoba-Komunikacia", GetType(Osoba)), _
    ShowInGrid(GlobalData.InGrid.Hidden)>
    Public Property Osoba As Osoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As Osoba)
            SetPropertyValue("Osoba", _Osoba, value)
        End Set
    End Property


    <ShowInGrid(GlobalData.InGrid.Hidden)> _
    Dim _organizacia As Organizacia
    ''' <summary>
    ''' Stores the result of GetOrganizacia, refreshed in OnSaving; unlike Kontakt it takes part in
    ''' no association.
    ''' </summary>
    Public Property Organizacia As Organizacia
        Get
            Return _organizacia
        End Get
        Set(value As Organizacia)
            SetPropertyValue(Of Organizacia)("Organizacia", _organizacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Tries in order: Kontakt, Prevadzka.Kontakt, the person's Kontakt, then the person's branch
    ''' Kontakt. A set Prevadzka stops the search even when its Kontakt is Nothing. Example: Kontakt
    ''' and Prevadzka Nothing, Osoba with Kontakt Nothing and Prevadzka P gives P.Kontakt.
    ''' </summary>
    Public Function GetOrganizacia() As Organizacia
        Dim ret As Object = Nothing
        If Kontakt IsNot Nothing Then
            ret = Kontakt
        Else
            If Prevadzka IsNot Nothing Then
                ret = Prevadzka.Kontakt
            Else
                If Osoba IsNot Nothing Then
                    If Osoba.Kontakt IsNot Nothing Then
                        ret = Osoba.Kontakt
                    Else
                        If Osoba.Prevadzka IsNot Nothing Then
                            ret = CType(Osoba, Osoba).Prevadzka.Kontakt
                        End If
                    End If
                End If
            End If
        End If
        Return CType(ret, Organizacia)
    End Function

    <DisplayName("Prevádzka")>
    Public ReadOnly Property PrevadzkaNazov As String
        Get
            Dim r As Object = ""
            If Prevadzka IsNot Nothing Then
                r = Prevadzka.Nazov
            Else
                If Osoba IsNot Nothing Then
                    If Osoba.Prevadzka IsNot Nothing Then
                        r = CType(Osoba, Osoba).Prevadzka.Nazov
                    End If
                End If
            End If
            Return r
        End Get
    End Property

    <Association("Mail-Historia", GetType(HistoriaMailov)), Aggregated()>
    Public ReadOnly Property HistoriaMailov As XPCollectionSun
        Get
            Return CType(GetCollection("HistoriaMailov"), XPCollectionSun)
        End Get
    End Property

    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()

    End Sub
    Private Sub SetCalculatedFields()
        Organizacia = GetOrganizacia()
    End Sub

    Protected Overrides Sub OnSaving()
        ' Neither derivation reads the other's output, and both finish before the base OnSaving
        ' runs.
        SetCalculatedFields()
        CisloNormal = GlobalData.Retazce.IbaCisla(Cislo)
        MyBase.OnSaving()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Joins type name and number, e.g. Typ "Mobil" and Cislo "0901" give "Mobil, 0901";
            ' without a TypCisla the text starts with ", ".
            Dim r As String = ""
            If TypCisla IsNot Nothing Then
                r = TypCisla.Typ
            End If
            Return r & ", " & Cislo
        End Get
    End Property
End Class
End Namespace
