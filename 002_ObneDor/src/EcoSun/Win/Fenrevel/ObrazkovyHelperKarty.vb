' Keeps the shared picture name on the right record and shows it in the picture panel, based on
' the configured object type. A card group record holds its own picture. Cards, catalogs and the
' other item types go through their catalog, so every card of one catalog shares one picture.
' Writing and clearing a picture commits the record's session only when the helper is not working
' from an edit window. Display takes either the edited object or the grid's focused row and passes
' its number or group, its name and its picture to the panel.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Sk
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Objekt pre obrázkový helper kariet 
''' </summary>
Public Class ObrazkovyHelperKarty
    Inherits FwObrazkovyHelper

    ''' <summary>
    ''' Konštruktor objektu
    ''' </summary>
    Public Sub New(aplikaciaWin As AplikaciaWin, ParentPanel As uPanelGrid, xPObjectObneDor As XPObjectObneDor, lJeZEditOkna As Boolean, ltypobjektu As Type)
        ' typobjektu, JeZEditOkna, ParentPanel and PanelObrazkov used below are inherited, so the
        ' constructor only hands its arguments to the base.
        MyBase.New(aplikaciaWin, ParentPanel, xPObjectObneDor, lJeZEditOkna, ltypobjektu)

    End Sub

    ''' <summary>
    ''' Adds nothing to the base behaviour.
    ''' </summary>
    Public Overrides Sub ZapniVypniObrazky(zapni As Boolean)
        MyBase.ZapniVypniObrazky(zapni)
    End Sub

    ''' <summary>
    ''' Metóda nastaví obrázok pre karty resp katalog, pritom sa musí pozrieť či sa pozerá na zoznam kariet 
    ''' alebo katalógov a podla toho vyber objekt v ktorom nastaví spolocný obrázok
    ''' </summary>
    ''' <param name="leditObject">Objekt v ktorom chceme nastavit</param>
    Public Overrides Sub ZapisUniNameObrazku(leditObject As XPObjectObneDor, luniveresName As String)
        If leditObject IsNot Nothing Then
            ' The branch follows the configured type, not leditObject's runtime type, so the
            ' implicit casts below expect the object to be of that type.
            If typobjektu = GetType(tKartaSkupina) Then
                Dim karta As tKartaSkupina = leditObject
                karta.SpolocnyObrazok = luniveresName
            Else
                Dim katalog As tKatalog = Nothing
                ' For a card the name is written to its catalog, so it changes the picture for
                ' every card in that catalog.
                If typobjektu = GetType(tKarta) Then
                    Dim karta As tKarta = leditObject
                    katalog = karta.Katalog
                    katalog.SpolocnyObrazok = luniveresName
                ElseIf typobjektu = GetType(tKatalog) Then
                    katalog = leditObject
                    katalog.SpolocnyObrazok = luniveresName
                End If
            End If


            ' Outside an edit window nobody else saves, so the change is committed at once; types
            ' with no branch still reach this commit.
            If JeZEditOkna = False Then
                Dim uow As UnitOfWorkSun = leditObject.Session
                uow.CommitChanges()
            End If
        End If
    End Sub

    Public Overrides Sub ZobrazObrazkyVOkne()
        MyBase.ZobrazObrazkyVOkne()

        ' Without a picture panel there is nothing to fill.
        If PanelObrazkov IsNot Nothing Then
            Dim objekt As Object = Nothing

            'pokial je to otvoreny objekt 
            If JeZEditOkna = True Then
                objekt = XpObjectEdit
            Else
                ' In a list, the object comes from the grid's focused row.
                objekt = ParentPanel.GetRowPodlaTypu(ParentPanel.GridView.FocusedRowHandle)
            End If

            If objekt IsNot Nothing Then
                If typobjektu = GetType(tKartaSkupina) Then
                    Dim karta As tKartaSkupina = objekt
                    PanelObrazkov.ZobrazObrazkyVOkne(karta.Skupina, karta.Nazov, karta.SpolocnyObrazok, objekt)
                Else
                    'pokial je dany objekt vyplneny tak 
                    Dim Katalog As tKatalog = Nothing

                    'karta 
                    If typobjektu = GetType(tKarta) Then
                        Dim karta As tKarta = objekt
                        Katalog = karta.Katalog
                        'katalog 
                    ElseIf typobjektu = GetType(tKatalog) Then
                        Katalog = objekt
                        'FS 
                    ElseIf typobjektu = GetType(tPolFS) Then
                        Dim pol As tPolFS = objekt
                        Katalog = pol.Katalog
                        ' For this item the panel receives the catalog itself instead of the item.
                        objekt = Katalog

                        'generovanie objednavok skladova evidencia 
                    ElseIf typobjektu = GetType(tGenerovanieObjednavokZasobyPolozka) Then
                        Dim pol As tGenerovanieObjednavokZasobyPolozka = objekt
                        ' This item reaches its catalog through its card.
                        Katalog = pol.Karta.Katalog
                    End If

                    ' Types not handled above leave Katalog as Nothing, so the panel is not
                    ' updated.
                    If Katalog IsNot Nothing Then
                        PanelObrazkov.ZobrazObrazkyVOkne(Katalog.Cislo, Katalog.Nazov, Katalog.SpolocnyObrazok, objekt)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Metóda vymaže spoločný obrázok
    ''' </summary>
    Public Overrides Sub VymazSpolocnyObrazok(lEditObject As XPObjectObneDor, nazov As String)
        MyBase.VymazSpolocnyObrazok(lEditObject, nazov)

        If lEditObject IsNot Nothing Then
            ' Unlike ZapisUniNameObrazku, this method picks the branch by the object's runtime
            ' type, and an empty string marks "no picture".
            If TypeOf (lEditObject) Is tKartaSkupina Then
                CType(lEditObject, tKartaSkupina).SpolocnyObrazok = ""
            ElseIf TypeOf (lEditObject) Is tKarta Then
                CType(lEditObject, tKarta).Katalog.SpolocnyObrazok = ""
            ElseIf TypeOf (lEditObject) Is tKatalog Then
                CType(lEditObject, tKatalog).SpolocnyObrazok = ""
            End If

            ' Same rule as when writing: commit only when not inside an edit window.
            If JeZEditOkna = False Then
                Dim uow As UnitOfWorkSun = lEditObject.Session
                uow.CommitChanges()

            End If
        End If
    End Sub
End Class
End Namespace
