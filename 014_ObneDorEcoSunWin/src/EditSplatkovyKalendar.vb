''' <summary>
''' Edit form for a Data.tSplatkovyKalendar record that binds three of its fields to input controls
''' and, after each save, calls VybavSplatkovyKalendar on the parent Data.tSaldo.
''' </summary>
Public Class EditSplatkovyKalendar
    Private _EditSaldo As Data.tSaldo

    Public Sub New(ByVal lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        inicializuj()
    End Sub

    Public ReadOnly Property dwp() As Data.tSplatkovyKalendar
        Get
            Return Me.EditObject
        End Get

    End Property

    Public ReadOnly Property EditSaldo() As Data.tSaldo
        Get
            Return Me.ParentObject
        End Get
    End Property

    Private Sub inicializuj()
        ' Binding is skipped in the designer.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        Me.BindXpoTextEdit(Me.BCalcEditPorCislo, NameOf(Data.tSplatkovyKalendar.PorCisSplatky))
        Me.BindXpoTextEdit(Me.BDateEditDatum, NameOf(Data.tSplatkovyKalendar.Datum))
        Me.BindXpoTextEdit(Me.BCalcEditCiastka, NameOf(Data.tSplatkovyKalendar.Ciastka))
    End Sub

    Private Sub EditSplatkovyKalendar_AfterSave() Handles Me.AfterSave
        ' Without a parent object, the save finishes without calling VybavSplatkovyKalendar.
        If Not (Me.EditSaldo Is Nothing) Then
            Me.EditSaldo.VybavSplatkovyKalendar()
        End If
    End Sub
End Class
