Imports System.Web.UI
Imports ObneDor.Fw.Base
Imports DevExpress.Web.ASPxMenu

Namespace EcoSun.Web
Public Class ucEditMenuControl
    Inherits System.Web.UI.UserControl

    Private Sub Page_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        editFormMenu.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(editFormMenu)
        'Riesenie situacie toho, ze nemozeme save alebo delete zaznam v modeli
        'Napr. fakticky podklad nesmieme maznut, ked uz obsahuje fakticke polozky
        ' fakticka polozka nesmie byt zmazana, ked je na sklade pohyb z nej vygenerovany
        'V Modeli si dame vlastnosti:
        Dim NesmiemSave As Boolean
        Dim NesmiemDelete As Boolean
        ' Parent is late-bound. It must expose editcontrol.EditObject with NemozemRobitSave and
        ' NemozemrobitDelete, or this fails at run time.
        Dim Rodic As Object = Me.Parent
        NesmiemSave = CType(Rodic.editcontrol.EditObject.NemozemRobitSave, Boolean)
        ' Items are only ever disabled here, never re-enabled, so the enabled state otherwise
        ' comes from the markup.
        If NesmiemSave = True Then
            ' IndexOfName gives -1 when no item has that name, and indexing with it throws.
            editFormMenu.Items(editFormMenu.Items.IndexOfName("miSave")).Enabled = False
            ' The disabled image is set too, so the icon looks greyed out.
            editFormMenu.Items(editFormMenu.Items.IndexOfName("miSave")).Image.UrlDisabled = "~/Images/Action_Save_disabled.png"
        End If
        NesmiemDelete = CType(Rodic.editcontrol.EditObject.NemozemrobitDelete, Boolean)
        If NesmiemDelete Then
            editFormMenu.Items(editFormMenu.Items.IndexOfName("miDelete")).Enabled = False
            editFormMenu.Items(editFormMenu.Items.IndexOfName("miDelete")).Image.UrlDisabled = "~/Images/vymaz_disabled.png"
        End If

    End Sub
End Class
End Namespace
