' Edits the last and next training dates of a tDruhSkoleniaOsoba record and shows a header label
' naming its repeat training and training type. On load, the label is filled and both date editors
' are bound to the record's date properties. When the form is built with EditDetailParametre, the
' next and previous buttons are wired to rebuild the label. Those handlers are detached again when
' the form closes.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class EditDruhSkoleniaOsoba
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this overload attaches the navigation handlers, so a form made with the parameterless
    ''' constructor never refreshes the label when the record changes.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        'Pridame aj odchytenie stlacenia copmponent-y UcStyriEditTlacitka1

        'pri stlaceni dalsi zaznam
        AddHandler UcStyriEditTlacitka1.cmdDalsi.Click, AddressOf Me.DalsiKlik
        'pri stlaceni predosly zaznam
        AddHandler UcStyriEditTlacitka1.cmdPredosly.Click, AddressOf Me.PredoslyKlik
    End Sub

    ''' <summary>
    ''' Removes exactly the two handlers added in the EditDetailParametre constructor.
    ''' </summary>
    Private Sub EditDruhSkoleniaOsoba_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        'pri stlaceni dalsi zaznam
        RemoveHandler UcStyriEditTlacitka1.cmdDalsi.Click, AddressOf Me.DalsiKlik
        'pri stlaceni predosly zaznam
        RemoveHandler UcStyriEditTlacitka1.cmdPredosly.Click, AddressOf Me.PredoslyKlik
    End Sub

    Private Sub EditDruhSkoleniaOsoba_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitProperties()
    End Sub

    Private Sub InitProperties()
        TextLayoutDatum()
        BindXpoDateEdit(BDateEditDatumPoslednehoSkolenia, tDruhSkoleniaOsoba.Fields.DatumPoslednehoSkolenia.PropertyName)
        BindXpoDateEdit(BDateEditDatumNasledujucehoSkolenia, tDruhSkoleniaOsoba.Fields.DatumNasledujucehoSkolenia.PropertyName)
    End Sub

    ''' <summary>
    ''' A name stays empty when its reference chain is Nothing. For example, a record with no
    ''' OsvedcenieOsoba but with a training type named X produces "Dátum posledného školenia pre:  -
    ''' X".
    ''' </summary>
    Private Sub TextLayoutDatum()
        'povodny text ktory bude vo formulari v textboxe
        Dim TextVO As String = String.Empty
        Dim TextDS As String = String.Empty
        'ak existuje druh prideleny osobe
        If (CType(EditObject, tDruhSkoleniaOsoba)).OsvedcenieOsoba IsNot Nothing Then
            If (CType(EditObject, tDruhSkoleniaOsoba)).OsvedcenieOsoba.OpakovaneSkolenie IsNot Nothing Then
                TextVO = (CType(EditObject, tDruhSkoleniaOsoba)).OsvedcenieOsoba.OpakovaneSkolenie.Nazov
            End If
        End If
        ' ak existuje druh skolenia
        If (CType(EditObject, tDruhSkoleniaOsoba)).DruhSkolenia IsNot Nothing Then TextDS = (CType(EditObject, tDruhSkoleniaOsoba)).DruhSkolenia.Nazov
        BLabelText.Text = "Dátum posledného školenia pre: " + TextVO + " - " + TextDS
    End Sub
    ''' <summary>
    ''' Both navigation handlers only rebuild the label from the current EditObject.
    ''' </summary>
    Private Sub PredoslyKlik(sender As Object, e As EventArgs)
        TextLayoutDatum()
    End Sub

    Private Sub DalsiKlik(sender As Object, e As EventArgs)
        TextLayoutDatum()
    End Sub

    Private Sub BDateEditDatumPoslednehoSkolenia_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumPoslednehoSkolenia.EditValueChanged
        BDateEditDatumNasledujucehoSkolenia.EditValue = Now()
    End Sub

End Class
End Namespace
