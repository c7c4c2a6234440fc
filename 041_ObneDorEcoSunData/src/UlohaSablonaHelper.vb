' Resolves, for one template task and the concrete task made from it, up to four follow-up
' templates that the template refers to by order number. For each one it exposes the prompt text,
' whether it is created outright, on a question or not at all, its responsible user and its due
' date. The four numbered property groups share the same private helpers and differ only in which
' template fields they pass. Each follow-up template is looked up on first read and kept in a
' private field, so reading Alebo or AleboOtazka also runs those lookups. Dispose drops every held
' reference, after which the properties must not be read.
Option Explicit On
Option Strict On
Option Infer Off

Public Class UlohaSablonaHelper
    Implements IDisposable

    ''' <summary>
    ''' The template whose numbered DalsiaUloha, DalsiaUlohaNaOtazku, DalsiaUlohaZodpovedny and
    ''' DalsiaUlohaTermin fields drive every group below; the getters dereference it, so it must not
    ''' be Nothing when they are read.
    ''' </summary>
    Public ReadOnly Property SablonaUloha As tPredpisUloha
    ''' <summary>
    ''' Only VratZodpovedneho and VratTermin read it, for its Zadal, Zodpovedny, Datum and Pripad.
    ''' </summary>
    Public ReadOnly Property OriginalUloha As tUloha

#Region "Constructor"
    ''' <summary>
    ''' Both arguments are stored as given with no check, so a Nothing template surfaces only when a
    ''' property is first read.
    ''' </summary>
    Public Sub New(ByVal sablona As tPredpisUloha, ByVal originalUloha As tUloha)
        _SablonaUloha = sablona
        _OriginalUloha = originalUloha
    End Sub
#End Region

#Region "DalsieUlohy"
    Private _SablonaDalsiaUloha1 As tPredpisUloha
    Public ReadOnly Property SablonaDalsiaUloha1 As tPredpisUloha
        Get
            ' A lookup that finds nothing leaves the field Nothing, so the search is repeated on
            ' every read instead of being kept.
            If _SablonaDalsiaUloha1 Is Nothing Then _SablonaDalsiaUloha1 = VratSablonuDalsejUlohy(SablonaUloha.DalsiaUloha1)
            Return _SablonaDalsiaUloha1
        End Get
    End Property
    Public ReadOnly Property Otazka1 As String
        Get
            ' Empty text when template 1 is not resolved.
            Return VratOtazku(SablonaDalsiaUloha1)
        End Get
    End Property
    Public ReadOnly Property MozeRobitDalsiuUlohu1 As eRobitDalsiuUlohu
        Get
            ' Combines whether template 1 exists with the template's DalsiaUlohaNaOtazku1 flag;
            ' see DajMozeRobitDalsiuUlohu.
            Return DajMozeRobitDalsiuUlohu(SablonaDalsiaUloha1, SablonaUloha.DalsiaUlohaNaOtazku1)
        End Get
    End Property
    Public ReadOnly Property Zodpovedny1 As ObneDor.Fw.Data.tUzivatel
        Get
            Return VratZodpovedneho(SablonaDalsiaUloha1, SablonaUloha.DalsiaUlohaZodpovedny1)
        End Get
    End Property
    Public ReadOnly Property Termin1 As Date
        Get
            Return VratTermin(SablonaDalsiaUloha1, SablonaUloha.DalsiaUlohaTermin1)
        End Get
    End Property
    ''' <summary>
    ''' Plain state set from outside; nothing in this class reads it.
    ''' </summary>
    Public Property RobitDalsiuUlohu1 As Boolean

    ''' <summary>
    ''' Groups 2 to 4 repeat group 1 exactly, each passing its own numbered template fields.
    ''' </summary>
    Private _SablonaDalsiaUloha2 As tPredpisUloha
    Public ReadOnly Property SablonaDalsiaUloha2 As tPredpisUloha
        Get
            If _SablonaDalsiaUloha2 Is Nothing Then _SablonaDalsiaUloha2 = VratSablonuDalsejUlohy(SablonaUloha.DalsiaUloha2)
            Return _SablonaDalsiaUloha2
        End Get
    End Property
    Public ReadOnly Property Otazka2 As String
        Get
            Return VratOtazku(SablonaDalsiaUloha2)
        End Get
    End Property
    Public ReadOnly Property MozeRobitDalsiuUlohu2 As eRobitDalsiuUlohu
        Get
            Return DajMozeRobitDalsiuUlohu(SablonaDalsiaUloha2, SablonaUloha.DalsiaUlohaNaOtazku2)
        End Get
    End Property
    Public ReadOnly Property Zodpovedny2 As ObneDor.Fw.Data.tUzivatel
        Get
            Return VratZodpovedneho(SablonaDalsiaUloha2, SablonaUloha.DalsiaUlohaZodpovedny2)
        End Get
    End Property
    Public ReadOnly Property Termin2 As Date
        Get
            Return VratTermin(SablonaDalsiaUloha2, SablonaUloha.DalsiaUlohaTermin2)
        End Get
    End Property
    Public Property RobitDalsiuUlohu2 As Boolean

    Private _SablonaDalsiaUloha3 As tPredpisUloha
    Public ReadOnly Property SablonaDalsiaUloha3 As tPredpisUloha
        Get
            If _SablonaDalsiaUloha3 Is Nothing Then _SablonaDalsiaUloha3 = VratSablonuDalsejUlohy(SablonaUloha.DalsiaUloha3)
            Return _SablonaDalsiaUloha3
        End Get
    End Property
    Public ReadOnly Property Otazka3 As String
        Get
            Return VratOtazku(SablonaDalsiaUloha3)
        End Get
    End Property
    Public ReadOnly Property MozeRobitDalsiuUlohu3 As eRobitDalsiuUlohu
        Get
            Return DajMozeRobitDalsiuUlohu(SablonaDalsiaUloha3, SablonaUloha.DalsiaUlohaNaOtazku3)
        End Get
    End Property
    Public ReadOnly Property Zodpovedny3 As ObneDor.Fw.Data.tUzivatel
        Get
            Return VratZodpovedneho(SablonaDalsiaUloha3, SablonaUloha.DalsiaUlohaZodpovedny3)
        End Get
    End Property
    Public ReadOnly Property Termin3 As Date
        Get
            Return VratTermin(SablonaDalsiaUloha3, SablonaUloha.DalsiaUlohaTermin3)
        End Get
    End Property
    Public Property RobitDalsiuUlohu3 As Boolean

    Private _SablonaDalsiaUloha4 As tPredpisUloha
    Public ReadOnly Property SablonaDalsiaUloha4 As tPredpisUloha
        Get
            If _SablonaDalsiaUloha4 Is Nothing Then _SablonaDalsiaUloha4 = VratSablonuDalsejUlohy(SablonaUloha.DalsiaUloha4)
            Return _SablonaDalsiaUloha4
        End Get
    End Property
    Public ReadOnly Property Otazka4 As String
        Get
            Return VratOtazku(SablonaDalsiaUloha4)
        End Get
    End Property
    Public ReadOnly Property MozeRobitDalsiuUlohu4 As eRobitDalsiuUlohu
        Get
            Return DajMozeRobitDalsiuUlohu(SablonaDalsiaUloha4, SablonaUloha.DalsiaUlohaNaOtazku4)
        End Get
    End Property
    Public ReadOnly Property Zodpovedny4 As ObneDor.Fw.Data.tUzivatel
        Get
            Return VratZodpovedneho(SablonaDalsiaUloha4, SablonaUloha.DalsiaUlohaZodpovedny4)
        End Get
    End Property
    Public ReadOnly Property Termin4 As Date
        Get
            Return VratTermin(SablonaDalsiaUloha4, SablonaUloha.DalsiaUlohaTermin4)
        End Get
    End Property
    Public Property RobitDalsiuUlohu4 As Boolean

    ''' <summary>
    ''' Passed straight through from the template, independent of whether any follow-up template
    ''' resolves.
    ''' </summary>
    Public ReadOnly Property StavPripadu1 As tStavPripadu
        Get
            Return SablonaUloha.DalsieUlohyStavPripadu1
        End Get
    End Property
    Public ReadOnly Property StavPripadu2 As tStavPripadu
        Get
            Return SablonaUloha.DalsieUlohyStavPripadu2
        End Get
    End Property

    Public ReadOnly Property Alebo As Boolean
        Get
            ' True only when the template is set to eAAlebo.Alebo and each pair, 1-or-2 and
            ' 3-or-4, has at least one resolved template; e.g. templates 1 and 4 give True,
            ' templates 1 and 2 alone give False. The non-short-circuit And and Or evaluate every
            ' operand, so all four lookups run on each read.
            Return SablonaUloha.DalsieUlohyAAlebo = eAAlebo.Alebo And
                   (SablonaDalsiaUloha1 IsNot Nothing Or SablonaDalsiaUloha2 IsNot Nothing) And
                   (SablonaDalsiaUloha3 IsNot Nothing Or SablonaDalsiaUloha4 IsNot Nothing)
        End Get
    End Property
    Public ReadOnly Property AleboOtazka As String
        Get
            If Not Alebo Then Return String.Empty
            If SablonaDalsiaUloha1 Is Nothing And
               SablonaDalsiaUloha2 Is Nothing And
               SablonaDalsiaUloha3 Is Nothing And
               SablonaDalsiaUloha4 Is Nothing Then Return String.Empty
            ' The text is built as the prefix, entries for templates 1 and 2, the middle resource
            ' filled with two line breaks, entries for 3 and 4, then " (Nie)?".
            Dim fText As String = My.Resources.Pro_UlohaSablonaHelper_VytvoritUlohu
            Dim someDalsia As String = ""
            If SablonaDalsiaUloha1 IsNot Nothing Then
                fText += String.Format(My.Resources.Pro_UlohaSablonaHelper_C01, SablonaDalsiaUloha1.Poradie, SablonaDalsiaUloha1.Zadanie)
                ' The separator is set only after entry 1, so entry 2 is prefixed with it only
                ' when entry 1 was written; with only template 2 present someDalsia stays empty.
                someDalsia = " a "
            End If
            If SablonaDalsiaUloha2 IsNot Nothing Then
                fText += String.Format(My.Resources.Pro_UlohaSablonaHelper_0C12, someDalsia, SablonaDalsiaUloha2.Poradie, SablonaDalsiaUloha2.Zadanie)
            End If

            fText += String.Format(My.Resources.Pro_UlohaSablonaHelper_Ano0Alebo1, vbCrLf, vbCrLf)
            ' Reset so the second pair is joined by the same rule regardless of the first.
            someDalsia = ""

            If SablonaDalsiaUloha3 IsNot Nothing Then
                fText += String.Format(My.Resources.Pro_UlohaSablonaHelper_C01, SablonaDalsiaUloha3.Poradie, SablonaDalsiaUloha3.Zadanie)
                someDalsia = " a "
            End If
            If SablonaDalsiaUloha4 IsNot Nothing Then
                fText += String.Format(My.Resources.Pro_UlohaSablonaHelper_0C12, someDalsia, SablonaDalsiaUloha4.Poradie, SablonaDalsiaUloha4.Zadanie)
            End If
            fText += " (Nie)?"

            Return fText

        End Get
    End Property

    ''' <summary>
    ''' Zero means no follow-up is configured. Otherwise the first template in the case's Ulohy list
    ''' with a matching Poradie is returned, or Nothing when none matches; e.g. poradie 3 picks the
    ''' first entry whose Poradie is 3. Cast throws if any list item is not a tPredpisUloha.
    ''' </summary>
    Private Function VratSablonuDalsejUlohy(ByVal poradie As Integer) As tPredpisUloha
        If poradie = 0 Then
            Return Nothing
        Else
            Return SablonaUloha.PredpisPripad.Ulohy.Cast(Of tPredpisUloha).Where(Function(u) u.Poradie = poradie).Select(Function(u) u).FirstOrDefault
        End If
    End Function

    Private Function VratOtazku(ByVal DalsiaUloha As tPredpisUloha) As String
        If DalsiaUloha Is Nothing Then
            Return String.Empty
        Else
            Return String.Format(My.Resources.Pro_UlohaSablonaHelper_VytvoritUlohuC01, DalsiaUloha.Poradie, DalsiaUloha.Zadanie)
        End If
    End Function

    ''' <summary>
    ''' Three outcomes: Nie when there is no template, Otázka when the question flag is set, Áno
    ''' otherwise; the flag is ignored for a missing template.
    ''' </summary>
    Private Function DajMozeRobitDalsiuUlohu(ByVal DalsiaUloha As tPredpisUloha, ByVal DalsiaUlohaNaOtazku As Boolean) As eRobitDalsiuUlohu
        If DalsiaUloha Is Nothing Then
            Return eRobitDalsiuUlohu.Nie
        Else
            If DalsiaUlohaNaOtazku Then
                Return eRobitDalsiuUlohu.Otázka
            Else
                Return eRobitDalsiuUlohu.Áno
            End If
        End If
    End Function

    ''' <summary>
    ''' Picks the user source from the template setting: the original task's Zadal, its Zodpovedny,
    ''' or the follow-up template's own rule applied to the original task's case; any other value
    ''' gives Nothing. The last branch needs a resolved follow-up template.
    ''' </summary>
    Private Function VratZodpovedneho(ByVal dalsiaUloha As tPredpisUloha, ByVal Zodpovedny As eSablonaDalsiaUlohaZodpovedny) As ObneDor.Fw.Data.tUzivatel
        Select Case Zodpovedny
            Case eSablonaDalsiaUlohaZodpovedny.Zadávateľ
                Return OriginalUloha.Zadal
            Case eSablonaDalsiaUlohaZodpovedny.Zodpovedný
                Return OriginalUloha.Zodpovedny
            Case eSablonaDalsiaUlohaZodpovedny.PodľaNastaveniaÚlohy
                Return VratZodpovednehoDalsiaUloha(dalsiaUloha, OriginalUloha.Pripad)
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Shared, so it can be used without an instance. The follow-up template's ZodpovednyVyber
    ''' selects its own fixed user, the case's Vytvoril or the case's Zodpovedny; other values give
    ''' Nothing. dalsiaUloha must not be Nothing.
    ''' </summary>
    Public Shared Function VratZodpovednehoDalsiaUloha(ByVal dalsiaUloha As tPredpisUloha, ByVal pripad As tPripad) As ObneDor.Fw.Data.tUzivatel
        Select Case dalsiaUloha.ZodpovednyVyber
            Case eSablonaUlohaZodpovedny.VybranýPoužívateľ
                Return dalsiaUloha.Zodpovedny
            Case eSablonaUlohaZodpovedny.ZadávateľPrípadu
                Return pripad.Vytvoril
            Case eSablonaUlohaZodpovedny.ZodpovednýPrípadu
                Return pripad.Zodpovedny
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' A negative value selects the case rule: the case Datum plus the follow-up template's
    ''' PocetDniPlus, e.g. case date day 10 with PocetDniPlus 5 gives day 15, and this path needs a
    ''' resolved template. Zero or more counts days from the original task's Datum, e.g. Termin 0
    ''' gives the same day and 2 gives two days later.
    ''' </summary>
    Private Function VratTermin(ByVal dalsiaUloha As tPredpisUloha, ByVal Termin As Integer) As Date
        If Termin < 0 Then
            Return OriginalUloha.Pripad.Datum.AddDays(dalsiaUloha.PocetDniPlus)
        Else
            Return OriginalUloha.Datum.AddDays(Termin)
        End If
    End Function
#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' Dispose(disposing As Boolean) executes in two distinct scenarios:
    ' If disposing equals true, the method has been called directly or indirectly by a user's code. Managed and unmanaged resources can be disposed.
    ' If disposing equals false, the method has been called by the runtime from inside the finalizer and you should not reference other objects. Only unmanaged resources can be disposed.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag turns every call after the first into a no-op.
        If Not Me.disposedValue Then
            If disposing Then
                ' Only references are cleared; Dispose is not called on any of them.
                _OriginalUloha = Nothing
                _SablonaUloha = Nothing
                _SablonaDalsiaUloha1 = Nothing
                _SablonaDalsiaUloha2 = Nothing
                _SablonaDalsiaUloha3 = Nothing
                _SablonaDalsiaUloha4 = Nothing
            End If
            Me.disposedValue = True
        End If
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        ' No finalizer is declared in this class, so this only follows the standard pattern.
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
