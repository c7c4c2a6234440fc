' Adds two editor buttons to a lookup editor at run time, with kinds 1 and 4. Kind 1, or F3, opens
' a selection form for the data-source object type and writes the chosen object into EditValue.
' Kind 4 lets the user pick an object of RelacnyObjektType, then creates a new item of the
' collection's type that points to it through RelacnyObjektMember. Both paths read the editor's
' DataSource as an XPCollectionSun. PredLoadFormVyber lets handlers set criteria before the add
' dialog, and EditValueChangedVyberZGridu reports whether a selection replaced the value.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Reflection
Imports System.ComponentModel
Imports System.Drawing.Design
Imports DevExpress.Data.Filtering

<ToolboxBitmap(GetType(LookUpEdit))>  _
<ToolboxItem(True)> Public Class bLookUpEditXmn
    Inherits bLookUpEditBase
    Public DataSourceMember As String = ""
    Public RelacnyObjektType As Type = Nothing
    Public RelacnyObjektMember As String = ""
    Public RelacnyObjektParent As String = ""
    Public TextOknaVyberGridu As String = ""
    Public NewButton As New EditorButton
    Public AddButton As New EditorButton
    Public DefaultButton As New EditorButton
    Public EditObject As XPObjectObneDor
    WithEvents LinkForm As bXtraForm
    Public ZobrazOpravaButtonvGride As Boolean = False
    Public Event PredLoadFormVyber(ByRef Criteria As CriteriaOperator)
    Public ReadOnly Property EditPomocnyObject As Object
        Get
            ' DirectCast requires the host form to be a bXtraForm, and with no host form the
            ' member access fails.
            Return DirectCast(FindForm, bXtraForm).oPomocnyObjekt
        End Get
    End Property
    Public Event EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean)

    Public Sub New()
        Me.ToolTip = My.Resources.Číselník_F30
        ' Attached here and removed in Page_Disposed, so every button press on the editor goes
        ' through BLookUp_Vyber_Click.
        AddHandler Properties.ButtonClick, AddressOf BLookUp_Vyber_Click
    End Sub
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not Systemove.IsDesignMode Then
            ' Skipped in design mode, so the extra buttons exist only at run time.
            AddButons()
            If VypniTriBodkyTlacitka Then
                ' Hides the button at index 1; the same VypniTriBodkyTlacitka flag also blocks the
                ' F3 shortcut.
                Properties.Buttons(1).Visible = False
            End If
        End If
    End Sub
    Private Sub AddButons()
        If Not Systemove.IsDesignMode Then
            ' The integer kinds 1 and 4 set here are the same values BLookUp_Vyber_Click compares
            ' against, so changing one requires changing the other.
            NewButton.Kind = CType(1, ButtonPredefines)
            NewButton.Visible = True
            NewButton.Enabled = True
            Properties.Buttons.Add(NewButton)
            AddButton.Kind = CType(4, ButtonPredefines)
            AddButton.Visible = True
            AddButton.Enabled = True
            Properties.Buttons.Add(AddButton)
        End If
    End Sub

    Public Sub BLookUp_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub
    Public Sub BLookUp_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F3 Then
            If Not VypniTriBodkyTlacitka Then
                OtvorVyber(sender)
            End If
        End If
    End Sub

    Public Overridable Sub BLookUp_Vyber_Click(sender As Object, e As ButtonPressedEventArgs)
        ' And evaluates both sides; while the editor is read-only, both buttons do nothing.
        If CInt(e.Button.Kind) = 1 And Properties.ReadOnly = False Then
            OtvorVyber(sender)
        End If
        If CInt(e.Button.Kind) = 4 And Properties.ReadOnly = False Then
            PridajPriamo(sender)
        End If
    End Sub

    ''' <summary>
    ''' Creates a new item only if the collection has none whose RelacnyObjektMember.Oid equals the
    ''' picked object's Oid; if a match exists, EditValue is left as it was.
    ''' </summary>
    Private Sub PridajPriamo(sender As Object)
        Dim lu As LookUpEdit
        lu = sender
        Dim DataSourceSivaColl As XPCollectionSun = lu.Properties.DataSource
        Dim Pomtype As Type = DataSourceSivaColl.ObjectType
        Dim PomUNow As UnitOfWorkSun = DataSourceSivaColl.Session
        Dim Criteria As CriteriaOperator = Nothing
        ' Criteria is passed ByRef, so a handler may replace it before it reaches the selection
        ' form.
        RaiseEvent PredLoadFormVyber(Criteria)
        Dim fr As New frmVyberZGridu(RelacnyObjektType, PomUNow, EditAplikaciaWin, Criteria, Nothing, 0D)
        If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim PomEditObject As XPObjectObneDor = TryCast(FindForm(), _frmEditDetail).EditObject
            Dim PomvybObject As XPObjectObneDor = fr.UPanelGridVyber.VybranyObject
            If Not PomvybObject Is Nothing Then
                Dim PomNovyObjekt As XPObjectObneDor = DataSourceSivaColl.NajdiObjekt(CriteriaOperator.Parse(RelacnyObjektMember & ".Oid=?", PomvybObject.Oid))
                If PomNovyObjekt Is Nothing Then
                    PomNovyObjekt = Activator.CreateInstance(Pomtype, PomUNow)
                    ' GetObjectByOid loads the picked object in PomUNow, so the new item and the
                    ' object it references share one session.
                    PomNovyObjekt.SetMemberValue(RelacnyObjektMember, PomUNow.GetObjectByOid(PomvybObject))
                    DataSourceSivaColl.Add(PomNovyObjekt)
                    lu.EditValue = PomNovyObjekt
                End If
            End If
        End If
    End Sub


    Private Sub OtvorVyber(sender As Object)
        Dim PomEditObject As XPObjectBase = Nothing
        Dim lu As LookUpEdit = sender
        Dim DataSourceSivaColl As XPCollectionSun = lu.Properties.DataSource
        Dim Pomtype As Type = DataSourceSivaColl.ObjectType
        Dim PomUNow As UnitOfWorkSun
        ' These are late-bound member calls; the parent must expose parentform and that must
        ' expose editobject, otherwise a member error is raised at run time.
        If Not IsNothing(sender.parent.parentform.editobject) Then
            PomUNow = Activator.CreateInstance(sender.parent.parentform.editobject.session.GetType, {EditAplikaciaData})
        Else
            PomUNow = DataSourceSivaColl.Session
        End If
        Dim PomCriteria As CriteriaOperator = DataSourceSivaColl.Criteria
        ' An EditObject that is already set is kept; otherwise TryCast yields Nothing for any form
        ' that is not a _frmEditDetail, and the member access then fails.
        EditObject = If(EditObject, TryCast(FindForm(), _frmEditDetail).EditObject)

        Dim PomFormType As Type = Nothing
        ' GetValue(Nothing) reads the field only if GridForm is a static field on the persisted
        ' class.
        Dim ofield As FieldInfo = PomUNow.Dictionary.GetClassInfo(Pomtype).ClassType.GetField("GridForm")
        If Not ofield Is Nothing Then
            PomFormType = DirectCast(ofield.GetValue(Nothing), Type)
        End If
        Dim poNaceitanfyLayoutGridu As Boolean = False
        ' Set unconditionally, so ReadStlpceSort runs on every OK that has a selection.
        poNaceitanfyLayoutGridu = True
        LinkForm = New frmVyberZGridu(EditObject, Pomtype, DataSourceMember, RelacnyObjektType, RelacnyObjektMember, RelacnyObjektParent, EditAplikaciaWin, TextOknaVyberGridu, Nothing, Nothing)
        Select Case LinkForm.ShowDialog()
            Case Windows.Forms.DialogResult.OK
                If LinkForm.GridPanel.VybranyObject Is Nothing Then
                    Return
                End If
                PomEditObject = LinkForm.GridPanel.VybranyObject
                If poNaceitanfyLayoutGridu Then
                    ReadStlpceSort(lu, LinkForm.AplikaciaData, Pomtype)
                End If
                If Not PomEditObject Is Nothing Then
                    ' If the editor was empty, it is filled first; the comparison below then finds
                    ' equal text and raises the event with False.
                    If lu.EditValue Is Nothing Then
                        lu.EditValue = PomEditObject
                    End If
                    ' Values are compared by ToString, so two different objects with the same text
                    ' count as unchanged and EditValue is kept.
                    If lu.EditValue.ToString <> PomEditObject.ToString Then
                        lu.EditValue = PomEditObject
                        RaiseEvent EditValueChangedVyberZGridu(sender, True)
                    Else
                        RaiseEvent EditValueChangedVyberZGridu(sender, False)
                    End If
                End If
            Case Windows.Forms.DialogResult.Cancel
                Return
        End Select
        LinkForm.Dispose()
    End Sub

    Private Sub Page_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        If Not IsNothing(Properties) Then
            RemoveHandler Properties.ButtonClick, AddressOf BLookUp_Vyber_Click
        End If
    End Sub

    ''' <summary>
    ''' LinkForm is declared WithEvents, so this handler is attached to each form that OtvorVyber
    ''' assigns to it; it only forces the edit button visible.
    ''' </summary>
    Private Sub LinkForm_Shown(sender As Object, e As EventArgs) Handles LinkForm.Shown
        If ZobrazOpravaButtonvGride Then
            LinkForm.GridPanel.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub



End Class
