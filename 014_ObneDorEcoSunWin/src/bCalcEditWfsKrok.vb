' Provides a numeric editor for a workflow step number with an extra button that opens the
' matching step of the definition in editorobjectDefinicia. If that step does not exist yet, the
' button offers to create it. Text comparison mode makes the button's Tag check case-insensitive.
Option Compare Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Drawing
Imports ObneDor.EcoSun.Data
Imports System.Data.SqlClient
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class bCalcEditWfsKrok
    Inherits bCalcEdit

    ''' <summary>
    ''' Created in AddButtons and recognized in the click handler by its Tag value "5".
    ''' </summary>
    Public btnZobrazKrok As EditorButton
    ''' <summary>
    ''' Must be set by the owner before the button does anything, because clicks exit while it is
    ''' Nothing.
    ''' </summary>
    Public editobjectDefinicia As tWfsDefinicia

    Public Sub New()
        MyBase.New()

    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not Systemove.IsDesignMode() Then
            Me.AddButtons()
            ' Makes whichever button sits at index 1 visible at runtime. The added button is
            ' created hidden.
            If Me.Properties.Buttons.Count >= 2 Then
                Me.Properties.Buttons(1).Visible = True
            End If
        End If

    End Sub

    Sub AddButtons()
        btnZobrazKrok = New EditorButton
        btnZobrazKrok.Kind = ButtonPredefines.Combo
        btnZobrazKrok.Tag = "5"
        btnZobrazKrok.Visible = False
        btnZobrazKrok.Enabled = True
        btnZobrazKrok.Width = 3
        btnZobrazKrok.ToolTip = My.Resources.Pro_bCalcEditWfsKrok_ZobrazInfoOKroku

        Me.Properties.Buttons.Add(btnZobrazKrok)
    End Sub

    ''' <summary>
    ''' Picks the button by Tag instead of by index, so other buttons of the editor pass through
    ''' untouched.
    ''' </summary>
    Private Sub bCalcEditPC_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles MyBase.ButtonClick

        If e.Button.Tag IsNot Nothing Then
            If e.Button.Tag = "5" Then

                If Me.editobjectDefinicia Is Nothing Then Exit Sub
                Dim lpocetKrokov As Object = Me.EditValue
                If Me.editobjectDefinicia IsNot Nothing Then
                    Dim lwfsdefinicia As tWfsDefinicia
                    lwfsdefinicia = Me.editobjectDefinicia


                    Dim lKrok As Integer
                    ' CInt of the current value. A step number of 0 means nothing is opened or
                    ' created.
                    lKrok = CInt(Me.EditValue)
                    If lKrok <> 0 Then
                        Dim lwfsdeficniakrok As tWfsDefiniciaKrok
                        ' For example, with steps 1 and 2 defined and the value 3, no step matches
                        ' and the user is asked whether to create step 3.
                        lwfsdeficniakrok = lwfsdefinicia.Kroky.FirstOrDefault(Function(x) x.Krok = lKrok)

                        If lwfsdeficniakrok Is Nothing Then

                            If Info.Yn(String.Format(My.Resources.Pro_bCalcEditWfsKrok_TentoKrokNeexistujeChcteZalozitKrokCislo0, lKrok)) Then
                                ' The new step goes into the definition's own unit of work and
                                ' Kroky list, so it is saved together with the definition. It is
                                ' then opened in edit mode like an existing step.
                                lwfsdeficniakrok = New tWfsDefiniciaKrok(Me.editobjectDefinicia.Uow)
                                lwfsdeficniakrok.WfsDefinicia = lwfsdefinicia
                                lwfsdeficniakrok.Krok = lKrok
                                lwfsdeficniakrok.Nazov = String.Format(My.Resources.Pro_bCalcEditWfsKrok_NovyKrokC0, lKrok.ToString)
                                lwfsdefinicia.Kroky.Add(lwfsdeficniakrok)
                                AplikaciaWin.MainForm.SpustEditOknoEditObj(lwfsdeficniakrok, Nothing, DirectCast(Me.FindForm(), bXtraForm).AplikaciaWin, Nothing, EditMod.Edit, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)

                            End If

                        Else
                            AplikaciaWin.MainForm.SpustEditOknoEditObj(lwfsdeficniakrok, Nothing, DirectCast(Me.FindForm(), bXtraForm).AplikaciaWin, Nothing, EditMod.Edit, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)

                        End If

                    End If


                End If

            End If
        End If
    End Sub


End Class
