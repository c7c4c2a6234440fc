''' <summary>
''' Handles the substitute user stored in Zastupujuci. The shared helpers report whether the given
''' user has one and return that user's Heslo, or an empty string when there is none.
''' PreverOpravnenieNaZmenuZastupujuceho allows the change when the edited user is the current user,
''' or when the current user has the "ZmenaZastupovania" right; otherwise it shows a warning, and it
''' stores its result in maOpravnenie. ZmenZastupujuceho first asks for the edited user's password
''' in LoginFormDP, passing it uppercased, and opens EditZmenaZastupujuceho only when that dialog is
''' not cancelled. Both shared helpers cast their argument to tUzivatel, so any other subtype throws
''' InvalidCastException.
''' </summary>
Public Class Zastupovanie
    Private AplikaciaWin As AplikaciaWin
    Private AplikaciaData As Data.AplikaciaData
    Private maOpravnenie As Boolean = False

    Public Sub New(lAplikaciawin As AplikaciaWin)
        Me.AplikaciaWin = lAplikaciawin
        Me.AplikaciaData = lAplikaciawin.AplikaciaData
    End Sub

    Public Shared Function JeZastupovanyInymUzivatelom(lPrihlasenyUzivatel As Data.tUzivatelBase) As Boolean
        Dim JePrihlaseny = False
        If CType(lPrihlasenyUzivatel, Data.tUzivatel).Zastupujuci IsNot Nothing Then
            JePrihlaseny = True
        End If
        Return JePrihlaseny
    End Function

    Public Shared Function HesloZastupovanehoUzivatela(lPrihlasenyUzivatel As Data.tUzivatelBase) As String
        Dim uz As String = String.Empty
        Dim lZastupovanyUzivatel As Data.tUzivatelBase = CType(lPrihlasenyUzivatel, Data.tUzivatel).Zastupujuci
        If lZastupovanyUzivatel IsNot Nothing Then
            uz = lZastupovanyUzivatel.Heslo
        End If
        Return uz
    End Function

    Public Function PreverOpravnenieNaZmenuZastupujuceho(EditObjectUzivatel As Data.tUzivatel) As Boolean

        Dim MaOpravnenieSpravovatUzivatela As Boolean = AplikaciaData.AktualnyUzivatel.Pristup("ZmenaZastupovania") = Data.ePristup.Povolit

        If AplikaciaData.AktualnyUzivatel.Oid.Equals(EditObjectUzivatel.Oid) Or MaOpravnenieSpravovatUzivatela Then
            maOpravnenie = True
        Else
            Info.Vystraha(My.Resources.Resources.Nemáte_oprávnenie_zmeniť_zastupujúceho)
            maOpravnenie = False
        End If
        Return maOpravnenie
    End Function

    Public Sub ZmenZastupujuceho(ByRef EditObjectUzivatel As Data.tUzivatel)
        Dim stareHeslo As String = ""
        If Data.DataSpolFun.MaHodnotu(EditObjectUzivatel.Heslo) Then
            stareHeslo = EditObjectUzivatel.Heslo.ToUpper
        End If
        Dim LoginF As New LoginFormDP(AplikaciaWin, stareHeslo, True)
        LoginF.Text = My.Resources.Resources.Zadajte_heslo
        If LoginF.ShowDialog = DialogResult.Cancel Then
            Info.Vystraha(My.Resources.Resources.Nespávne_zadané_staré_heslo,
                          My.Resources.Resources.Zmena_zastupujúceho_nebude_vykonaná)
        Else
            Dim F As New EditZmenaZastupujuceho(Me.AplikaciaWin, EditObjectUzivatel)
            F.ShowDialog()
        End If
    End Sub

End Class
