' Edit form for a tDruhZariadenia record that binds its description and its technical-parameter
' template path to editor controls. The template field's button editor sends every click to one
' shared handler. Button index 0 picks an existing RTF file from the default template directory,
' index 1 opens a rich editor to create a new template, and index 2 opens the current file for
' editing. After either editor dialog closes, the field takes the editor's current save file name.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Menu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz
Public Class EditDruhZariadenia
    Inherits _frmEditDetail
    Public ReadOnly Property EditObjectDruhZariadenia() As Data.tDruhZariadenia
        Get
            Return CType(EditObject, Data.tDruhZariadenia)
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        ' Toto volanie je pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte všetok inicializačný kód po volaní metódy InitializeComponent().

    End Sub
    ''' <summary>
    ''' Only this constructor sets up bindings, because they need the EditObject supplied through
    ''' the parameters.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.new(EDP)

        ' Toto volanie je pre Windows Form Designer.
        InitializeComponent()

        ' Pridajte všetok inicializačný kód po volaní metódy InitializeComponent().
        If Not Systemove.IsDesignMode Then InitProperties() 'ak spustete form zo Startup, tak je to OK
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, Data.tDruhZariadenia.Fields.Popis.PropertyName)

        ' The final True turns on formatting for the binding between EditValue and the template
        ' property.
        BButtonEditSablonaTechParametre.DataBindings.Add(New Binding("EditValue", EditObject, Data.tDruhZariadenia.Fields.SablonaTechParam.PropertyName, True))

    End Sub

#Region "Handlers"
    Private Sub BButtonEditTlacidla(BButtonEditTlacidlo As bButtonEdit, e As ButtonPressedEventArgs)
        Dim otvorSubor = New OpenFileDialog
        'DEFAULT SABLONY
        If e.Button.Index = 0 Then

            otvorSubor.InitialDirectory = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Sablony, 1)
            otvorSubor.Filter = "RTF šablóny (*.rtf)|*.rtf"
            otvorSubor.FilterIndex = 1
            ' The process's current directory is put back after the dialog closes.
            otvorSubor.RestoreDirectory = True


            Dim dr = otvorSubor.ShowDialog()
            If dr = DialogResult.OK Then

                BButtonEditTlacidlo.EditValue = otvorSubor.FileName
            End If

            'NOVA SABLONA
        ElseIf e.Button.Index = 1 Then
            Dim RTE = New RichEditor("Nová šablóna", AplikaciaData, True, EditObject)
            RTE.SetSimpleView()
            RTE.ShowDialog()

            ' Read after ShowDialog returns, with no check of how the dialog was closed.
            BButtonEditTlacidlo.EditValue = RTE.BRichEditControl1.Options.DocumentSaveOptions.CurrentFileName

            'EDITACIA
        ElseIf e.Button.Index = 2 Then
            ' An empty field does nothing. A path that no longer exists is reported instead of
            ' opening the editor.
            If Not String.IsNullOrEmpty(BButtonEditTlacidlo.Text) Then
                If My.Computer.FileSystem.FileExists(BButtonEditTlacidlo.EditValue.ToString) Then
                    Dim RTE = New RichEditor(BButtonEditTlacidlo.EditValue.ToString, AplikaciaData, False, EditObject)
                    RTE.SetSimpleView()
                    RTE.ShowDialog()

                    BButtonEditTlacidlo.EditValue = RTE.BRichEditControl1.Options.DocumentSaveOptions.CurrentFileName
                Else
                    Info.Zakaz(String.Format(MLString.ml_string(2207, "Súbor {0} neexistuje!"), BButtonEditTlacidlo.EditValue))
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Passes this field as the target, so the shared handler writes the chosen path back into it.
    ''' </summary>
    Private Sub BButtonEditSablonaTechParametre_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSablonaTechParametre.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaTechParametre, e)
    End Sub


#End Region
End Class
End Namespace
