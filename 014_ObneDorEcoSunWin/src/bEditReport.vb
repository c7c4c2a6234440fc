' A button editor that holds a report choice as a semicolon-separated string and shows only its
' first segment. Button 0 opens a VyberVlastneRpx picker below the control, and the picker's
' result flows back through EditValueString. Button 1 clears the choice. Changes to
' EditValueString are written to the first data binding and then announced with
' EditValueStringChanged. The host must call setParams to supply report ids, and may answer
' EditReportu to supply the TlacakObjekt.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' predok bude sa doplnat podla potreby
''' </summary>
''' <remarks></remarks>
<ToolboxItem(True), ToolboxBitmap(GetType(LookUpEdit))>
Public Class bEditReport : Inherits Fw.Win.bButtonEdit

    ''' <summary>
    ''' Starts as Nothing and is requested from the host through EditReportu the first time the
    ''' picker opens.
    ''' </summary>
    Private oTlacakObjekt As TlacakObjekt
    ''' <summary>
    ''' Report ids handed to the picker. Nothing means no reports, so both buttons are disabled.
    ''' </summary>
    Private akeReporty As Integer()

    ''' <summary>
    ''' The Count check matters because the clear button is only added in OnCreateControl. A call
    ''' made before the control is created therefore only affects button 0.
    ''' </summary>
    Public Overloads Sub setParams(ByRef lakeReporty As Integer())
        Me.akeReporty = lakeReporty
        If Me.akeReporty Is Nothing Then
            Me.Properties.Buttons(0).Enabled = False
            If Me.Properties.Buttons.Count > 1 Then Me.Properties.Buttons(1).Enabled = False
        Else
            Me.Properties.Buttons(0).Enabled = True
            If Me.Properties.Buttons.Count > 1 Then Me.Properties.Buttons(1).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' With OnPropertyChanged, every assignment to EditValueString is pushed to the source at once.
    ''' A Nothing collection leaves the control unbound.
    ''' </summary>
    Public Overloads Sub BindXpoReport(lDataMember As String, lEditCollection As Object)
        If lEditCollection IsNot Nothing Then Me.DataBindings.Add("EditValueString", lEditCollection, lDataMember, True, DataSourceUpdateMode.OnPropertyChanged)
    End Sub

    Public Event EditValueStringChanged(sender As Fw.Win.bButtonEdit, value As String)
    Public Shadows Event EditReportu(sender As Fw.Win.bButtonEdit, ByRef lTlacakObjektFenrevel As TlacakObjekt)

    <Bindable(True)>
    Public Property EditValueString As String
        Get
            Return _EditValueString
        End Get
        Set(value As String)
            ' In the designer nothing is stored, written or raised.
            If Fw.Base.Systemove.IsDesignMode = False Then
                _EditValueString = value
                ' Only the first binding is written, which is the one BindXpoReport adds.
                If Me.DataBindings.Count > 0 Then Me.DataBindings(0).WriteValue()

                If value.IsEmpty Then
                    Me.EditValue = Nothing
                Else
                    ' For example, "12;A" displays "12", while _EditValueString keeps the full
                    ' "12;A".
                    lzoz = value.Split(";"c)
                    Me.EditValue = lzoz(0)
                End If
                RaiseEvent EditValueStringChanged(Me, value)
            End If
        End Set
    End Property
    Private lzoz As String()


    Private _EditValueString As String


    ''' <summary>
    ''' vrati ci mame k dispozicii win form
    ''' </summary>
    Public ReadOnly Property EditAplikaciaWin As Fw.Win.AplikaciaWin
        Get
            ' The cast needs the control to sit on a bXtraForm. Any other host form makes this
            ' throw.
            Return CType(Me.FindForm(), Fw.Win.bXtraForm).AplikaciaWin
        End Get
    End Property

    ''' <summary>
    ''' vrati ci mame k dispozicii win form
    ''' </summary>
    Public ReadOnly Property EditAplikaciaData As Fw.Data.AplikaciaData
        Get
            Return CType(Me.FindForm(), Fw.Win.bXtraForm).AplikaciaData
        End Get
    End Property


    Public Sub New()

        MyBase.New()

    End Sub

    Private NovyButton As New EditorButton
    Private attribute As System.IO.FileAttributes = System.IO.FileAttributes.Normal


    ''' <summary>
    ''' pri vytvoreni komponenty si predvyplnime editor
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Fw.Base.Systemove.IsDesignMode = False Then
            ObneDor.Fw.Win.SpolFun.SetReadonlyColors(Me, False)
            ' Button 0 becomes the picker button handled at index 0 in Me_ButtonClick.
            Me.Properties.Buttons(0).Kind = ButtonPredefines.Close
            Me.Properties.Buttons(0).ToolTip = "Výber inej zostavy ako prednastavené spoločné nastavenie"
            Me.AddButons()
            Me.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        End If
    End Sub

    Private Sub AddButons()
        If Fw.Base.Systemove.IsDesignMode = False Then
            NovyButton.Kind = ButtonPredefines.Glyph
            ' Added after button 0, so it gets index 1, which Me_ButtonClick treats as clear.
            NovyButton.Tag = 1
            NovyButton.ImageOptions.Image = My.Resources.MenuBar_Delete
            NovyButton.Visible = True
            NovyButton.Enabled = True
            NovyButton.ToolTip = "Výmaz aktuálného nastavenia bude použite prednastavené spoločné nastavenie"
            Me.Properties.Buttons.Add(NovyButton)
        End If
    End Sub

    Private Sub Me_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        If e.Button.Index = 0 Then
            Me.OtvorEditor(e)
        ElseIf e.Button.Index = 1 Then
            ' Going through the setter also writes Nothing back to the binding and raises
            ' EditValueStringChanged.
            Me.EditValue = Nothing
            EditValueString = Nothing
        End If
    End Sub

    Private Sub OtvorEditor(e As ButtonPressedEventArgs)
        ' A handler can fill the field through the ByRef parameter. Once it is set, the event is
        ' not raised again.
        If Me.oTlacakObjekt Is Nothing Then
            RaiseEvent EditReportu(Me, Me.oTlacakObjekt)
        End If
        Dim lViewData = CType(Me.GetViewInfo, TextEditViewInfo)
        ' The control's bottom-left corner, turned into screen coordinates so the picker opens
        ' just below the editor.
        Dim lAbsPosition As New Point(lViewData.Bounds.Left, lViewData.Bounds.Bottom)

        Dim ScreenLocation = Me.PointToScreen(lAbsPosition)
        Dim oVyberereport As New VyberVlastneRpx(Me.EditAplikaciaWin, Me.oTlacakObjekt, Me.akeReporty)
        oVyberereport.NoRestoreSaveFormPosition = True
        oVyberereport.StartPosition = FormStartPosition.Manual
        oVyberereport.Top = ScreenLocation.Y
        oVyberereport.Left = ScreenLocation.X
        ' Preloads the current choice so the picker can show it selected.
        If DataSpolFun.MaHodnotu(EditValueString) = True Then
            oVyberereport.Vysledok = EditValueString.ToString
        End If
        oVyberereport.sparujdata()
        ' Only OK replaces the value. Cancel leaves EditValueString and its binding untouched.
        If oVyberereport.ShowDialog() = DialogResult.OK Then
            EditValueString = oVyberereport.Vysledok
        End If
        oVyberereport.Dispose()
        oVyberereport = Nothing
    End Sub

End Class
