Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

''' <summary>
''' Written from its callers (041 EcosunXmlBase, tDokladODPFV, 021 WebObchodTecDoc; 014's GridVseobecneNotifikacie lists
''' them): general notices, event records flagged as notices, one for each user the global settings name, which the
''' history of general notices shows (JeNotifikacia set, Uzivatel filled) and marks as seen (Zobrazene).
''' </summary>
Partial Public Class tUdalostZaznam

    Private _JeNotifikacia As Boolean
    <ShowInGrid(InGrid.Hidden)>
    Public Property JeNotifikacia As Boolean
        Get
            Return _JeNotifikacia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(JeNotifikacia), _JeNotifikacia, value)
        End Set
    End Property

    Private _Zobrazene As Boolean
    <ShowInGrid(InGrid.Visible)>
    Public Property Zobrazene As Boolean
        Get
            Return _Zobrazene
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Zobrazene), _Zobrazene, value)
        End Set
    End Property

    ''' <summary>
    ''' From the application data: the notices are made in a unit of work of their own, which is committed (no
    ''' one else could commit it). Returns the first notice made, Nothing when no user is named.
    ''' </summary>
    Public Shared Function VytvorAUlozNotifikaciu(pAplikaciaData As AplikaciaData, pVlastnaUow As Boolean, pTyp As eUdalostZaznamuTyp, pUdalost As eUdalostZaznamu, pTabulka As String, pSprava As String, pPouzivatelia As String) As tUdalostZaznam
        Using uow As New UnitOfWorkSun(pAplikaciaData)
            Return VytvorAUlozNotifikaciu(uow, True, pTyp, pUdalost, pTabulka, pSprava, pPouzivatelia)
        End Using
    End Function

    ''' <summary>
    ''' Makes one notice for each login in pPouzivatelia (separated by ';' or ','; unknown logins are skipped): now,
    ''' of that kind and event, for that table, with the message as its note, not yet seen. pUlozit commits the
    ''' unit of work; otherwise (the caller's unit of work) the caller commits it.
    ''' </summary>
    Public Shared Function VytvorAUlozNotifikaciu(pUow As UnitOfWorkSun, pUlozit As Boolean, pTyp As eUdalostZaznamuTyp, pUdalost As eUdalostZaznamu, pTabulka As String, pSprava As String, pPouzivatelia As String) As tUdalostZaznam
        Dim prva As tUdalostZaznam = Nothing
        For Each login As String In If(pPouzivatelia, String.Empty).Split(New Char() {";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim uzivatel As tUzivatel = pUow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno = ?", login.Trim()))
            If uzivatel Is Nothing Then Continue For
            Dim notifikacia As New tUdalostZaznam(pUow) With {
                .Datum = Now, .Uzivatel = uzivatel, .Typ = pTyp, .Udalost = pUdalost, .Tabulka = pTabulka,
                .Poznamka = pSprava, .JeNotifikacia = True, .Zobrazene = False}
            If prva Is Nothing Then prva = notifikacia
        Next
        If pUlozit Then pUow.CommitChanges()
        Return prva
    End Function
End Class
