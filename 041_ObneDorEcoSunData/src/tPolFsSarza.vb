' Records how much of one tPolFS document line belongs to a given batch, together with that
' batch's expiry, production date, UDI and texts. Its quantities are kept in the catalog unit in
' the _mj fields. Derived properties convert them to the line's own unit by the line's ratio,
' expose earlier values through GetOldValue, and choose which quantity and unit a report shows
' from a global printing setting and the document direction. KartaSarzaStav finds or creates the
' matching tKartaStavSarza for the line's card and batch and registers obtained states on the
' document's NoveKartaSarzaStav list, while KartaSarzaStavPred looks up the state for the earlier
' card and batch.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<NazovTabulkyAttribute("Pohyb šarže", "Pohyby šarže")>
Public Class tPolFsSarza
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Public flag held in memory only; NonPersistent keeps it out of the table.
    ''' </summary>
    <NonPersistent>
    Public Nulovane As Boolean
    Private _polFS As tPolFS
    Private _exspiracia As DateTime
    Private _datumVyroby As DateTime
    Private _udi As String
    Private _zaznamPol1 As String
    Private _sarza As String
    Private _text1 As String
    Private _text2 As String
    Private _text3 As String
    Private _text4 As String
    Private _vydaj_mj As Decimal
    Private _prijem_mj As Decimal

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Dim lValidator = ValidatorGlobal.PridajValidator(New tPolFsSarzaValidator())
        InitValidator(lValidator)
    End Sub

    ''' <summary>
    ''' The association pairs this reference with the tPolFS collection of the same association
    ''' name, so setting PolFS also places the row in that line's batch list.
    ''' </summary>
    <Association("PolFS-Sarze")>
    Public Property PolFS As tPolFS
        Get
            Return _polFS
        End Get
        Set(ByVal value As tPolFS)
            SetPropertyValue(NameOf(PolFS), _polFS, value)

        End Set
    End Property
    Public Property Exspiracia As DateTime
        Get
            Return _exspiracia
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(Exspiracia), _exspiracia, value)

        End Set
    End Property
    Public Property DatumVyroby As DateTime
        Get
            Return _datumVyroby
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(NameOf(DatumVyroby), _datumVyroby, value)
        End Set
    End Property

    <ShowInGrid>
    <DXDisplayName(GetType(tPolozkaSarze), "EcoSunDataRes", "UDI", "UDI")>
    Public Property UDI As String
        Get
            Return _udi
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(UDI), _udi, value)
        End Set
    End Property
    Public Property ZaznamPol1 As String
        Get
            Return _zaznamPol1
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(ZaznamPol1), _zaznamPol1, value)
        End Set
    End Property
    ''' <summary>
    ''' Batch text with the same 100-character limit as tKartaStavSarza.Sarza, which it is matched
    ''' against.
    ''' </summary>
    <Size(100)>
    Public Property Sarza As String
        Get
            Return _sarza
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Sarza), _sarza, value)

        End Set
    End Property
    Public Property Text1 As String
        Get
            Return _text1
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Text1), _text1, value)

        End Set
    End Property
    Public Property Text2 As String
        Get
            Return _text2
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Text2), _text2, value)

        End Set
    End Property
    Public Property Text3 As String
        Get
            Return _text3
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Text3), _text3, value)
        End Set
    End Property
    Public Property Text4 As String
        Get
            Return _text4
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Text4), _text4, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Vydaj_mj", "Výdaj MJ")>
    <FormatField(eFormatField.Mnozstvo)>
    Public Property Vydaj_mj As Decimal
        Get
            Return _vydaj_mj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Vydaj_mj), _vydaj_mj, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Prijem_mj", "Príjem MJ")>
    <FormatField(eFormatField.Mnozstvo)>
    Public Property Prijem_mj As Decimal
        Get
            Return _prijem_mj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Prijem_mj), _prijem_mj, value)
        End Set
    End Property
    ''' <summary>
    ''' Scales this row's catalog-unit receipt by the line's Prijem / Prijem_mj ratio. For example,
    ''' a line receiving 2 with Prijem_mj 24, and this row holding 12, gives 12 * 2 / 24 = 1. A zero
    ''' Prijem_mj on the line gives 0 rather than dividing.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Prijem", "Príjem")>
    <FormatField(eFormatField.Mnozstvo)>
    Public ReadOnly Property Prijem As Decimal
        Get
            If PolFS.Prijem_mj = 0 Then
                Return 0
            Else
                Return Prijem_mj * PolFS.Prijem / PolFS.Prijem_mj
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same conversion applied to the earlier values, using the line's PrijemPred pair and this
    ''' row's PrijemPred_mj.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "PrijemPred", "Príjem pred")>
    <FormatField(eFormatField.Mnozstvo)>
    Public ReadOnly Property PrijemPred As Decimal
        Get
            If PolFS.PrijemPred_mj = 0 Then
                Return 0
            Else
                Return PrijemPred_mj * PolFS.PrijemPred / PolFS.PrijemPred_mj
            End If
        End Get
    End Property
    ''' <summary>
    ''' Issue counterpart of Prijem, with the same zero guard on the line's Vydaj_mj.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Vydaj", "Výdaj")>
    <FormatField(eFormatField.Mnozstvo)>
    Public ReadOnly Property Vydaj As Decimal
        Get
            If PolFS.Vydaj_mj = 0 Then
                Return 0
            Else
                Return Vydaj_mj * PolFS.Vydaj / PolFS.Vydaj_mj
            End If
        End Get
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "VydajPred", "Výdaj pred")>
    <FormatField(eFormatField.Mnozstvo)>
    Public ReadOnly Property VydajPred As Decimal
        Get
            If PolFS.VydajPred_mj = 0 Then
                Return 0
            Else
                Return VydajPred_mj * PolFS.VydajPred / PolFS.VydajPred_mj
            End If
        End Get
    End Property
    ''' <summary>
    ''' Value of Prijem_mj obtained from GetOldValue with 0 passed as the default, converted with
    ''' CDec.
    ''' </summary>
    Public ReadOnly Property PrijemPred_mj As Decimal
        Get
            Return CDec(GetOldValue(NameOf(Prijem_mj), 0))
        End Get
    End Property
    Public ReadOnly Property VydajPred_mj As Decimal
        Get
            Return CDec(GetOldValue(NameOf(Vydaj_mj), 0))
        End Get
    End Property
    ''' <summary>
    ''' With TlacitSarzeVoVedlMJ set, the converted quantity is returned, matching PolFS.MJ in
    ''' MjPreTlac; otherwise the catalog-unit quantity is returned, matching Katalog.MJ. TpohPrijem
    ''' on the document decides between receipt and issue.
    ''' </summary>
    Public ReadOnly Property Mnozstvo As Decimal
        Get
            If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TlacitSarzeVoVedlMJ Then
                If PolFS.DokladFS.TpohPrijem Then
                    Return Prijem
                Else
                    Return Vydaj
                End If
            Else
                If PolFS.DokladFS.TpohPrijem Then
                    Return Prijem_mj
                Else
                    Return Vydaj_mj
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' Mirrors Mnozstvo for the earlier values, under the same setting and direction rules.
    ''' </summary>
    Public ReadOnly Property MnozstvoPred As Decimal
        Get
            If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TlacitSarzeVoVedlMJ Then
                If PolFS.DokladFS.TpohPrijem Then
                    Return PrijemPred
                Else
                    Return VydajPred
                End If
            Else
                If PolFS.DokladFS.TpohPrijem Then
                    Return PrijemPred_mj
                Else
                    Return VydajPred_mj
                End If
            End If
        End Get
    End Property
    ''' <summary>
    ''' Unit code that goes with Mnozstvo; the null-conditional access yields Nothing when no unit
    ''' is set.
    ''' </summary>
    <VisibleForReport>
    Public ReadOnly Property MjPreTlac As String
        Get
            If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.TlacitSarzeVoVedlMJ Then
                Return PolFS.MJ?.Kod
            Else
                Return PolFS.Katalog?.MJ?.Kod
            End If
        End Get
    End Property
    Public ReadOnly Property SarzaPred As String
        Get
            ' Earlier batch text from GetOldValue, with Nothing as the default.
            Return CStr(GetOldValue(NameOf(Sarza), Nothing))
        End Get
    End Property
    Public ReadOnly Property ExspiraciaPred As Date
        Get
            Return CDate(GetOldValue(NameOf(Exspiracia), Nothing))
        End Get
    End Property
    ''' <summary>
    ''' Cache for KartaSarzaStavPred; once a state is found it is not looked up again.
    ''' </summary>
    Private WithEvents _KartaSarzaStavPred As tKartaStavSarza
    Public ReadOnly Property KartaSarzaStavPred As tKartaStavSarza
        Get
            ' No earlier card, or an empty earlier batch, means there is no earlier state.
            If PolFS.SkladKartaPred Is Nothing Or SarzaPred.IsEmpty Then
                Return Nothing
            End If
            If _KartaSarzaStavPred Is Nothing Then
                ' Unlike the current-state lookup, this search is made without the InTransaction
                ' option.
                _KartaSarzaStavPred = Uow.FindObject(Of tKartaStavSarza)(CriteriaOperator.Parse("Karta=? and Sarza=?", PolFS.SkladKartaPred, SarzaPred))
            End If
            Return _KartaSarzaStavPred
        End Get
    End Property
    Private WithEvents _KartaSarzaStav As tKartaStavSarza
    <ShowInGrid>
    Public ReadOnly Property KartaSarzaStav As tKartaStavSarza
        Get
            ' Only a Nothing cache triggers resolution. A failed attempt is retried on the next
            ' read, while a found state stays fixed even if Sarza or the card changes later.
            If _KartaSarzaStav Is Nothing Then
                If PolFS.SkladKarta IsNot Nothing And Sarza.IsNotEmpty Then
                    ' A new card is handed to DajKartaStavSarza as an object, while the other
                    ' branch passes only the card Oid to PridajKartaStavSarza, which loads the
                    ' card in Uow.
                    If (PolFS.SkladKarta.NovyZaznam) Then
                        If _KartaSarzaStav Is Nothing Then
                            ' An existing state is searched first, including uncommitted ones in
                            ' this unit of work, so two rows of one document sharing card and
                            ' batch reuse one state instead of creating two.
                            _KartaSarzaStav = DajKartaStavExspiracia(True)
                            If _KartaSarzaStav Is Nothing Then
                                ' Dates are cut to midnight with .Date before the state is
                                ' created; nothing is committed here.
                                _KartaSarzaStav = tKartaStavSarza.DajKartaStavSarza(Uow, PolFS.SkladKarta, Sarza, Exspiracia.Date, DatumVyroby.Date, UDI, False, Text1, Text2, Text3)
                                PridajDoZoznamu(_KartaSarzaStav)
                            End If
                        End If
                    Else
                        If _KartaSarzaStav Is Nothing Then
                            _KartaSarzaStav = DajKartaStavExspiracia(True)
                            If _KartaSarzaStav Is Nothing Then
                                tKartaStavSarza.PridajKartaStavSarza(PolFS.SkladKarta.Oid, Sarza, Exspiracia.Date, DatumVyroby.Date, UDI, AplikaciaDataEcoSun, Uow, Text1, Text2, Text3)
                                ' PridajKartaStavSarza returns no object, so the state it just
                                ' created is fetched back with an in-transaction search.
                                _KartaSarzaStav = DajKartaStavExspiracia(True)
                                PridajDoZoznamu(_KartaSarzaStav)
                            End If
                        End If
                    End If
                Else
                    ' Without a card or batch the row has no state.
                    _KartaSarzaStav = Nothing
                End If
            End If
            Return _KartaSarzaStav
        End Get
    End Property
    ''' <summary>
    ''' Creates the document's list on first use and skips entries already present, so each state
    ''' appears in it once.
    ''' </summary>
    Private Sub PridajDoZoznamu(kartaSarzaStav As tKartaStavSarza)
        If PolFS.DokladFS.NoveKartaSarzaStav Is Nothing Then
            PolFS.DokladFS.NoveKartaSarzaStav = New List(Of tKartaStavSarza)
        End If
        If Not PolFS.DokladFS.NoveKartaSarzaStav.Contains(kartaSarzaStav) Then
            PolFS.DokladFS.NoveKartaSarzaStav.Add(kartaSarzaStav)
        End If
    End Sub
    ''' <summary>
    ''' Matches on card and batch only; expiry is not part of the criteria. InTransaction also
    ''' returns objects created or changed in this unit of work but not yet committed.
    ''' </summary>
    Private Function DajKartaStavExspiracia(Optional InTransaction As Boolean = False) As tKartaStavSarza

        If InTransaction Then
            Return Uow.FindObject(Of tKartaStavSarza)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Karta=? and Sarza=?", PolFS.SkladKarta, Sarza))
        Else
            Return Uow.FindObject(Of tKartaStavSarza)(CriteriaOperator.Parse("Karta=? and Sarza=?", PolFS.SkladKarta, Sarza))
        End If
    End Function
    Public Overrides ReadOnly Property LogString As String
        Get
            ' A row not yet attached to a line logs as an empty string.
            If PolFS Is Nothing Then
                Return ""
            Else
                Return PolFS.Cislo + " " + PolFS.Nazov + " " + Sarza + " " + Text1 + " " + Text2 + " " + Text3 + " " + Exspiracia.ToShortDateString
            End If
        End Get
    End Property
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
    End Sub
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
    End Sub


End Class
