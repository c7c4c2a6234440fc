Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Rights catalogue and the rights of users and groups. Each right is a tOpravnenieTyp (Id, application,
''' group of rights, default access); each user or group holds one tOpravnenie per type. A group gets
''' the type's default access, a user defers to his group (ePristup.Skupina). Agenda rights work the
''' same way with tOpravnenieAgendaTyp and tOpravnenieAgenda.
''' </summary>
Public Class Opravnenie

    ''' <summary> Rights the framework itself asks for (Id, description), and the settings window's (AplikaciaWin.OtvorNastavenia). </summary>
    Private Shared ReadOnly ZakladneOpravnenia As String(,) = {
        {"EditovatDatoveProstredie", "Správa dátových prostredí"},
        {"PovolitSpravovatStlpce", "Správa stĺpcov v zoznamoch"},
        {"ImportNastaveni", "Import nastavení"},
        {"IgnorovatOpravnenia", "Ignorovať oprávnenia na záznamy"},
        {"SpravaTabuliek", "Správa tabuliek"},
        {"WebIdentifikacia", "Prihlásenie cez web"},
        {"NastavitOpravnenia", "Nastavenie oprávnení k funkciám"},
        {"NastavitOpravneniaZaznamu", "Nastavenie oprávnení k agendám"},
        {"SpravaPouzivatelov", "Správa používateľov"},
        {"ZmenaHesla", "Zmena vlastného hesla"},
        {"ZmenaZastupovania", "Zmena zastupujúceho"},
        {"PovolitAutoPrihlasenie", "Automatické prihlásenie"},
        {"SystemSpecialneFunkcie", "Špeciálne funkcie"},
        {"SystemDatabazoveFunkcie", "Databázové funkcie"},
        {"HistoriaZmienZaznamu", "História zmien záznamu"},
        {"SystemExportImportNastaveni", "Export a import nastavení"},
        {"ZmenaVlastnikaZaznamu", "Zmena vlastníka záznamu"},
        {"PovolitHromadnuZmenu", "Hromadná zmena"},
        {"PovolitOpravuSpolocnychPohladov", "Oprava spoločných pohľadov"},
        {"ExportDoExcelu", "Export do Excelu"},
        {"ImportSXLS", "Import z Excelu"},
        {"Zalohovanie", "Zálohovanie"},
        {"VolbaDalsie", "Ďalšie voľby"},
        {"HlavneNastavenia", "Hlavné nastavenia"}}

    ''' <summary> Creates the framework's rights types that are missing. </summary>
    Public Shared Sub VytvorCiselnikZakladnychOpravneni(lAplikaciaData As AplikaciaData)
        Using uow As New UnitOfWorkSun(lAplikaciaData)
            For i As Integer = 0 To ZakladneOpravnenia.GetLength(0) - 1
                VytvorTypOpravnenia(uow, Base.eAplikaciaTyp.Data, ZakladneOpravnenia(i, 0), ZakladneOpravnenia(i, 1), "Systém")
            Next
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary> Creates a rights type unless one with that Id exists; returns the type. </summary>
    Public Shared Function VytvorTypOpravnenia(uow As UnitOfWorkSun, lAplikacia As Base.eAplikaciaTyp, lId As String, lPopis As String, lSkupina As String, Optional lPristup As ePristup = ePristup.Zakázané) As tOpravnenieTyp
        Dim typ As tOpravnenieTyp = DajTypOpravnenia(uow, lId)
        If typ Is Nothing Then
            typ = New tOpravnenieTyp(uow) With {.Id = lId, .Aplikacia = lAplikacia, .Popis = lPopis, .Skupina = lSkupina, .Pristup = lPristup}
            typ.Save()
        End If
        Return typ
    End Function

    ''' <summary> Creates an agenda rights type unless one with that Id exists; returns the type. </summary>
    Public Shared Function VytvorOpravneniaAgenda(uow As UnitOfWorkSun, lAplikacia As Base.eAplikaciaTyp, lPopis As String, lId As String) As tOpravnenieAgendaTyp
        Dim typ As tOpravnenieAgendaTyp = uow.FindObject(Of tOpravnenieAgendaTyp)(CriteriaOperator.Parse("Id = ?", lId))
        If typ Is Nothing Then
            typ = New tOpravnenieAgendaTyp(uow) With {.Id = lId, .Aplikacia = lAplikacia, .Popis = lPopis}
            typ.Save()
        End If
        Return typ
    End Function

    Public Shared Function DajTypOpravnenia(uow As Session, lId As String) As tOpravnenieTyp
        Return uow.FindObject(Of tOpravnenieTyp)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Id = ?", lId))
    End Function

    ''' <summary> The user's (or group's) right of the given Id, Nothing when he has none. </summary>
    Public Shared Function NajdiOpravnenie(lUzivatel As tUzivatelBase, lId As String) As tOpravnenie
        For Each o As tOpravnenie In lUzivatel.Opravnenia
            If o.Typ IsNot Nothing AndAlso String.Equals(o.Typ.Id, lId, StringComparison.OrdinalIgnoreCase) Then Return o
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Gives the user or group one right per rights type and one agenda right per agenda type where
    ''' it has none yet. A group starts with the type's default access (the administrators' group with every right
    ''' allowed but IgnorovatOpravnenia), a user with ePristup.Skupina.
    ''' </summary>
    Public Shared Sub InicializujOpravnenia(lUzivatel As tUzivatelBase, uow As UnitOfWorkSun, lTypy As XPCollection(Of tOpravnenieTyp), lAgendaTypy As XPCollection(Of tOpravnenieAgendaTyp), lLenNaplnanie As Boolean)
        Dim jeSkupina As Boolean = TypeOf lUzivatel Is tUzivatelSkupina
        Dim maTypy As New HashSet(Of Guid)(lUzivatel.Opravnenia.Cast(Of tOpravnenie).Where(Function(o) o.Typ IsNot Nothing).Select(Function(o) o.Typ.Oid))
        For Each typ As tOpravnenieTyp In lTypy
            If maTypy.Contains(typ.Oid) Then Continue For
            Dim pristup As ePristup = If(jeSkupina, typ.Pristup, ePristup.Skupina)
            If jeSkupina AndAlso lUzivatel.TypUzivatel = eTypUzivatel.AdminSkupina AndAlso typ.Id <> "IgnorovatOpravnenia" Then pristup = ePristup.Povolené
            lUzivatel.Opravnenia.Add(New tOpravnenie(uow) With {.Typ = typ, .Pristup = pristup})
        Next
        Dim maAgendy As New HashSet(Of Guid)(lUzivatel.OpravneniaAgenda.Cast(Of tOpravnenieAgenda).Where(Function(o) o.Typ IsNot Nothing).Select(Function(o) o.Typ.Oid))
        For Each typ As tOpravnenieAgendaTyp In lAgendaTypy
            If maAgendy.Contains(typ.Oid) Then Continue For
            lUzivatel.OpravneniaAgenda.Add(New tOpravnenieAgenda(uow) With {.Typ = typ})
        Next
    End Sub

    ''' <summary> InicializujOpravnenia for one user or group, with all types of its session. </summary>
    Public Shared Sub InicializujOpravneniaSolo(lUzivatel As tUzivatelBase, uow As Session)
        Dim u As UnitOfWorkSun = DirectCast(uow, UnitOfWorkSun)
        InicializujOpravnenia(lUzivatel, u, New XPCollection(Of tOpravnenieTyp)(u, True), New XPCollection(Of tOpravnenieAgendaTyp)(u, True), False)
    End Sub
End Class
