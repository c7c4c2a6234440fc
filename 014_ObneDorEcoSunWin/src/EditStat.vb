''' <summary>
''' Edit form for a tStat record: the parameterized constructor passes its parameters to the base
''' form, builds the controls, and then, only at run time, binds each input control to one tStat
''' field.
''' </summary>
Public Class EditStat

  Public Sub New()
    'Táto metóda je vyžadovaná dizajnérom.
    InitializeComponent()
  End Sub
  'Konštruktor
  Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
    MyBase.New(EDP)
    'Táto metóda je vyžadovaná dizajnérom.
    InitializeComponent()
    ' In design mode the form gets its controls but no field bindings.
    If Fw.Base.Systemove.IsDesignMode Then Exit Sub
    InitProperties()
  End Sub

  Private Sub InitProperties()
    ' Field names come from PropertyName rather than literal strings, so renaming a tStat property
    ' also changes its binding.
    MyBase.BindXpoTextEdit(BCalcEditPoradie, Data.tStat.Fields.PoradieRiadku.PropertyName)
    MyBase.BindXpoTextEdit(BTextEditKod, Data.tStat.Fields.StatKod.PropertyName)
    MyBase.BindXpoTextEdit(BTextEditSkratka2Znaky, Data.tStat.Fields.Skratka2.PropertyName)
    MyBase.BindXpoTextEdit(BTextEditSkratka3Znaky, Data.tStat.Fields.Skratka3.PropertyName)
    MyBase.BindXpoTextEdit(BTextEditNazovSK, Data.tStat.Fields.Stat.PropertyName)
    MyBase.BindXpoTextEdit(BTextEditCelyNazovSK, Data.tStat.Fields.PlnyNazov.PropertyName)
    MyBase.BindXpoTextEdit(BTextEditNazovEN, Data.tStat.Fields.StatEn.PropertyName)
    MyBase.BindXpoTextEdit(BTextEditCelyNazovEN, Data.tStat.Fields.PlnyNazovEn.PropertyName)
  End Sub

End Class
