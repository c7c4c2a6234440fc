' A dialog where the user picks an original and a new wage item definition from two search
' lookups, then confirms the change. On "Áno" it shows a completion notice, and either button
' closes the form.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Win.Pam
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class HromadnaZmenaOdchylok

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' One unit of work feeds both lookup collections, so both lists come from the same session.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

    Private Sub HromadnaZmenaOdchylok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Bound exactly like the new-item lookup, so both offer the same items.
        SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoPovodna, NameOf(tDefiniciaMzdovaPolozka.CelyNazov), New XPCollectionSun(Of tDefiniciaMzdovaPolozka)(uow), Nothing, New String() {"Kod", "Nazov"}, Nothing, 0, "")
        SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoNova, NameOf(tDefiniciaMzdovaPolozka.CelyNazov), New XPCollectionSun(Of tDefiniciaMzdovaPolozka)(uow), Nothing, New String() {"Kod", "Nazov"}, Nothing, 0, "")
    End Sub

    Private Sub BSimpleButtonZmen_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZmen.Click
        ' The reply is compared as text. Any reply other than "Áno", including "Nie", skips the
        ' notice, but the form still closes.
        Dim lOdpoved As String = Info.Otazka("Zmena odchýlok", "Skutočne chcete nahradiť odchýlky?", "Áno;Nie", 0)
        If lOdpoved = "Áno" Then
            Info.Oznam(New String() {"Zmena vykonaná!"})
        End If
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrus_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
        Me.Close()
    End Sub

End Class
End Namespace
