' Holds one permission record per user or group and agenda type, with four access settings: read,
' new, change and delete. Any setting may be PodľaPrávSkupiny; the four AktualnyPristup properties
' then call SkupinovyPristup, which finds the record with the same Typ in a group and returns it
' so the property reads that record's setting. For a user the record comes from the user's group;
' for a group the search starts at its parent group and climbs NadSkupina while the found record
' still holds PodľaPrávSkupiny for the requested kind. A missing user, group, parent group or
' matching record ends in an Exception whose message carries a GlobalDataError prefix.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Obnedor)> <TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)> <NazovTabulky("OpravnenieAgenda", "OpravnenieAgenda")>
Public Class tOpravnenieAgenda
    Inherits XPObjectObneDor
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Shadows hides any base member of the same name for this type; no value is assigned to these
    ''' fields in this class.
    ''' </summary>
    <NonPersistent> Public Shared Shadows EditForm As Type
    <NonPersistent> Public Shared Shadows GridForm As Type
    Private _uzivatelBase As tUzivatelBase
    ''' <summary>
    ''' XPO pairs this reference with the other end of the relation by the association name, so both
    ''' ends must keep the same name.
    ''' </summary>
    <Association("uzivatel-opravneniaAgenda")> Public Property UzivatelBase() As tUzivatelBase
        Get
            Return _uzivatelBase
        End Get
        Set(ByVal value As tUzivatelBase)
            SetPropertyValue("UzivatelBase", _uzivatelBase, value)
        End Set
    End Property

    ''' <summary>
    ''' Tells SkupinovyPristup which of the four settings decides whether to climb to the next
    ''' parent group.
    ''' </summary>
    Private Enum eOpravnenieAgendaDruh
        citanie
        novy
        zmena
        vymaz
    End Enum

    ''' <summary>
    ''' Returns the permission record whose setting is to be used instead of this one, or throws
    ''' when it cannot be found.
    ''' </summary>
    Private Function SkupinovyPristup(druh As eOpravnenieAgendaDruh) As tOpravnenieAgenda

        If Me.UzivatelBase Is Nothing Then
            Dim s As String = String.Format("Chyba - záznamu oprávnenia {0} chýba priradený užívateľ/skupina", Me.Oid)
            Throw New Exception(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace & s)
        End If

        ' GetType Is compares exact types, so a subclass of tUzivatel or tUzivatelSkupina does not
        ' match either branch and reaches the final error.
        If Me.UzivatelBase.GetType Is GetType(tUzivatel) Then
            Dim u As tUzivatel = UzivatelBase
            Dim s As tUzivatelSkupina = u.Skupina

            If s Is Nothing Then
                Dim e As String = String.Format("Chyba - nie je možné vyhodnotiť oprávnenie - užívateľ {0} má nastavené/má mať oprávnenia podľa skupiny ale nemá priradenú skupinu", UzivatelBase.LoginMeno)
                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & e)
            End If

            Dim col As XPCollectionSun = s.OpravneniaAgenda

            ' Narrows the group's records to this record's Typ; Me.Typ must be set, otherwise
            ' reading Me.Typ.Oid throws NullReferenceException.
            col.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ.Oid=?", Me.Typ.Oid)
            If col.Count = 0 Then
                Dim e As String = String.Format("Chyba - nie je možné vyhodnotiť oprávnenie - užívateľ má nastavené/má mať oprávnenie podľa skupiny ale skupina {0} nemá toto oprávnenie ({1})", s.LoginMeno, Me.Typ.Popis)
                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & e)
            End If

            ' When several records match, only the first is used; for a user there is no further
            ' climbing, so the returned record's setting may itself be PodľaPrávSkupiny.
            Return col.[Object](0)

        ElseIf Me.UzivatelBase.GetType Is GetType(tUzivatelSkupina) Then
            Dim s As tUzivatelSkupina = Me.UzivatelBase


            ' f is declared before the lambda is assigned so that the lambda can call itself
            ' through f.
            Dim f As Func(Of tUzivatelSkupina, tOpravnenieAgenda) = Nothing
            f = Function(skupina As tUzivatelSkupina) As tOpravnenieAgenda
                    Dim col As XPCollectionSun

                    ' Reaching the top of the chain, where NadSkupina is Nothing, throws rather
                    ' than returning a default.
                    If skupina Is Nothing Then
                        Dim e As String = String.Format("Chyba - nie je možné vyhodnotiť oprávnenie - skupina {0} má nastavené/má mať oprávnenia podľa skupiny ale nemá priradenú nadriadenú skupinu", Me.UzivatelBase.LoginMeno)
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & e)
                    End If

                    col = skupina.OpravneniaAgenda

                    col.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ.Oid=?", Me.Typ.Oid)
                    If col.Count = 0 Then
                        Dim e As String = String.Format("Chyba - nie je možné vyhodnotiť oprávnenie - skupina má nastavené/má mať oprávnenie podľa skupiny ale nadriadená skupina {0} nemá toto oprávnenie ({1})", skupina.LoginMeno, Me.Typ.Popis)
                        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & e)
                    End If

                    Dim r As tOpravnenieAgenda = col.[Object](0)
                    'tu následne sledujem kaskádu napríč oprávneniami agend, ak držala nasieldujúcu úroveň hodnotu PodľaPrávSkupiny
                    'a aktuálna úroveň má taktiež PodľaPrávSkupiny tak vraciam ešte vyššiu úroveň, ak nie tak vraciam jedno oprávnenia z aktuálnej skupiny
                    'tento algoritmus predpokladá existenciu viacerých úrovní skupín
                    If druh = eOpravnenieAgendaDruh.citanie AndAlso r.Citanie = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny Then
                        Return f(skupina.NadSkupina)

                    ElseIf druh = eOpravnenieAgendaDruh.novy AndAlso r.Novy = eOpravnenieAgendaUzivatelPZ.PodľaPrávSkupiny Then
                        Return f(skupina.NadSkupina)

                    ElseIf druh = eOpravnenieAgendaDruh.zmena AndAlso r.Zmena = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny Then
                        Return f(skupina.NadSkupina)

                    ElseIf druh = eOpravnenieAgendaDruh.vymaz AndAlso r.Vymaz = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny Then
                        Return f(skupina.NadSkupina)

                    End If

                    Return r
                End Function
            ' The search starts at the parent group, so the group's own records are not consulted
            ' here. Example: group G with parent P and grandparent R, reading Citanie: f(P) takes
            ' P's record for this Typ; if its Citanie is PodľaPrávSkupiny, f(R) runs and R's
            ' record is returned when its Citanie holds any other value; if R has no parent, the
            ' call throws.
            Return f(s.NadSkupina)

        Else
            ' Any other UzivatelBase type is rejected with the message prefix that hides the stack
            ' trace.
            Dim s As String = String.Format("Chyba - záznam oprávnenia {0} má neimplementovaný typ pre UzivatelBase: {1}", Me.Oid, Me.UzivatelBase.GetType.Name)
            Throw New Exception(GlobalDataError.VlastneErrory.NezobrazPozorNamiestoErrorAleSchovajStacktrace & s)
        End If

    End Function

    Private _typ As tOpravnenieAgendaTyp
    <ComponentModel.DXDisplayName(GetType(tOpravnenieAgenda), "FwDataRes", "Typ", "Typ")> Public Property Typ() As tOpravnenieAgendaTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As tOpravnenieAgendaTyp)
            SetPropertyValue("Typ", _typ, value)
        End Set
    End Property
    ''' <summary>
    ''' Citanie, Zmena and Vymaz default to following the group; _novy has no initializer and starts
    ''' at the default value of its enum.
    ''' </summary>
    Private _Citanie As eOpravnenieAgendaUzivatel = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny
    ''' <summary>
    ''' Only Citanie carries a database index among the four settings.
    ''' </summary>
    <ComponentModel.DXDisplayName(GetType(tOpravnenieAgenda), "FwDataRes", "Citanie", "Nastaviť Čítanie")> <ShowInGrid(InGrid.Visible)> <DevExpress.Xpo.Indexed> Public Property Citanie() As eOpravnenieAgendaUzivatel
        Get
            Return _Citanie
        End Get
        Set(ByVal value As eOpravnenieAgendaUzivatel)
            SetPropertyValue("Citanie", _Citanie, value)
        End Set
    End Property

    Private _novy As eOpravnenieAgendaUzivatelPZ
    <ComponentModel.DXDisplayName(GetType(tOpravnenieAgenda), "FwDataRes", "Novy", "Nastaviť Nový")> <ShowInGrid(InGrid.Visible)> Public Property Novy() As eOpravnenieAgendaUzivatelPZ
        Get
            Return _novy
        End Get
        Set(ByVal value As eOpravnenieAgendaUzivatelPZ)
            SetPropertyValue("Novy", _novy, value)
        End Set
    End Property

    Private _Zmena As eOpravnenieAgendaUzivatel = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny
    <ComponentModel.DXDisplayName(GetType(tOpravnenieAgenda), "FwDataRes", "Zmena", "Nastaviť Zmenu")> <ShowInGrid(InGrid.Visible)> Public Property Zmena() As eOpravnenieAgendaUzivatel
        Get
            Return _Zmena
        End Get
        Set(ByVal value As eOpravnenieAgendaUzivatel)
            SetPropertyValue("Zmena", _Zmena, value)
        End Set
    End Property

    Private _Vymaz As eOpravnenieAgendaUzivatel = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny
    <ComponentModel.DXDisplayName(GetType(tOpravnenieAgenda), "FwDataRes", "Vymaz", "Nastaviť Výmaz")> <ShowInGrid(InGrid.Visible)> Public Property Vymaz() As eOpravnenieAgendaUzivatel
        Get
            Return _Vymaz
        End Get
        Set(ByVal value As eOpravnenieAgendaUzivatel)
            SetPropertyValue("Vymaz", _Vymaz, value)
        End Set
    End Property


    ''' <summary>
    ''' Computed on each read and never stored; reading it can throw whatever SkupinovyPristup
    ''' throws.
    ''' </summary>
    <NonPersistent> <ShowInGrid(InGrid.Visible)> <ComponentModel.DXDisplayName(GetType(tOpravnenieAgenda), "FwDataRes", "AktualnyPristupCitanie", "Čítanie (aktuálne nastavenie)")> Public ReadOnly Property AktualnyPristupCitanie() As eOpravnenieAgendaUzivatel
        Get
            If Me.Citanie = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny Then
                Return Me.SkupinovyPristup(eOpravnenieAgendaDruh.citanie).Citanie
            Else
                Return Me.Citanie
            End If
        End Get
    End Property
    ''' <summary>
    ''' Same pattern as AktualnyPristupCitanie, resolving the Novy setting.
    ''' </summary>
    <NonPersistent> <ShowInGrid(InGrid.Visible)> <ComponentModel.DXDisplayName(GetType(tOpravnenieAgenda), "FwDataRes", "AktualnyPristupNovy", "Nový (aktuálne nastavenie)")> Public ReadOnly Property AktualnyPristupNovy() As eOpravnenieAgendaUzivatelPZ
        Get
            If Me.Novy = eOpravnenieAgendaUzivatelPZ.PodľaPrávSkupiny Then
                Return Me.SkupinovyPristup(eOpravnenieAgendaDruh.novy).Novy
            Else
                Return Me.Novy
            End If
        End Get
    End Property
    <NonPersistent> <ShowInGrid(InGrid.Visible)> <ComponentModel.DXDisplayName(GetType(tOpravnenieAgenda), "FwDataRes", "AktualnyPristupZmena", "Zmena (aktuálne nastavenie)")> Public ReadOnly Property AktualnyPristupZmena() As eOpravnenieAgendaUzivatel
        Get
            If Me.Zmena = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny Then
                Return Me.SkupinovyPristup(eOpravnenieAgendaDruh.zmena).Zmena
            Else
                Return Me.Zmena
            End If
        End Get
    End Property
    ''' <summary>
    ''' The Vymaz setting is resolved in the same way; the result is the stored value of whichever
    ''' record SkupinovyPristup returns.
    ''' </summary>
    <NonPersistent> <ShowInGrid(InGrid.Visible)> <ComponentModel.DXDisplayName(GetType(tOpravnenieAgenda), "FwDataRes", "AktualnyPristupVymaz", "Výmaz (aktuálne nastavenie)")> Public ReadOnly Property AktualnyPristupVymaz() As eOpravnenieAgendaUzivatel
        Get
            If Me.Vymaz = eOpravnenieAgendaUzivatel.PodľaPrávSkupiny Then
                Return Me.SkupinovyPristup(eOpravnenieAgendaDruh.vymaz).Vymaz
            Else
                Return Me.Vymaz
            End If
        End Get
    End Property


    ''' <summary>
    ''' Permission records supply an empty log text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


End Class
