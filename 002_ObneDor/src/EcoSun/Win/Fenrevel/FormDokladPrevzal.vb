' Lets the user edit the handover details of a document object, such as who received it, the date,
' the vehicle plate, the weight and the note. The editors are bound straight to the object's
' properties, so each edit changes the object at once. The constructor takes a snapshot of those
' members after binding. Save only closes with OK and leaves the edits on the object. Cancel
' writes the snapshot back through SetMemberValue.
Namespace EcoSun.Win.Fenrevel
Public Class FormDokladPrevzal
    Private lDoklad As EcoSun.Data.tDoklad = Nothing
    Private povodneHodnoty As New Dictionary(Of String, Object)


    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal pDoklad As EcoSun.Data.tDokladFS)
        MyBase.New(lAplikaciaWin)

        Me.lDoklad = pDoklad

        InitializeComponent()

        BindComponents()

        ' The snapshot must be taken before the user can edit. Its keys are the member names that
        ' VratPovodneHodnoty later writes back.
        ZapamatajPovodneHotnoty()
    End Sub

#Region "Vlastne"
    Private Sub BindComponents()
        ' The user list is read through the document's own unit of work, so the chosen user
        ' belongs to the same session as lDoklad.
        Fw.Win.SpolFun.BindXpoLookup(Me.EditVyskladnil, "CeleMeno", New Fw.Data.XPCollectionSun(lDoklad.Uow, GetType(Fw.Data.tUzivatel)), "Skladnik!", {"LoginMeno", "CeleMeno"}, lDoklad, 0)

        Me.TextEditPrevzal.DataBindings.Add(New Binding("EditValue", Me.lDoklad, "Prevzal", True))
        Me.DatePrevzatie.DataBindings.Add(New Binding("EditValue", Me.lDoklad, "DatumPrevzatia", True))
        Me.EditPreukaz.DataBindings.Add(New Binding("EditValue", Me.lDoklad, "Preukaz", True))
        Me.TextEditSPZ.DataBindings.Add(New Binding("EditValue", Me.lDoklad, "SPZ", True))
        Me.EditHmotnost.DataBindings.Add(New Binding("EditValue", Me.lDoklad, "Hmotnost", True))
        Me.EditPrepravky.DataBindings.Add(New Binding("EditValue", Me.lDoklad, "Prepravky", True))
        Me.EditPoznamka.DataBindings.Add(New Binding("EditValue", Me.lDoklad, "Poznamka2", True))
    End Sub

    Private Sub ButtonUlozit_Click(sender As Object, e As EventArgs) Handles ButtonUlozit.Click
        ' Nothing is persisted here. The bound edits are already on lDoklad, and the caller
        ' decides what to do with them.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonZrusit_Click(sender As Object, e As EventArgs) Handles ButtonZrusit.Click
        VratPovodneHodnoty()

        ' DialogResult is left unset, so a modal caller gets Cancel after the values are restored.
        Me.Close()
    End Sub

    Private Sub ZapamatajPovodneHotnoty()
        Me.povodneHodnoty = VratNaplnenySlovnik()
    End Sub
    Private Function VratNaplnenySlovnik() As Dictionary(Of String, Object)
        Dim pomSlovnik As New Dictionary(Of String, Object)

        ' CType of Nothing gives Date.MinValue for dates and 0 for decimals, so an empty member is
        ' stored and later restored as those values.
        pomSlovnik.Add("Skladnik", DirectCast(lDoklad.GetMemberValue("Skladnik"), Fw.Data.tUzivatel))
        pomSlovnik.Add("Prevzal", CType(lDoklad.GetMemberValue("Prevzal"), String))
        pomSlovnik.Add("DatumPrevzatia", CType(lDoklad.GetMemberValue("DatumPrevzatia"), Date))
        pomSlovnik.Add("Preukaz", CType(lDoklad.GetMemberValue("Preukaz"), String))
        pomSlovnik.Add("SPZ", CType(lDoklad.GetMemberValue("SPZ"), String))
        pomSlovnik.Add("Hmotnost", CType(lDoklad.GetMemberValue("Hmotnost"), Decimal))
        pomSlovnik.Add("Prepravky", CType(lDoklad.GetMemberValue("Prepravky"), String))
        pomSlovnik.Add("Poznamka2", CType(lDoklad.GetMemberValue("Poznamka2"), String))

        Return pomSlovnik
    End Function
    Private Sub VratPovodneHodnoty()
        For Each kvPair As KeyValuePair(Of String, Object) In povodneHodnoty
            ' Keys must match member names exactly, since each one is written back by name.
            lDoklad.SetMemberValue(kvPair.Key, kvPair.Value)
        Next
    End Sub
#End Region
End Class
End Namespace
