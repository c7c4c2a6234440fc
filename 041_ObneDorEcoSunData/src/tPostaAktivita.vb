' Records one activity on a mail item, with its date, creator, responsible user, status, comment
' and optional completion deadline, linked to a tPosta through the "Posta-Aktivita" association.
' After each save, unless application logic is switched off, it calls DajMaxAktivituPosty on the
' linked mail item, passing that item and True.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw

<Aplikacia(eAplikaciaTyp.EcoSunAdmin), NazovTabulky("Pošta - aktivita", "Pošta - aktivity")>
Public Class tPostaAktivita
    Inherits XpoEcoSun

    <NonPersistent()>
    Public Shared EditForm As System.Type
    <NonPersistent()>
    Public Shared GridForm As System.Type


    <ShowInGrid()>
    <DXDisplayName(GetType(tPostaAktivita), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As DateTime

    <DXDisplayName(GetType(tPostaAktivita), "EcoSunDataRes", "Vytvoril", "Vytvoril")>
    Public Property Vytvoril As tUzivatel

    <DXDisplayName(GetType(tPostaAktivita), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    Public Property Zodpovedny As tUzivatel

    <DXDisplayName(GetType(tPostaAktivita), "EcoSunDataRes", "Stav", "Stav")>
    Public Property Stav As tStavPosty

    <DXDisplayName(GetType(tPostaAktivita), "EcoSunDataRes", "Komentar", "Komentár")>
    Public Property Komentar As String

    ' r5c: deadline of the activity (the SelneRix activity window, 014 frmEditPostaAktivita, edits it).
    <DXDisplayName(GetType(tPostaAktivita), "EcoSunDataRes", "TerminDokonceniaDo", "Termín dokončenia do")>
    Public Property TerminDokonceniaDo As DateTime?


    ''' <summary>
    ''' This is the reference end of the "Posta-Aktivita" association, so setting it adds the
    ''' activity to that mail item's activity collection.
    ''' </summary>
    <Association("Posta-Aktivita", GetType(tPosta))>
    <DXDisplayName(GetType(tPostaAktivita), "EcoSunDataRes", "Posta", "Pošta")>
    Public Property Posta As tPosta

    <DXDisplayName(GetType(tPostaAktivita), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Logs the comment, which can be Nothing since it is optional.
            Return Me.Komentar
        End Get
    End Property

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Protected Overrides Sub OnDeleting()
        ' Both branches end in the base deletion handler, whether or not a mail item is linked.
        If Me.Posta Is Nothing Then
            MyBase.OnDeleting()
            Exit Sub
        End If
        MyBase.OnDeleting()
    End Sub

    Protected Overrides Sub OnSaved()
        ' The base handler runs first, so the follow-up below sees the activity already saved.
        MyBase.OnSaved()
        ' With application logic switched off, nothing runs beyond the base handler.
        If AplikacnaLogikaVypnuta Then Exit Sub

        ' Posta is dereferenced here, so while application logic is on, an activity must have a
        ' mail item set before it is saved.
        Dim l As tPostaAktivita = Me.Posta.DajMaxAktivituPosty(Me.Posta, True)

    End Sub
End Class
