' Stores three contacts and a column list that names Meno for tKontaktFT, then runs FullTextFinder
' and collects its hits from the BackgroundWorker's progress reports. NajdiText returns an empty
' string at once and the hits arrive later. The test therefore polls a concurrent queue until a
' hit appears or ten seconds pass. Lowercase "novak" must match "Novak Peter" and "Novakova Eva"
' but not "Kovac Jan", so matching ignores case and accepts part of a word.
Imports System.Collections.Concurrent

''' <summary>A table of a data part with a LogText, as the finder searches (e.g. the organisations of EcoSun).</summary>
Public Class tKontaktFT
    Inherits XPObjectObneDor
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub
    Private _meno As String
    Public Property Meno As String
        Get
            Return _meno
        End Get
        Set(value As String)
            SetPropertyValue("Meno", _meno, value)
        End Set
    End Property
    ''' <summary>
    ''' LogText is an alias of Meno, so evaluating it gives the stored name, and LogString returns
    ''' the same name.
    ''' </summary>
    <PersistentAlias("Meno")>
    Public ReadOnly Property LogText As String
        Get
            Return CStr(EvaluateAlias("LogText"))
        End Get
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Meno
        End Get
    End Property
End Class

Public Class FullTextTesty
    <Fact>
    Public Sub FullTextNajdeTextVStlpcochZoznamu()
        Using p As New Prostredie()
            Using uow As New UnitOfWorkSun(p.App)
                For Each m In {"Novak Peter", "Kovac Jan", "Novakova Eva"}
                    Dim k As New tKontaktFT(uow) With {.Meno = m}
                Next
                ' The list is tied to the table by the type's full name, the same string passed to
                ' NajdiText below.
                Dim zoznam As New tZoznamStlpcov(uow) With {.Tabulka = GetType(tKontaktFT).FullName, .Prednastaveny = 0}
                zoznam.Stlpce.Add(New tStlpec(uow) With {.Stlpec = "Meno"})
                uow.CommitChanges()
            End Using
            Dim najdene As New ConcurrentQueue(Of FullTextFinder.NajdeneFullText)
            Dim worker As New ComponentModel.BackgroundWorker() With {.WorkerReportsProgress = True, .WorkerSupportsCancellation = True}
            ' Only reports at 20 percent carry a hit: UserState is an object array whose first
            ' item is the NajdeneFullText. The queue is concurrent because the handler and the
            ' polling loop may run on different threads.
            AddHandler worker.ProgressChanged, Sub(s, e) If e.ProgressPercentage = 20 Then najdene.Enqueue(DirectCast(DirectCast(e.UserState, Object())(0), FullTextFinder.NajdeneFullText))
            Dim finder As New FullTextFinder(p.App, worker)
            Assert.Equal(String.Empty, finder.NajdiText("novak", GetType(tKontaktFT).FullName))
            Dim koniec = Now.AddSeconds(10)
            ' Sleeping 50 ms per turn bounds the wait at ten seconds, so a finder that never
            ' reports fails at TryDequeue instead of hanging.
            While najdene.IsEmpty AndAlso Now < koniec
                Threading.Thread.Sleep(50)
            End While
            Dim vysledok As FullTextFinder.NajdeneFullText = Nothing
            Assert.True(najdene.TryDequeue(vysledok))
            Dim mena = vysledok.TabulkaData.Cast(Of ViewRecord)().Select(Function(r) CStr(r("Meno"))).OrderBy(Function(m) m).ToArray()
            Assert.Equal({"Novak Peter", "Novakova Eva"}, mena)
        End Using
    End Sub
End Class
