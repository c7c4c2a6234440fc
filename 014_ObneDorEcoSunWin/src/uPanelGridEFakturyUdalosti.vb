' Backs a grid panel of e-invoice events and acts on the focused row, read through EditObjekt as a
' tEfakturaUdalost. Two buttons pass the row's XML attachment to EFakturaNahlad, one for a preview
' and one for the default editor. A third button sends the row's error texts to a web search. Each
' handler first refuses with a message when no row is focused.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base

Public Class uPanelGridEFakturyUdalosti

    Private ReadOnly Property ADE As Data.AplikaciaDataEcosun
        Get
            Return DirectCast(oAplikaciaData, Data.AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' DirectCast lets a null focused row through as Nothing, but a focused object of another type
    ''' throws InvalidCastException.
    ''' </summary>
    Private ReadOnly Property EditObjekt As Data.tEfakturaUdalost
        Get
            Return DirectCast(FocusedObject, Data.tEfakturaUdalost)
        End Get
    End Property

    Private Sub uPanelGridUdalostDokladu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Exits early in the designer; at run time the handler does nothing further.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

    End Sub

    Private Sub btnNahladEfaktury_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNahladEfaktury.ItemClick
        If EditObjekt Is Nothing Then
            Fw.Win.Info.Zakaz("Nie je označený žiadny riadok")
        ElseIf EditObjekt.PrilohaXML Is Nothing Then
            Fw.Win.Info.Zakaz("Označený riadok nemá prílohu")
        Else
            Dim r = EcoSun.Data.EFakturaNahlad.ZobrazNahladXML(ADE, EditObjekt.PrilohaXML)
            ' The second tuple item holds error text, and any non-empty text is shown as a
            ' refusal.
            If r.Item2.IsNotEmpty Then Fw.Win.Info.Zakaz(r.Item2)
        End If
    End Sub

    Private Sub btnZobrazitXml_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnZobrazitXml.ItemClick
        If EditObjekt Is Nothing Then
            Fw.Win.Info.Zakaz("Nie je označený žiadny riadok")
        ElseIf EditObjekt.PrilohaXML Is Nothing Then
            Fw.Win.Info.Zakaz("Označený riadok nemá prílohu")
        Else
            Dim r = EcoSun.Data.EFakturaNahlad.OtvorXmlVDefaultEditore(ADE, EditObjekt.PrilohaXML)
            If r.Item2.IsNotEmpty Then Fw.Win.Info.Zakaz(r.Item2)
        End If
    End Sub

    Private Sub BarButtonItemVyhladatChybu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVyhladatChybu.ItemClick
        If EditObjekt Is Nothing Then
            Fw.Win.Info.Zakaz("Nie je označený žiadny riadok")
            Exit Sub
        End If

        Dim message As String
        message = "Čo znamená chyba: " & vbCrLf & EditObjekt.ErrorMessage & vbCrLf & EditObjekt.FullError

        ' EscapeDataString encodes the whole message as one query value, so its line breaks and
        ' ampersands cannot split the query string.
        Dim searchUrl As String = "https://www.google.com/search?q=" & Uri.EscapeDataString(message) & "&udm=50"
        ' UseShellExecute must be True for the URL to open in the default browser rather than be
        ' started as an executable.
        Dim si As New ProcessStartInfo(searchUrl) With {.UseShellExecute = True}
        Process.Start(si)
    End Sub

End Class
