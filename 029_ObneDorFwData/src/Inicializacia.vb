' Seeds the administrator group and the administrator and system user records through DevExpress
' units of work. DataVytvor creates the group first, because user creation attaches each user to
' the group it finds by the AdminSkupina type. Each create method opens its own UnitOfWorkSun,
' looks for an existing record by type, creates one only when none is found, and commits.
' TypNosica derives permission codes and a permission name by appending its Kod or Nazov to fixed
' prefixes.
Imports ObneDor.Fw.Security.Tables
Imports ObneDor.Fw.Security
Imports ObneDor.Fw.ObneDor

''' <summary>
''' The derived values are plain concatenations; for example, Kod "A" yields "NosicA" for the agenda
''' and "ZmenaStavuNosicaA" for the state change.
''' </summary>
Public Class TypNosica
    Public Property Kod As String

    Public Property Nazov As String

    Public ReadOnly Property KodOpravneniaAgenda As String
        Get
            Return "Nosic" & Kod
        End Get
    End Property

    Public ReadOnly Property KodOpravneniaStav As String
        Get
            Return "ZmenaStavuNosica" & Kod
        End Get
    End Property

    Public ReadOnly Property NazovOpravneniaStav As String
        Get
            Return "Zmena stavu nosiča " & Nazov
        End Get
    End Property

End Class

Public Class Inicializacia

    ''' <summary>
    ''' Matches on TypUzivatel alone, so any user of the given type counts as the existing one;
    ''' returns Nothing when there is no match.
    ''' </summary>
    Private Shared Function UzivatelAdminExistuje(ByVal lAplikaciaData As AplikaciaData, ByVal uow As UnitOfWorkSun, ByVal leTypUzivatel As eTypUzivatel) As tUzivatel

        Dim lAdmin As tUzivatel = Nothing
        lAdmin = uow.FindObject(Of tUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse("TypUzivatel=?", leTypUzivatel))
        Return lAdmin

    End Function

    ''' <summary>
    ''' With idskup the group must match both type and Id; without it, the first group of that type
    ''' is returned, so a second group of the same type is never created.
    ''' </summary>
    Private Shared Function SkupinaAdminExistuje(ByVal lAplikaciaData As AplikaciaData, ByVal uow As UnitOfWorkSun, ByVal leTypUzivatel As eTypUzivatel, Optional idskup As String = Nothing) As tUzivatelSkupina

        Dim lSkupina As tUzivatelSkupina = Nothing

        If Not String.IsNullOrEmpty(idskup) Then
            lSkupina = uow.FindObject(Of tUzivatelSkupina)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tUzivatelSkupina.TypUzivatel)} = ? and {NameOf(tUzivatelSkupina.Id)} = ?", leTypUzivatel, idskup))
        Else
            lSkupina = uow.FindObject(Of tUzivatelSkupina)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tUzivatelSkupina.TypUzivatel)} = ?", leTypUzivatel))

        End If
        Return lSkupina

    End Function

    Public Sub VytvorZakladneTabulky(ByVal lAplikaciaData As AplikaciaData)

    End Sub

    ''' <summary>
    ''' The order matters: users created before the group would get a Nothing Skupina from the
    ''' lookup in UzivatelVytvor.
    ''' </summary>
    Public Shared Sub DataVytvor(ByVal lAplikaciaData As AplikaciaData)

        SkupinaVytvor(My.Resources.Administrátori, eTypUzivatel.AdminSkupina, lAplikaciaData)
        UzivatelVytvor(My.Resources.Administrátor, eTypUzivatel.AdminUzivatel, lAplikaciaData)
        UzivatelVytvor(My.Resources.System, eTypUzivatel.AdminSystem, lAplikaciaData)

    End Sub

    ''' <summary> Vráti užívateľa podľa zadaného login mena</summary>
    ''' <param name="uow">Unit of work</param>
    ''' <param name="MenoUzivatela">Login meno užívateľa</param>
    Public Shared Function VratUzivatelPodlaLoginMena(ByVal uow As UnitOfWorkSun, MenoUzivatela As String) As tUzivatel

        Dim lUser As tUzivatel = uow.FindObject(Of tUzivatel)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"LoginMeno=?", MenoUzivatela))
        Return lUser

    End Function

    ''' <summary> Vráti skupinu podľa zadaného typu</summary>
    ''' <param name="uow">Unit of work</param>
    ''' <param name="Typ">Typ</param>
    Public Shared Function VratSkupinaPodlaTypu(ByVal uow As UnitOfWorkSun, Typ As eTypUzivatel) As tUzivatelSkupina

        Dim lSkupina As tUzivatelSkupina = uow.FindObject(Of tUzivatelSkupina)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"TypUzivatel=?", Typ))
        Return lSkupina

    End Function

    Public Shared Sub UzivatelVytvor(ByVal MenoUzivatela As String, ByVal TypUzivatela As eTypUzivatel, ByVal lAplikaciaData As AplikaciaData)

        Dim lUzivatelExist As Boolean
        Using uow = New UnitOfWorkSun(lAplikaciaData)
            ' The existing user is found by type only, so MenoUzivatela is ignored when a user of
            ' that type is already stored.
            Dim uzivatel = UzivatelAdminExistuje(lAplikaciaData, uow, TypUzivatela)
            lUzivatelExist = Not (uzivatel Is Nothing)
            If Not lUzivatelExist Then
                uzivatel = New tUzivatel(uow)
                uzivatel.LoginMeno = MenoUzivatela
                uzivatel.Meno = MenoUzivatela
                ' The group is looked up inside the same unit of work, which keeps the reference
                ' valid for the commit.
                uzivatel.Skupina = VratSkupinaPodlaTypu(uow, eTypUzivatel.AdminSkupina)
                uzivatel.TypUzivatel = TypUzivatela
            End If
            ' These assignments run for new and existing users alike, so each call resets the
            ' system password and the fixed Id; types other than these three get no Id.
            If TypUzivatela = eTypUzivatel.AdminSystem Then
                uzivatel.Heslo = "system"
                uzivatel.Id = "990"
            ElseIf TypUzivatela = eTypUzivatel.AdminUzivatel Then
                uzivatel.Id = "900"
            ElseIf TypUzivatela = eTypUzivatel.AdminSkupina Then
                uzivatel.Id = "950"
            End If
            ' Nothing is written until this commit; disposing the unit of work without it discards
            ' the new object.
            uow.CommitChanges()
        End Using
    End Sub

    Public Shared Sub SkupinaVytvor(ByVal MenoSkupiny As String, ByVal TypSkupiny As eTypUzivatel, ByVal lAplikaciaData As AplikaciaData, Optional idskup As String = Nothing)

        Dim lSkupinaExist As Boolean
        Using uow = New UnitOfWorkSun(lAplikaciaData)
            Dim skupina = SkupinaAdminExistuje(lAplikaciaData, uow, TypSkupiny, idskup)
            lSkupinaExist = Not (skupina Is Nothing)
            If Not lSkupinaExist Then
                ' VytvorZakladneTabulky runs only when the group is missing, before the new group
                ' object is created.
                lAplikaciaData.VytvorZakladneTabulky()
                skupina = New tUzivatelSkupina(uow)
                skupina.LoginMeno = MenoSkupiny
                skupina.Meno = MenoSkupiny
                skupina.TypUzivatel = TypSkupiny
                ' Without idskup the Id keeps whatever the new object holds by default.
                If Not String.IsNullOrEmpty(idskup) Then
                    skupina.Id = idskup
                End If
            End If
            uow.CommitChanges()
        End Using
    End Sub

End Class
