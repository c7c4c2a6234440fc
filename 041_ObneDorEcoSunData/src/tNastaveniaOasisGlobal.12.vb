' Holds part of a persisted global settings object: two 200-character notification text fields,
' change handling that calls NastavGlobalFormat when either price rounding setting changes, a
' currency code lookup per price level, and report format strings built from the rounding and
' decimal settings. The spot tax account is loaded lazily from the object's own unit of work.
' Before saving, the SSCC prefix is validated, and any error text aborts the commit.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public Class tNastaveniaOasisGlobal
    Inherits XpoEcoSun

    <Size(200), DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NotifObjdPoznamka", "Notifikácia OBJD Poznámka"), DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNotifObjdPoznamka", "EcoSunDataRes", "Notifikácia OBJD Poznámka")>
    Public Property NotifObjdPoznamka As String
        Get
            Return _notifObjdPoznamka
        End Get
        Set(value As String)
            ' SetPropertyValue stores the value and, when it differs, notifies XPO, which calls
            ' OnChanged below.
            SetPropertyValue(Of String)("NotifObjdPoznamka", _notifObjdPoznamka, value)
        End Set
    End Property

    <Size(200), DXDisplayName(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "NastaveniatNastaveniaOasisGlobalNotifObjdPopis", "Notifikácia OBJD Popis"), DXLocalizedDescription(GetType(tNastaveniaOasisGlobal), "NastaveniaOpistNastaveniaOasisGlobalNotifObjdPopis", "EcoSunDataRes", "Notifikácia OBJD Popis")>
    Public Property NotifObjdPopis As String
        Get
            Return _notifObjdPopis
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("NotifObjdPopis", _notifObjdPopis, value)
        End Set
    End Property

    ''' <summary>
    ''' The base call runs first so XPO change tracking always happens, even when
    ''' AplikacnaLogikaVypnuta makes the rest exit early.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        If AplikacnaLogikaVypnuta Then Exit Sub

        Select Case propertyName
            Case "ZaokruhleniePredajnychCien", "ZaokruhlenieNakupnychCien"
                NastavGlobalFormat()
        End Select
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Cena_1 through Cena_8 each read their own MenaCenyN. Nákupná, any other level, and an unset
    ''' currency all return an empty string.
    ''' </summary>
    Public Function KodMenyCenovejHladiny(Hladina As eAkaCenaTyp) As String
        Dim Kod As String = String.Empty

        Select Case Hladina
            Case eAkaCenaTyp.Cena_1 : Kod = DajKodMeny(MenaCeny1)
            Case eAkaCenaTyp.Cena_2 : Kod = DajKodMeny(MenaCeny2)
            Case eAkaCenaTyp.Cena_3 : Kod = DajKodMeny(MenaCeny3)
            Case eAkaCenaTyp.Cena_4 : Kod = DajKodMeny(MenaCeny4)
            Case eAkaCenaTyp.Cena_5 : Kod = DajKodMeny(MenaCeny5)
            Case eAkaCenaTyp.Cena_6 : Kod = DajKodMeny(MenaCeny6)
            Case eAkaCenaTyp.Cena_7 : Kod = DajKodMeny(MenaCeny7)
            Case eAkaCenaTyp.Cena_8 : Kod = DajKodMeny(MenaCeny8)
            Case eAkaCenaTyp.Nákupná 'Case vynechané schválne
        End Select
        Return Kod
    End Function

    Private Function DajKodMeny(MenaCeny As tMena) As String
        If MenaCeny Is Nothing Then
            Return String.Empty
        Else
            Return MenaCeny.KodMeny
        End If
    End Function

    Public ReadOnly Property RptFormatPredajnaCena As String
        Get
            Dim Desatiny As Integer
            Desatiny = ZaokruhleniePredajnychCien

            ' A rounding value outside 0–9 falls back to 2 decimals. For example, a setting of 3
            ' yields "{0:n3}".
            If Desatiny < 0 Or Desatiny > 9 Then
                Desatiny = 2
            End If

            ' This check comes after the range check, so _999 always gives 6 decimals, whatever
            ' its numeric value.
            If ZaokruhleniePredajnychCien = eZaokruhlenie._999 Then
                Desatiny = 6
            End If

            ' The result is a composite format string for String.Format, where n means a number
            ' with group separators.
            Return "{0:n" & Desatiny.ToString & "}"
        End Get
    End Property

    ''' <summary>
    ''' This uses the same rules as RptFormatPredajnaCena, but reads ZaokruhleniePredajnychCienCM.
    ''' </summary>
    Public ReadOnly Property RptFormatPredajnaCenaCM As String
        Get
            Dim Desatiny As Integer
            Desatiny = ZaokruhleniePredajnychCienCM

            If Desatiny < 0 Or Desatiny > 9 Then
                Desatiny = 2
            End If

            If ZaokruhleniePredajnychCienCM = eZaokruhlenie._999 Then
                Desatiny = 6
            End If

            Return "{0:n" & Desatiny.ToString & "}"
        End Get
    End Property

    Public ReadOnly Property RptFormatMnozstvo As String
        Get
            Dim Desatiny As Integer
            Dim Format As String = "{0:n2}"

            Desatiny = DesatinneMiestaPriMnozstve

            ' Negative settings and the Drararo mode both force 2 decimals. Unlike the price
            ' formats, there is no upper limit here.
            If Desatiny < 0 OrElse If(AplikaciaDataEcoSun?.SpolocneAppData?.Drararo, False) Then
                Desatiny = 2
            End If

            ' The initial "{0:n2}" is always overwritten here. For example,
            ' DesatinneMiestaPriMnozstve = 4 gives "{0:n4}".
            Format = "{0:n" & Desatiny.ToString & "}"

            Return Format
        End Get
    End Property

    Public ReadOnly Property UcetSpotrebnejDane As tUcetAnalytika
        Get

            ' An empty TallatraSklad returns Nothing without a query. When no account
            ' matches, the cache stays Nothing, so each later read queries again.
            If _UcetSpotrebnejDane Is Nothing And TallatraSklad.IsNotEmpty Then
                ' The query runs in this object's own Uow and takes the first account whose Ucet
                ' equals TallatraSklad.
                _UcetSpotrebnejDane =
                    (From u As tUcetAnalytika In Uow.Query(Of tUcetAnalytika) Where u.Ucet = Me.TallatraSklad).FirstOrDefault

            End If

            Return _UcetSpotrebnejDane
        End Get

    End Property

    ''' <summary>
    ''' The check runs only for new records or when SsccGs1Prefix changed, and it is skipped for
    ''' deleted objects or when application logic is off. ChybaPrefixu returns Nothing when the
    ''' prefix is acceptable. Any error text throws ExceptionValidaciaCommit, which stops the save.
    ''' </summary>
    Private Sub OverSsccPrefixPredUlozenim()
        If Not AplikacnaLogikaVypnuta AndAlso Not IsDeleted AndAlso (NovyZaznam OrElse PoleBoloZmenene(NameOf(SsccGs1Prefix), Nothing)) Then
            Dim ChybaTxt As String
            ChybaTxt = SsccCisla.ChybaPrefixu(SsccGs1Prefix, True)
            If ChybaTxt IsNot Nothing Then Throw New ExceptionValidaciaCommit(ChybaTxt)
        End If
    End Sub


End Class
