' Keeps a web user's login state. Prihlasit looks up the login name through a UnitOfWorkSun,
' checks that the account is not Neplatny and that the password matches, then stores the record in
' _uzivatel. It also copies the result into SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel
' and loads that user's permissions. ZmenaHesla later relies on that session value rather than on
' _uzivatel. When the Cyreza flag is on, login also sorts the user into an eCyrezaUzivatel group.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Namespace EcoSun.Web
  Public Class UzivatelWeb
    Private _urlPoPrihlaseni As String

    ''' <summary>
    ''' Only Prihlasit assigns this, and only when Cyreza is on; otherwise it keeps its earlier
    ''' value, which starts as None.
    ''' </summary>
    Private _cyrezaTypUzivatela As UzivatelWeb.eCyrezaUzivatel

    ''' <summary>
    ''' Informácia či je užívateľ prihlásený
    ''' </summary>
    Public ReadOnly Property JePrihlaseny() As Boolean
      Get
        ' True between a successful Prihlasit and Odhlasit.
        Return _uzivatel IsNot Nothing
      End Get
    End Property
    Public Property UrlPoPrihlaseni() As String
      Get
        Return _urlPoPrihlaseni
      End Get
      Set(ByVal value As String)
        _urlPoPrihlaseni = value
      End Set
    End Property


    Public Property CyrezaTypUzivatela() As UzivatelWeb.eCyrezaUzivatel
      Get
        Return _cyrezaTypUzivatela
      End Get
      Set(ByVal value As UzivatelWeb.eCyrezaUzivatel)
        _cyrezaTypUzivatela = value
      End Set
    End Property

    ''' <summary>
    ''' Uloží prihlásenie uživateľa v prehliadači
    ''' </summary>
    Public Function Prihlasit(ByVal LoginMeno As String, ByVal Heslo As String) As Boolean
      Dim najdenyUzivatel As tUzivatel
      ' A null or empty login returns False before any database access, and leaves _uzivatel and
      ' the session untouched.
      If String.IsNullOrEmpty(LoginMeno) Then
        Return False
      End If
      Using uow As New UnitOfWorkSun(SessionEcoSun.Aktualna.AplikaciaData)
        'zistenie typu skupiny užívateľa------------------------------------------------------------------------------------------------------------------
        If SessionEcoSun.Aktualna.AplikaciaData.SpolocneAppData.Cyreza Then
          najdenyUzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ? And Skupina.LoginMeno = ?", LoginMeno, "externý"))
          If najdenyUzivatel IsNot Nothing Then
            Me.CyrezaTypUzivatela = eCyrezaUzivatel.Externy
          Else
            najdenyUzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ? And Skupina.LoginMeno = ?", LoginMeno, "plebs"))
            If najdenyUzivatel IsNot Nothing Then
              Me.CyrezaTypUzivatela = eCyrezaUzivatel.Plebs
            Else
              najdenyUzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ? And Skupina.LoginMeno = ?", LoginMeno, "management"))
              If najdenyUzivatel IsNot Nothing Then
                Me.CyrezaTypUzivatela = eCyrezaUzivatel.Management
              Else
                najdenyUzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno=?", LoginMeno))
                Me.CyrezaTypUzivatela = eCyrezaUzivatel.None
              End If
            End If
          End If
        Else
          najdenyUzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno=?", LoginMeno))
        End If

        'zistenie hesla užívateľa------------------------------------------------------------------------------------------------------------------
        If najdenyUzivatel IsNot Nothing Then
          ' A stored Nothing password accepts only null or empty input; otherwise the input must
          ' equal the stored string. On any mismatch _uzivatel keeps whatever it held before.
          If Not najdenyUzivatel.Neplatny Then
            If najdenyUzivatel.Heslo Is Nothing Then
              If String.IsNullOrEmpty(Heslo) Then
                _uzivatel = najdenyUzivatel
              End If
            ElseIf najdenyUzivatel.Heslo = Heslo Then
              _uzivatel = najdenyUzivatel
            End If
          End If
        End If

        ' The session user is overwritten even when the checks fail, so it always mirrors
        ' Uzivatel. Permissions are reloaded only when a user is set.
        SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel = Me.Uzivatel

        If Me.Uzivatel Is Nothing Then
        Else
          SessionEcoSun.Aktualna.AplikaciaData.NacitajOpravnenieAktualnehoUzivatela()
        End If
      End Using

      Return Me.JePrihlaseny
    End Function

    Public Sub Odhlasit()
      _uzivatel = Nothing
    End Sub

    ''' <summary>
    ''' Zmena hesla
    ''' </summary>
    Public Function ZmenaHesla(ByVal Povodne As String, ByVal Nove1 As String, ByVal Nove2 As String, ByRef Navrat As String) As Boolean
      Dim heslo As String

      ' Navrat returns the message for the caller to show. The checks run in order, and the first
      ' failure ends the call.
      If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel Is Nothing Then
        Navrat = "Neprihlásený užívateľ!"
        Return False
      End If

      ' A Nothing password counts as "", so an account without a password accepts an empty
      ' Povodne.
      If SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.Heslo Is Nothing Then
        heslo = ""
      Else
        heslo = SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatel.Heslo
      End If

      If heslo <> Povodne Then
        Navrat = "Aktuálne heslo nie je správne!"
        Return False
      End If
      If Nove1 <> Nove2 Then
        Navrat = "Nové a opakované heslo nie su rovnaké!"
        Return False
      End If

      Dim menenyUzivatel As tUzivatel
      Using uow As New UnitOfWorkSun(SessionEcoSun.Aktualna.AplikaciaData)
        ' The user is fetched inside this new unit of work so that the save and commit happen
        ' there.
        menenyUzivatel = SessionEcoSun.Aktualna.AplikaciaData.AktualnyUzivatelFromUnit(uow)
        menenyUzivatel.Heslo = Nove1
        menenyUzivatel.Save()
        uow.CommitChanges()
      End Using

      Navrat = "Heslo bolo úspešne zmenené."
      Return True
    End Function

    Public ReadOnly Property Uzivatel() As tUzivatel
      Get
        Return _uzivatel
      End Get
    End Property

    Private _uzivatel As tUzivatel

    ''' <summary>
    ''' Typ uživateľa v EcoSun aplikácií
    ''' </summary>
    Public Enum eCyrezaUzivatel
      ''' <summary>
      ''' Values are assigned by Prihlasit. None also covers Cyreza users outside the three named
      ''' groups.
      ''' </summary>
      None = 0
      Management = 1
      Plebs = 2
      Externy = 3
    End Enum
  End Class


End Namespace
