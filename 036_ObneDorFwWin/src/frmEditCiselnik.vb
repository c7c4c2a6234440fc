' Builds the edit form's fields at runtime from the metadata of the edited object. On load it
' walks the semicolon-separated DisplayableProperties of EditCollection and skips entries that are
' not editable. For each remaining member it creates an editor suited to the member type and binds
' it to that member of EditCollection. CreateLayoutItem then places the editor at the bottom of
' LayoutControlGroup1 under the member's display name. Only the parameterised constructor sets the
' caption.
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.Layout
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata


Public Class frmEditCiselnik
    Inherits _frmEditDetail

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call InitProperties()
    End Sub


    Private Sub InitProperties()
        ' The caption comes from the table name resolved for the runtime type of EditObject, so
        ' the designer-only constructor leaves the default caption.
        Text = AplikaciaData.NazovTabulky(EditUnitOfWork, EditObject.GetType())
    End Sub

    Private Sub frmEditCiselnik_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fields are created on every Load rather than in the constructor.
        CreateLayoutItems()
    End Sub
    Private Sub CreateLayoutItems()


        ' For example, "Kod;Nazov;X!Y" yields three entries, and the third is dropped by the "!"
        ' check below.
        Dim Polia = EditCollection.DisplayableProperties.Split(";"c)
        For Each Pole As String In Polia

            Dim Pole1 As String = Pole
            If Pole.Contains("!") Then
                Continue For
            End If
            Dim TypovaInfo As XPMemberInfo
            ' A member that cannot be resolved is skipped, whether GetMember throws or returns
            ' Nothing.
            Try
                TypovaInfo = EditObject.ClassInfo.GetMember(Pole1)
            Catch ex As Exception

                'ignoruj chyby, pravdpodobne lookup funkcie
                Continue For
            End Try
            If IsNothing(TypovaInfo) Then
                'ignororvat. to su funkcie
                Continue For
            End If
            ' AndAlso binds tighter than OrElse. A member is therefore skipped if it is read-only,
            ' if it is not persistent, or if its name starts with LOG but not LOGIN. For example,
            ' "LogUser" and "LOG" are skipped, while "Login" is kept.
            If (TypovaInfo.IsReadOnly OrElse TypovaInfo.IsPersistent = False) OrElse Strings.Left(UCase(TypovaInfo.Name), 3) = "LOG" AndAlso Strings.Left(UCase(TypovaInfo.Name), 5) <> "LOGIN" Then ' preskakujeme uzivatela zapisujuceho
                Continue For
            End If
            ' An EditCiselnikAttribute with Edit = 0 hides the member even when it is persistent
            ' and writable.
            If TypovaInfo.HasAttribute(GetType(EditCiselnikAttribute)) Then
                Dim EditCiselnikAttr As EditCiselnikAttribute = TypovaInfo.GetAttributeInfo(GetType(EditCiselnikAttribute))
                If EditCiselnikAttr.Edit = 0 Then
                    Continue For
                End If
            End If

            ' PoradieRiadku is always excluded by its exact name.
            If TypovaInfo.Name = "PoradieRiadku" Then Continue For

            If TypovaInfo.MemberType = GetType(String) Then
                Dim TextEdit As New bTextEdit
                ' A negative maximum size becomes MaxLength 0, which the editor treats as no
                ' length limit.
                If EditObject.oAplikaciaData.GetMaxPropertySize(EditObject.GetType(), Pole1, False) < 0 Then
                    TextEdit.Properties.MaxLength = 0
                Else
                    TextEdit.Properties.MaxLength = EditObject.oAplikaciaData.GetMaxPropertySize(EditObject.GetType(), Pole1, False)
                End If

                TextEdit.Name = "TextEdit" & Pole
                ' Formatting is enabled on the binding, and Text is bound to the member of the
                ' collection's current item.
                TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", EditCollection, Pole1, True))
                CreateLayoutItem(Pole, TextEdit)
            Else

                ' Integer and Decimal members get identical calculator editors with the same
                ' length handling and name prefix.
                If TypovaInfo.MemberType = GetType(Integer) Then
                    Dim nCalcEdit As New bCalcEdit
                    If EditObject.oAplikaciaData.GetMaxPropertySize(EditObject.GetType(), Pole, False) < 0 Then
                        nCalcEdit.Properties.MaxLength = 0
                    Else
                        nCalcEdit.Properties.MaxLength = EditObject.oAplikaciaData.GetMaxPropertySize(EditObject.GetType(), Pole, False)
                    End If
                    nCalcEdit.Name = "TextEditNum" & Pole
                    nCalcEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", EditCollection, Pole, True))
                    CreateLayoutItem(Pole, nCalcEdit)

                Else
                    If TypovaInfo.MemberType = GetType(Decimal) Then
                        Dim nCalcEdit As New bCalcEdit

                        If EditObject.oAplikaciaData.GetMaxPropertySize(EditObject.GetType(), Pole, False) < 0 Then
                            nCalcEdit.Properties.MaxLength = 0
                        Else
                            nCalcEdit.Properties.MaxLength = EditObject.oAplikaciaData.GetMaxPropertySize(EditObject.GetType(), Pole, False)
                        End If

                        nCalcEdit.Name = "TextEditNum" & Pole
                        nCalcEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", EditCollection, Pole, True))
                        CreateLayoutItem(Pole, nCalcEdit)
                    Else
                        ' Dates are bound through Text, just like the text and numeric editors.
                        If TypovaInfo.MemberType = GetType(DateTime) Then
                            Dim dateEdit As New bDateEdit
                            dateEdit.Name = "DateEdit" & Pole
                            dateEdit.DataBindings.Add(New System.Windows.Forms.Binding("Text", EditCollection, Pole, True))
                            CreateLayoutItem(Pole, dateEdit)
                        Else
                            ' Members of any other type, such as references, Long or Double, get
                            ' no editor at all.
                            If TypovaInfo.MemberType = GetType(Boolean) Then
                                Dim chkEdit As New bCheckEdit


                                chkEdit.Name = "CheckEdit" & Pole
                                chkEdit.DataBindings.Add(New System.Windows.Forms.Binding("Checked", EditCollection, Pole, True))
                                Dim ci As LayoutControlItem
                                ci = CreateLayoutItem(Pole, chkEdit)
                                ' The display name moves from the layout label onto the checkbox
                                ' itself, and the label is hidden so the caption appears only
                                ' once.
                                chkEdit.Text = ci.Text
                                ci.TextVisible = False
                            End If
                        End If
                    End If
                End If
            End If

        Next
    End Sub

    Private Function CreateLayoutItem(ByVal pole As String, textBox1 As Control) As LayoutControlItem
        ' Inserting at the bottom appends each item after the previous one, so the fields follow
        ' the order of DisplayableProperties.
        Dim LItem As LayoutControlItem = BLayoutControl1.AddItem(pole, textBox1, LayoutControlGroup1, DevExpress.XtraLayout.Utils.InsertType.Bottom)
        ' The label uses the display name resolved for the object's type rather than the raw
        ' member name.
        LItem.Text = EditObject.oAplikaciaData.GetDisplayName(EditObject.GetType(), pole)
        LItem.Name = "Lay" & pole

        LItem.HideToCustomization()
        LItem.RestoreFromCustomization()
        Return LItem
    End Function
End Class
