''' <summary>
''' Decides which newer build, if any, the running application needs. NastavVyssiuVerziu splits the
''' update and upgrade strings on dots and returns Chyba only when both fail SuChybneVerzie's
''' three-integer check. Otherwise NastavCisla loads the running assembly's Major, Minor and Build
''' beside each string's three parts for the comparison cascade. For example, app 2.3.5 against
''' upgrade "2.4.0" returns Upgrade because minor 4 exceeds 3. NastavAktualizaciu turns such a
''' result into Typ, Verzia and VyssiaVerziaAkoAktualna, reading the strings stored by
''' NastavVyssiuVerziu, so it must run after it.
''' </summary>
Public Class WebVerzia
    Public VyssiaVerziaAkoAktualna As Boolean = True
    Public Verzia As String
    Public Typ As AplikaciaData.ePotrebnaVerzia
    Public Chyba As Exception
    Public Datum As DateTime
    Public Velkost As String
    Private PrveCisloAktualne As Integer
    Private StredneCisloAktualne As Integer
    Private KoncoveCisloAktualne As Integer
    Private PrveCisloUpdate As Integer
    Private StredneCisloUpdate As Integer
    Private KoncoveCisloUpdate As Integer
    Private PrveCisloUpgrade As Integer
    Private StredneCisloUpgrade As Integer
    Private KoncoveCisloUpgrade As Integer
    Private VerziaUpdate As String
    Private VerziaUpgrade As String
    Private ChybaUpdate As Boolean = False
    Private ChybaUpgrade As Boolean = False
    Public Function NastavVyssiuVerziu(lVerziaUpdate As String, lVerziaUpgrade As String) As AplikaciaData.ePotrebnaVerzia
        VerziaUpdate = lVerziaUpdate
        VerziaUpgrade = lVerziaUpgrade
        Dim arrVerziaUpdate As String() = Split(VerziaUpdate, ".")
        Dim arrVerziaUpgrade As String() = Split(VerziaUpgrade, ".")
        If SuChybneVerzie(arrVerziaUpdate, arrVerziaUpgrade) Then
            Return AplikaciaData.ePotrebnaVerzia.Chyba
        Else
            NastavCisla(arrVerziaUpdate, arrVerziaUpgrade)
            If PrveCisloUpgrade < PrveCisloAktualne Then
                Return AplikaciaData.ePotrebnaVerzia.Aktualna
            End If
            If StredneCisloUpgrade > StredneCisloAktualne Or PrveCisloUpgrade > PrveCisloAktualne Then
                Return AplikaciaData.ePotrebnaVerzia.Upgrade
            ElseIf StredneCisloUpgrade < StredneCisloAktualne Or PrveCisloUpgrade < PrveCisloAktualne Then
                If StredneCisloUpgrade = StredneCisloAktualne Then
                    If KoncoveCisloUpdate <= KoncoveCisloAktualne Then
                        Return AplikaciaData.ePotrebnaVerzia.Aktualna
                    Else
                        Return AplikaciaData.ePotrebnaVerzia.Update
                    End If
                ElseIf StredneCisloUpgrade < StredneCisloAktualne Then
                    Return AplikaciaData.ePotrebnaVerzia.Aktualna
                Else
                    If KoncoveCisloUpdate <= KoncoveCisloAktualne And KoncoveCisloUpgrade <= KoncoveCisloAktualne Then
                        Return AplikaciaData.ePotrebnaVerzia.Aktualna
                    ElseIf KoncoveCisloUpdate >= KoncoveCisloUpgrade Then
                        Return AplikaciaData.ePotrebnaVerzia.Update
                    Else
                        Return AplikaciaData.ePotrebnaVerzia.Upgrade
                    End If
                End If
            Else

                If StredneCisloUpdate > StredneCisloAktualne Or PrveCisloUpdate > PrveCisloAktualne Then
                    Return AplikaciaData.ePotrebnaVerzia.Aktualna
                End If
                If KoncoveCisloUpdate <= KoncoveCisloAktualne And KoncoveCisloUpgrade <= KoncoveCisloAktualne Then
                    Return AplikaciaData.ePotrebnaVerzia.Aktualna
                ElseIf KoncoveCisloUpdate >= KoncoveCisloUpgrade Then
                    Return AplikaciaData.ePotrebnaVerzia.Update
                Else
                    Return AplikaciaData.ePotrebnaVerzia.Upgrade
                End If
            End If
        End If
    End Function
    Public Sub NastavAktualizaciu(TypAktualizacie As AplikaciaData.ePotrebnaVerzia)
        Typ = TypAktualizacie

        Select Case TypAktualizacie
            Case AplikaciaData.ePotrebnaVerzia.Chyba
                VyssiaVerziaAkoAktualna = False
                Verzia = String.Empty
            Case AplikaciaData.ePotrebnaVerzia.Aktualna
                VyssiaVerziaAkoAktualna = False
                Verzia = String.Empty
            Case AplikaciaData.ePotrebnaVerzia.Update
                VyssiaVerziaAkoAktualna = True
                Verzia = VerziaUpdate
            Case AplikaciaData.ePotrebnaVerzia.Upgrade
                VyssiaVerziaAkoAktualna = True
                Verzia = VerziaUpgrade
            Case AplikaciaData.ePotrebnaVerzia.Beta
                VyssiaVerziaAkoAktualna = True
                Verzia = VerziaUpdate
        End Select
    End Sub
    Private Function SuChybneVerzie(arrVerziaUpdate As String(), arrVerziaUpgrade As String()) As Boolean
        Dim CisloVerzie As Integer
        If Not arrVerziaUpdate.Length = 3 Then ChybaUpdate = True
        If Not arrVerziaUpgrade.Length = 3 Then ChybaUpgrade = True
        For Each Cislo In arrVerziaUpdate
            If Not Integer.TryParse(Cislo, CisloVerzie) Then ChybaUpdate = True
        Next
        For Each Cislo In arrVerziaUpgrade
            If Not Integer.TryParse(Cislo, CisloVerzie) Then ChybaUpgrade = True
        Next
        If ChybaUpdate And ChybaUpgrade Then
            Typ = AplikaciaData.ePotrebnaVerzia.Chyba
            Return True
        Else
            Return False
        End If

    End Function
    Private Sub NastavCisla(arrVerziaUpdate As String(), arrVerziaUpgrade As String())
        PrveCisloAktualne = My.Application.Info.Version.Major
        StredneCisloAktualne = My.Application.Info.Version.Minor
        KoncoveCisloAktualne = My.Application.Info.Version.Build
        PrveCisloUpdate = arrVerziaUpdate(0)
        StredneCisloUpdate = arrVerziaUpdate(1)
        KoncoveCisloUpdate = arrVerziaUpdate(2)
        PrveCisloUpgrade = arrVerziaUpgrade(0)
        StredneCisloUpgrade = arrVerziaUpgrade(1)
        KoncoveCisloUpgrade = arrVerziaUpgrade(2)
    End Sub
End Class
