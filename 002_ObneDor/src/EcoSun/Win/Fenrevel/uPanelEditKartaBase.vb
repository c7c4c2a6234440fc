' Base panel for editing a catalogue card. A host form passes itself to Inicializacia, which
' stores it, runs the overridable Binduj hook and then locks the layout for
' InternalEditACopyObjects mode. Katalog reads the form's edited object.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelEditKartaBase

    Inherits bXtraUserControl

    Private _FormKatalog As EditKatalogKarta
    Public ReadOnly Property FormKatalog() As EditKatalogKarta
        Get
            Return Me._FormKatalog
        End Get
    End Property

    Public ReadOnly Property Katalog() As tKatalog
        Get
            Dim oKatalog As tKatalog = Nothing
            ' Gives Nothing when the edited object is another type; FormKatalog must already be
            ' set by Inicializacia.
            If TypeOf (Me.FormKatalog.EditObject) Is tKatalog Then
                oKatalog = CType(Me.FormKatalog.EditObject, tKatalog)
            End If
            Return oKatalog
        End Get
    End Property

    Public Sub Inicializacia(ByVal pForm As _frmEditDetail)
        _FormKatalog = pForm
        ' Subclass binding runs before the read-only switch, with the form reference already
        ' stored.
        Me.Binduj()

        If Me.FormKatalog.EditMod = EditMod.InternalEditACopyObjects Then
            Me.BLayoutControlMain.OptionsView.IsReadOnly = DevExpress.Utils.DefaultBoolean.True
        End If
    End Sub

    Protected Overridable Sub Binduj()

    End Sub

    Private Sub uPanelEditKartaBase_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Drops the host form reference when the panel is disposed.
        Me._FormKatalog = Nothing
    End Sub
End Class
End Namespace
