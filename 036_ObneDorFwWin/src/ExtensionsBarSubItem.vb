Option Strict On
Option Explicit On

Imports DevExpress.XtraBars

Public Module ExtensionsBarSubItem
    ''' <summary>
    ''' Otvorí menu kliknutého <see cref="BarSubItem"/>
    ''' </summary>
    ''' <param name="menuItem">Rozbaľovacie tlačidločko na otvorenie menu</param>
    ''' <param name="focusMenuItem">Menu na ktoré treba presunúť focus</param>
    ''' <remarks>Vhodné na prípad kedy treba otvoriť menu kvôli výberu užívateľa kliknutím na tlačidločko. Napr. menu s možnosťou exportov.</remarks>
    <Runtime.CompilerServices.Extension>
    Public Sub OpenMenu(ByVal menuItem As BarSubItem, Optional ByVal focusMenuItem As BarItem = Nothing)

        Dim linkMenuItem As BarItemLink
        ' One link is used as is; otherwise the first link placed on a bar is taken, and First
        ' throws when no link has a bar, also with zero links.
        If menuItem.Links.Count = 1 Then
            linkMenuItem = menuItem.Links(0)
        Else
            linkMenuItem = menuItem.Links _
                .First(Function(item) item.Bar IsNot Nothing)
        End If

        ' otvoriť menu tlačidla kvôli výberu užívateľa
        CType(linkMenuItem, BarSubItemLink).OpenMenu()

        Dim linkFocustMenuItem As BarItemLink
        If focusMenuItem Is Nothing Then
            ' The default target is the first entry of the opened menu; an item that is not a
            ' container gives Nothing.
            linkFocustMenuItem =
                TryCast(linkMenuItem.Item, BarCustomContainerItem)?.ItemLinks(0)
        Else
            linkFocustMenuItem = focusMenuItem.Links(0)
        End If

        ' The menu stays open and focus is left unchanged.
        If linkFocustMenuItem Is Nothing Then Return

        linkFocustMenuItem.Focus()

    End Sub
End Module
