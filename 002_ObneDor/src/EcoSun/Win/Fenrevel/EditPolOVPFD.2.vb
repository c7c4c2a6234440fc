' When SpolocneAppData.Pelmevex is set and the base save succeeds, stores the typed supplier
' catalog number on the organization–catalog relation in the same unit of work.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolOVPFD
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditPol

    Public Overrides Function Save(ByVal TypSave As ObneDor.Fw.Win.SavedType) As Boolean

        'deje - pokial vola baseLevel - vola sa a uPanelKatalog
        If AplikaciaData.SpolocneAppData.Pelmevex Then
            If MyBase.Save(TypSave) Then
                If BTextEditDodKatCislo.Text.IsNotEmpty Then
                    ' Finds the relation between this document's organization and the line's
                    ' catalog item; Nothing means a new relation is created below.
                    Dim DodavatelKatalogCislo As tOrganizaciaRelacia = (From x In New XPQuery(Of tOrganizaciaRelacia)(EditUnitOfWork) Where x.Organizacia.Oid = Me.EditPolozka.DokladFenrevel.Organizacia.Oid AndAlso x.Katalog.Oid = Me.EditPolozka.Katalog.Oid).FirstOrDefault
                    If DodavatelKatalogCislo IsNot Nothing Then
                        DodavatelKatalogCislo.KatalogoveCislo = BTextEditDodKatCislo.Text
                    Else
                        DodavatelKatalogCislo = New tOrganizaciaRelacia(EditUnitOfWork) With {.Organizacia = Me.EditPolozka.DokladFenrevel.Organizacia, .Katalog = Me.EditPolozka.Katalog, .KatalogoveCislo = BTextEditDodKatCislo.Text}
                    End If
                    ' Sets the main supplier only when the item has neither its own catalog number
                    ' nor a main supplier, so an existing one is kept.
                    If EditPolozka.Katalog.KatalogoveCislo.IsEmpty AndAlso EditPolozka.Katalog.HlavnyDodavatel Is Nothing Then EditPolozka.Katalog.HlavnyDodavatel = DodavatelKatalogCislo
                End If
                Return True
            Else
                Return False
            End If
        Else
            ' Without the flag, the base result is returned and the edit box is ignored.
            Return MyBase.Save(TypSave)
        End If

    End Function

End Class
End Namespace
