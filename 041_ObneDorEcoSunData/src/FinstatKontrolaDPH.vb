' Checks each distinct tDokladFS referenced by tDph records and returns the failing ones as a list
' of non-persistent rows. Spustit queries tDph in a new unit of work and counts the distinct
' documents for the progress display. It runs KontrolaICDPH on each document and adds a tVystup
' holding the document and its error for NeexistujuceICO, ChybaICDPH or ChybaNazov. It returns
' Nothing when access is not allowed or when the user cancels the progress.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports FinstatApi
Public Class FinstatKontrolaDPH
    Inherits FinstatKontrolaBase


    ''' <summary>
    ''' Each result row pairs a checked document with its failure code. Spustit gives every row a
    ''' fresh Guid Oid.
    ''' </summary>
    <NonPersistent>
    Public Class tVystup
        Inherits XPObjectObneDor

        Sub New(ByVal session As ObneDor.Fw.Data.UnitOfWorkSun)
            MyBase.New(session)
        End Sub

        Private _doklad As tDokladFS

        Public Property Doklad As tDokladFS
            Get
                Return _doklad
            End Get
            Set(value As tDokladFS)
                SetPropertyValue(Of tDokladFS)("Doklad", _doklad, value)
            End Set
        End Property

        Private _chyba As eFinstatKontrolaVysledok
        Public Property Chyba As eFinstatKontrolaVysledok
            Get
                Return _chyba
            End Get
            Set(value As eFinstatKontrolaVysledok)
                SetPropertyValue(Of eFinstatKontrolaVysledok)("Chyba", _chyba, value)
            End Set
        End Property

        Public Overloads Overrides ReadOnly Property LogString As String
            Get
                LogString = String.Empty
            End Get
        End Property
    End Class

    Public Sub Init(ByVal ADE As AplikaciaDataEcosun)
        If Not (Inicializacia(ADE)) Then Exit Sub

    End Sub

    Public Function Spustit(ByVal pAplikaciaData As AplikaciaDataEcosun) As XPCollectionSun(Of tVystup)
        If Not FinstatPristupPovoleny Then Return Nothing

        Dim uow = New UnitOfWorkEcoSun(pAplikaciaData)

        Dim coll As XPQuery(Of tDph)
        coll = New XPQuery(Of tDph)(uow)

        Dim listfs = From dph In coll Select dph.DokladFS Distinct

        ' Count runs the distinct query once. The For Each below enumerates it again.
        Dim ano = listfs.Count

        Dim vysledky = New XPCollectionSun(Of tVystup)(uow, False)

        Dim vysledok As eFinstatKontrolaVysledok
        Dim doklad As tVystup

        Dim pCount = 0

        AplikaciaWin.AktualizujProgress("Kontrola IČDPH", String.Empty, ano.ToString, -1, True, False)

        For Each di As tDokladFS In listfs
            pCount += 1
            AplikaciaWin.AktualizujProgress($"Doklad {pCount}/{ano}", String.Empty, String.Empty, pCount, True, False)

            ' The shared cancel flag is reset for the next run, and the partial results are
            ' dropped, so the caller receives Nothing.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                vysledky = Nothing
                Exit For
            End If

            vysledok = KontrolaICDPH(di)

            ' Other results, such as OK or PristupZamietnuty, add no row.
            If vysledok = eFinstatKontrolaVysledok.NeexistujuceICO Or vysledok = eFinstatKontrolaVysledok.ChybaICDPH Or vysledok = eFinstatKontrolaVysledok.ChybaNazov Then

                doklad = New tVystup(uow)
                doklad.Oid = Guid.NewGuid
                doklad.Doklad = di
                doklad.Chyba = vysledok
                vysledky.Add(doklad)

            End If


        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return vysledky

    End Function

End Class
