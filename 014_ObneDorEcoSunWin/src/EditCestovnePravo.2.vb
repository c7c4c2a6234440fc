' Fills the edited object from a chosen source and opens a linked edit window. A click handler
' copies start place, end place, kilometre count and aSpet into EditObject, either from a
' tCestovnePravo carried in the sender's Tag or from an XpView1 row picked by an index in the Tag.
' A nested class holds fuel price and car id for XML serialization.
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports System.Windows.Forms

Partial Public Class EditCestovnePravo
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub OnItemClick(sender As Object, e As EventArgs)
        ' The late-bound Tag holds either a tCestovnePravo or a row index.
        Dim site = sender.tag
        If TypeOf (site) Is tCestovnePravo Then
            Dim i As tCestovnePravo = CType(site, tCestovnePravo)
            If (Not IsNothing(i.PrikazZaciatokMiesto)) Then
                ' Cities are reloaded by Oid through EditUnitOfWork, so the assigned tMesto
                ' belongs to the same unit of work as EditObject.
                EditObject.SetMemberValue("PrikazZaciatokMiesto", EditUnitOfWork.GetObjectByKey(GetType(tMesto), i.PrikazZaciatokMiesto.Oid))

            End If
            If (Not IsNothing(i.PrikazKoniecMiesto)) Then
                EditObject.SetMemberValue("PrikazKoniecMiesto", EditUnitOfWork.GetObjectByKey(GetType(tMesto), i.PrikazKoniecMiesto.Oid))

            End If
            EditObject.SetMemberValue("PocetKm", i.PocetKm)
            EditObject.SetMemberValue("aSpet", i.aSpet)
        Else
            ' Tag text must parse as an integer: "3" selects XpView1 row 3, and non-numeric text
            ' makes CInt throw.
            Dim i As Integer = CInt(site.ToString)
            Dim row As ViewRecord = XpView1.Item(i)
            ' Each column is copied only when present, so an empty column leaves the edited
            ' member's current value.
            If (Not IsNothing(row("ZmestaOid"))) Then
                EditObject.SetMemberValue("PrikazZaciatokMiesto", EditUnitOfWork.GetObjectByKey(GetType(tMesto), DirectCast(row("ZmestaOid"), Guid)))

            End If
            If (Not IsNothing(row("DoMestaOid"))) Then
                EditObject.SetMemberValue("PrikazKoniecMiesto", EditUnitOfWork.GetObjectByKey(GetType(tMesto), DirectCast(row("DoMestaOid"), Guid)))

            End If
            If (Not IsNothing(row("PocetKm"))) Then
                EditObject.SetMemberValue("PocetKm", DirectCast(row("PocetKm"), Decimal))

            End If
            If (Not IsNothing(row("Aspet"))) Then
                EditObject.SetMemberValue("aSpet", DirectCast(row("Aspet"), Boolean))
            End If
        End If

    End Sub

    Private Sub BLinkLabelUloha_LinkClicked(sender As Object, e As Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabelUloha.LinkClicked
        ' Opens an EditUloha window on the task linked to editPravo.
        AplikaciaWin.MainForm.SpustEditOknoEditObj(editPravo.UlohaVezba, GetType(EditUloha), AplikaciaWin, oPomocnyObjekt)
    End Sub


    ''' <summary>
    ''' Fixes the XML root name and namespace so saved settings read back under the same element.
    ''' </summary>
    <System.Xml.Serialization.XmlRootAttribute("NastavenieCestovnehoPravo", [Namespace]:="http://www.obnedor.sk", IsNullable:=False)>
    Public Class NastavenieCestovnehoPravo

        Public CenaPaliva As Decimal

        Public OidAuta As String

    End Class

End Class
