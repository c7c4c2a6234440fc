' Records one mail event linked to a KomunikacneCislo through the "Mail-Historia" association. It
' stores the date, subject, folder, an attached Priloha, who added the record and from which
' computer. Firma, Prevadzka and Osoba are read-only pass-throughs to the linked KomunikacneCislo,
' and LogString joins its Cislo with the subject.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
Public Class HistoriaMailov
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <ShowInGrid(GlobalData.InGrid.Visible), Association("Mail-Historia")> Public Mail As KomunikacneCislo
    <ShowInGrid(), DisplayName("Dátum")> Public Datum As DateTime
    <DisplayName("Predmet"), ShowInGrid()> Public Predmet As String
    <ShowInGrid(), DisplayName("Zložka")> Public Zlozka As String
    <ShowInGrid(GlobalData.InGrid.Hidden)> Public MailMsg As Priloha
    <ShowInGrid(GlobalData.InGrid.Hidden)> Public Pridane As DateTime
    <ShowInGrid(GlobalData.InGrid.Hidden)> Public Pridal As Global.BelreZo.ObneDor.System.Uzivatel
    <ShowInGrid()> Public OutlookUzivatel As String
    <ShowInGrid()> Public Pocitac As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    <ShowInGrid(GlobalData.InGrid.Hidden)> Public ReadOnly Property Firma As Organizacia
        Get
            ' Returns Nothing when no KomunikacneCislo is linked, instead of reading through the
            ' reference.
            If Mail Is Nothing Then
                Return Nothing
            Else
                Return Mail.Organizacia
            End If
        End Get
    End Property

    <ShowInGrid(GlobalData.InGrid.Hidden)> Public ReadOnly Property Prevadzka As Prevadzka
        Get
            Return Mail.Prevadzka
        End Get
    End Property

    <ShowInGrid(GlobalData.InGrid.Hidden)> Public ReadOnly Property Osoba As Osoba
        Get
            Return Mail.Osoba
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' For example, Cislo "123" and Predmet "X" give "123, X".
            Return Mail.Cislo & ", " & Predmet
        End Get
    End Property

    Friend Sub SetTypCisla(ByVal typ As TypCisla)
        typ = typ
    End Sub
End Class
End Namespace
