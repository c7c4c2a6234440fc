' Warns when the partner on the edited shop document still has open orders, listing their numbers,
' and queues keystrokes if the user declines to continue.
Option Compare Text

Imports ObneDor.SelneRix.Win.Pu
Imports DevExpress.Map
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditDoklad
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub SkontrolujNevybaveneDokladyOrganizacie()
        Dim eShopDoklad = CType(led, tDokladFenrevelShop)
        If eShopDoklad?.Organizacia Is Nothing Then
            Exit Sub
        End If

        ' The check runs only with the Roofing setting on, for tDokladVE documents whose DL flag
        ' is set.
        If Not (ADE.SpolocneAppDataSelneRix.Roofing AndAlso TypeOf EditDokladFS Is tDokladVE AndAlso EditDokladFS.DL) Then Exit Sub
        ' Orders count as open unless Vybavena is "V" or "+"; the query is deferred, so Count and
        ' String.Join each run it.
        Dim cislaObj = (From obj In New XPQuery(Of tDokladODPFV)(EditUnitOfWork)
                        Where obj.OBJ AndAlso
                            obj.Organizacia Is CType(EditDokladFS, tDokladFenrevelShop).Organizacia AndAlso
                            obj.Vybavena <> "V" AndAlso obj.Vybavena <> "+"
                        Select obj.CisloOBJ)

        If cislaObj Is Nothing Then Return
        If cislaObj.Count = 0 Then Return
        If Not Fw.Win.Info.Yn($"Partner {CType(CType(EditDokladFS, tDokladFenrevelShop).Organizacia, tOrganizaciaBase).Nazov} má otvorenú objednávku čislo: {String.Join(", ", cislaObj)}. Pokračovať?") Then
            ' On a No answer, Esc, Left and Ctrl+Enter are queued in that order.
            SendKeys.Send("{ESC}")
            SendKeys.Send("{LEFT}")
            SendKeys.Send("^{ENTER}")
        End If
    End Sub
End Class
End Namespace
