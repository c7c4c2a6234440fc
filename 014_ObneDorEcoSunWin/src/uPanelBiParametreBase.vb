' Stores an edit form and exposes it and its edit object so that subclasses can bind controls in
' an overridden Binduj.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class uPanelBiParametreBase

    Private _FormBi As EditBiPrehlad

    Public ReadOnly Property FormBI As EditBiPrehlad
        Get
            Return _FormBi
        End Get
    End Property

    Public ReadOnly Property EditObjectBiPrehlad As tBiPrehlad
        Get
            Return FormBI.EditObject
        End Get
    End Property

    ''' <summary>
    ''' Call this before EditObjectBiPrehlad is read, because that property fails while _FormBi is
    ''' Nothing. Binduj sees the stored form, and change mode then makes the whole layout read-only.
    ''' </summary>
    Public Sub Inicializacia(pForm As EditBiPrehlad)
        _FormBi = pForm
        Binduj()
        If FormBI.EditMod = ObneDor.Fw.Win.EditMod.EDM_Change Then
            BLayoutControlMain.OptionsView.IsReadOnly = DevExpress.Utils.DefaultBoolean.True
        End If
    End Sub


    Public Overridable Sub Binduj()
    End Sub
End Class
