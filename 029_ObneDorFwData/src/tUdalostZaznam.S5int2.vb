Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

''' <summary>
''' Written from its callers (041 EcosunXmlBase.VytvorNotifikaciu and tDokladODPFV, 021 WebObchodTecDoc, 014 RunService
''' create a notification for the users of the global setting PouzivateliaPreVseobecneNotifikacie, a list of login names
''' split on ";"; 014 GridVseobecneNotifikacie lists the records with JeNotifikacia set and a user, with Zobrazene):
''' a general notification is one event record per user named in the list.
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
    ''' Creates the notification in its own unit of work; ulozit commits it.
    ''' </summary>
    Public Shared Function VytvorAUlozNotifikaciu(aplikaciaData As AplikaciaData, ulozit As Boolean, typ As eUdalostZaznamuTyp, udalost As eUdalostZaznamu,
                                                  tabulka As String, sprava As String, pouzivatelia As String) As List(Of tUdalostZaznam)
        Using uow As New UnitOfWorkSun(aplikaciaData)
            Return VytvorAUlozNotifikaciu(uow, ulozit, typ, udalost, tabulka, sprava, pouzivatelia)
        End Using
    End Function

    ''' <summary>
    ''' Creates the notification in the caller's unit of work: one record for each login name in pouzivatelia (";"
    ''' separated) that belongs to a user; ulozit commits the unit of work, otherwise the records are saved with it.
    ''' </summary>
    Public Shared Function VytvorAUlozNotifikaciu(uow As UnitOfWorkSun, ulozit As Boolean, typ As eUdalostZaznamuTyp, udalost As eUdalostZaznamu,
                                                  tabulka As String, sprava As String, pouzivatelia As String) As List(Of tUdalostZaznam)
        Dim zaznamy As New List(Of tUdalostZaznam)
        If String.IsNullOrEmpty(pouzivatelia) Then Return zaznamy
        For Each login As String In pouzivatelia.Split(";"c)
            If String.IsNullOrEmpty(login) Then Continue For
            Dim uzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse(tUzivatel.FN_LoginMeno & " = ?", login))
            If uzivatel Is Nothing Then Continue For
            Dim zaznam As New tUdalostZaznam(uow)
            zaznam.Datum = Now
            zaznam.Uzivatel = uzivatel
            zaznam.Typ = typ
            zaznam.Udalost = udalost
            zaznam.Tabulka = tabulka
            zaznam.RokZdroja = uow.AplikaciaData.ROT.AppRok.Rok
            zaznam.Poznamka = sprava
            zaznam.JeNotifikacia = True
            zaznamy.Add(zaznam)
        Next
        If ulozit Then uow.CommitChanges()
        Return zaznamy
    End Function

End Class
