' Edit form for a device category: the parameterized constructor binds the number and name editors
' and a template checked combo box to the edited object's fields, then pre-checks templates from
' its semicolon-separated list.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class EditKategoriaZariadenia
    Inherits _frmEditDetail

#Region " Deklaracie"
    Private ReadOnly Property EditObjektKategoriaZariadenia As tKategoriaZariadenia
        Get
            Return CType(Me.EditObject, tKategoriaZariadenia)
        End Get
    End Property
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Konštruktor parametrický
    ''' </summary>
    ''' <param name="EDP">Parametre oknaEditDetail</param>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Skipped in design mode so the designer never runs the bindings.
        If Systemove.IsDesignMode Then Exit Sub
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(bTextEditCislo, tKategoriaZariadenia.Fields.Cislo.PropertyName)
        BindXpoTextEdit(bTextEditNazov, tKategoriaZariadenia.Fields.Nazov.PropertyName)
        BindCheckedComboBox(BCheckedComboBoxEditSablony, Nothing, Nothing, Nothing, tKategoriaZariadenia.Fields.SablonyWebProtokolov.PropertyName)
        ' A Nothing template string yields Nothing defaults; for example "A; B" gives items "A"
        ' and "B" after trimming.
        Me.BCheckedComboBoxEditSablony.DefaultneZakliknute = Me.EditObjektKategoriaZariadenia.SablonyWebProtokolov?.Split(";"c)?.Select(Function(s) s.Trim).ToList()
    End Sub

End Class
