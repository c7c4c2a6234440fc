' Checked combo editor for XPO business objects that, besides its drop-down, offers an ellipsis
' button and F3 to open a selection form. When the control is created it adds the ellipsis button,
' gives it a tooltip and hides it if VypniTriBodkyTlacitka is set. OtvorVyber reads the object
' class and criteria from the XPBaseCollection bound as DataSource. It then opens either the
' class's own grid form, found through a static GridForm field, or a generic frmVyberZGridu, and
' appends the chosen object's Oid to the comma-separated EditValue. The properties that read
' AplikaciaData, AplikaciaWin and the helper object require the control to sit on a bXtraForm.
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Text
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Je to pre Xpo -- ich objekty 
''' </summary>
''' <remarks></remarks>
<System.Drawing.ToolboxBitmapAttribute(GetType(CheckedComboBoxEdit)), System.ComponentModel.ToolboxItemAttribute(True)>
Public Class bCheckedComboBoxEditXpc
    Inherits bCheckedComboBoxEdit

    ''' <summary>
    ''' Tlačidlo s tromi bodkami na otvorenie výberu
    ''' </summary>
    ''' <remarks></remarks>
    Public EllipsisButton As New EditorButton
    ''' <summary>
    ''' Vypína 3 bodkové tlačidlo
    ''' </summary>
    ''' <remarks></remarks>
    Public Property VypniTriBodkyTlacitka As Boolean = False
    ''' <summary>
    ''' dočasne 
    ''' </summary>
    ''' <remarks></remarks>
    Public PomocnyObjekt As Object

    ''' <summary>
    ''' DirectCast requires a bXtraForm ancestor. Another form type raises InvalidCastException, and
    ''' with no form at all FindForm gives Nothing, so the member access fails.
    ''' </summary>
    Public ReadOnly Property EditAplikaciaData As AplikaciaData
        Get
            Return DirectCast(Me.FindForm, bXtraForm).AplikaciaData
        End Get
    End Property

    Public ReadOnly Property EditAplikaciaWin As AplikaciaWin
        Get
            Return DirectCast(Me.FindForm, bXtraForm).AplikaciaWin
        End Get
    End Property

    Public ReadOnly Property EditPomocnyObject As Object
        Get
            Return DirectCast(Me.FindForm, bXtraForm).oPomocnyObjekt
        End Get
    End Property

    ''' <summary>
    ''' Ak úplne na začiatku formy pri inicializácii formy nastavíte toto na True --- tak nemôžem meniť hodnotu, a teda ani uložiť
    ''' je to možné len vtedy ak neviem vopred plniť tento Editor dátami.
    ''' Môžem iba prezerať 
    ''' </summary>
    ''' <remarks></remarks>
    Public Property DajLenPrezeranie As Boolean

    ''' <summary>
    ''' Aktuálny objekt 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <System.ComponentModel.BindableAttribute(True)>
    Public Property EditValueObject() As XPObjectObneDor
        Get
            Return _editValueObject
        End Get
        Set(ByVal value As XPObjectObneDor)
            ' Values assigned in the designer are ignored, so the object is held only at run time.
            If Not Systemove.IsDesignMode Then _editValueObject = value
        End Set
    End Property
    Private _editValueObject As XPObjectObneDor


    Sub New()

        ' Every editor button raises this event, but BLookUp_Vyber_Click reacts only to the
        ' ellipsis kind.
        AddHandler Me.Properties.ButtonClick, AddressOf BLookUp_Vyber_Click

    End Sub
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        Me.ToolTip = Nothing
        If Systemove.IsDesignMode Then Return
        ' The loop below finds the ellipsis by the "..." tag that AddButons sets, not by
        ' reference.
        Me.AddButons()

        Dim tnl As IEnumerator = Me.Properties.Buttons.GetEnumerator
        While (tnl.MoveNext)
            Dim tnf As EditorButton = CType(tnl.Current, EditorButton)
            If Not tnf.Tag Is Nothing AndAlso tnf.Tag.Equals("...") Then
                tnf.ToolTip = My.Resources.Číselník_F3
                ' Hiding the button keeps it in the collection; F3 is blocked separately in
                ' BLookUp_KeyUp.
                If Me.VypniTriBodkyTlacitka = True Then
                    tnf.Visible = False
                End If
            End If

        End While
        SpolFun.SetReadonlyColors(Me, False)
    End Sub
    ''' <summary>
    ''' Pri prvom ukázaní pridá buttony 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddButons()
        If Systemove.IsDesignMode Then Exit Sub

        'tri bodky
        With Me.EllipsisButton
            .Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
            .Tag = "..."
            .Visible = True
            .Enabled = True
        End With
        Me.Properties.Buttons.Add(EllipsisButton)
    End Sub
    Public Sub BLookUp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F3 AndAlso Not Me.VypniTriBodkyTlacitka Then

            OtvorVyber(sender)

        End If
    End Sub
    ''' <summary>
    ''' Keď užívateľ klikne na tlačidlo s tromi bodkami
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overridable Sub BLookUp_Vyber_Click(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            OtvorVyber(sender)
        End If
    End Sub
    ''' <summary>
    ''' Otvorí Selektor 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    Private Sub OtvorVyber(ByVal sender As Object)
        ' The cast requires the sender passed by KeyUp or ButtonClick to be this editor type.
        Dim blv As bCheckedComboBoxEditXpc = DirectCast(sender, bCheckedComboBoxEditXpc)
        Dim oEditObject As XPObjectBase = Nothing
        Dim TypBO As Type
        Dim lUow As UnitOfWorkSun = Nothing
        Dim FilterCriteria As CriteriaOperator = Nothing

        ' Late-bound lookup through the parent's parentform. When that form has an edit object, a
        ' new unit of work of that session's type is created; otherwise the application's
        ' configured unit-of-work type is used. In both cases the constructor receives
        ' EditAplikaciaData.
        If Not IsNothing(sender.parent.parentform.editobject) Then
            lUow = CType(Activator.CreateInstance(sender.parent.parentform.editobject.session.GetType, {EditAplikaciaData}), UnitOfWorkSun)
        Else
            lUow = CType(Activator.CreateInstance(EditAplikaciaData.SpolocneAppData.TypUow, {EditAplikaciaData}), UnitOfWorkSun)

        End If

        ' DataSource must be an XPBaseCollection; its class info and Criteria decide which objects
        ' the selection form lists.
        Dim Prizn As XPBaseCollection = CType(blv.Properties.DataSource, XPBaseCollection)

        TypBO = Prizn.GetObjectClassInfo.ClassType
        FilterCriteria = Prizn.Criteria


        If lUow Is Nothing Then
            lUow = CType(Prizn.Session, UnitOfWorkSun)
        End If
        Dim lForm As bXtraForm
        Dim transitionForm As System.Type = Nothing
        ' A business class can name its own grid form in a static field called GridForm.
        ' GetValue(Nothing) reads it as a shared field, and the field must hold a Type.
        Dim oField As System.Reflection.FieldInfo = lUow.Dictionary.GetClassInfo(TypBO).ClassType.GetField("GridForm")
        If Not oField Is Nothing Then
            transitionForm = CType(oField.GetValue(Nothing), System.Type)
        End If
        Dim lVieobj As Boolean = False
        If transitionForm IsNot Nothing Then
            ' oOptions(1) declares two elements, so the custom form is constructed with
            ' (AplikaciaWin, GridFormParametre).
            Dim oOptions(1) As Object
            Dim oParamGridform As New GridFormParametre With {.PomocnyObjekt = PomocnyObjekt, .RezimFormu = eFormRezim.Vyber, .Criteria = FilterCriteria, .DajLenPrezeranie = DajLenPrezeranie}
            ' A read-only editor forces browse-only mode whatever DajLenPrezeranie says.
            If Me.Properties.ReadOnly Then
                oParamGridform.DajLenPrezeranie = True
            End If
            If (Not oEditObject Is Nothing) AndAlso (TypeOf oEditObject Is XPObjectBase) Then
                oParamGridform.OidEditObjectu = oEditObject.Oid
            End If
            oParamGridform.VolajuciPrvok = Me

            oOptions(0) = EditAplikaciaWin
            oOptions(1) = oParamGridform
            lForm = CType(Activator.CreateInstance(transitionForm, oOptions), bXtraForm)
        Else
            lVieobj = True
            ' Without a GridForm, a generic grid picker is built over the same class, session and
            ' criteria. It then gets the same parameters as the custom path.
            lForm = New frmVyberZGridu(TypBO, lUow, EditAplikaciaWin, FilterCriteria, EditPomocnyObject, 0D)
            Dim oParamGridform As New GridFormParametre With {.PomocnyObjekt = PomocnyObjekt, .RezimFormu = eFormRezim.Vyber, .Criteria = FilterCriteria, .DajLenPrezeranie = DajLenPrezeranie}
            If Me.Properties.ReadOnly Then
                oParamGridform.DajLenPrezeranie = True
            End If
            If (Not oEditObject Is Nothing) AndAlso (TypeOf oEditObject Is XPObjectBase) Then
                oParamGridform.OidEditObjectu = oEditObject.Oid
            End If
            oParamGridform.VolajuciPrvok = Me
            lForm.GridFormParam = oParamGridform
        End If
        ' ShowDialogSun is modal, so the code below runs only after the form has closed.
        Dim e As DialogResult = lForm.ShowDialogSun(Me)
        If e = DialogResult.OK Then
            If Not lForm.GridPanel.VybranyObject Is Nothing Then
                ' EditValue is a comma-separated Oid list. When it is empty it takes the Oid
                ' alone; otherwise the Oid is appended unless already present. For example, "5, 7"
                ' plus 7 stays unchanged, and plus 9 becomes "5, 7,9".
                If Not DataSpolFun.MaHodnotu(Me.EditValue) Then
                    Me.EditValue = DirectCast(lForm.GridPanel.VybranyObject, XPObjectBase).Oid.ToString
                Else
                    Dim lOid As String = DirectCast(lForm.GridPanel.VybranyObject, XPObjectBase).Oid.ToString
                    If Not Me.EditValue.ToString.Split(","c).Select(Function(s) s.Trim).Contains(lOid) Then
                        Me.EditValue = Me.EditValue + "," + lOid
                    End If

                End If

            End If
        End If
        ' The picker is disposed once its selection has been read, and the bound collection is
        ' reloaded from its session.
        lForm.Dispose()
        Prizn.Reload()
    End Sub
End Class
