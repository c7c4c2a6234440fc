' Lookup editor for picking a case (tPripad); when a new case is created, it may first ask for the
' case type. SetEditForm stores the chosen type in lTypPripadu, and BeforeEditFormShowDialog
' applies it to the new object, so they must run in that order. An extra Up button opens the
' selection over all records, and a record picked there has its Oid OR-ed into the source filter
' so it stays visible.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
''' <summary>
''' Ovládací prvok pre výber prípadu
''' </summary>
Public Class bSearchLookUpEditLinqPripad
    Inherits bSearchLookUpEditLinq
    ''' <summary>
    ''' Set by the Up button and cleared once the grid pick has been merged into the filter.
    ''' </summary>
    Private VyberZoVsetkych As Boolean

    Public Sub New()
        MyBase.New()

        lTypPripadu = eTypPripadu.Nič
    End Sub

    Private Property lTypPripadu As eTypPripadu

    Public Property VzdyVyberatTypPripadu As Boolean

    Public Overrides Sub SetEditForm(ByRef EditForm As Type, EDP As EditDetailParametre)
        ' Existing cases get the form for their own Typ, while other modes may ask for a type
        ' first.
        If EDP.EditMod = EditMod.InplaceEdit Or EDP.EditMod = EditMod.WithEditForm Then
            EditForm = SpolFunES.DajPripadEditFormType(CType(EDP.EditObject, tPripad).Typ, EDP.AplikaciaWin.AplikaciaData)
        Else


            ' When neither flag holds, EditForm is left as the caller passed it.
            If VzdyVyberatTypPripadu OrElse (CType(EDP.AplikaciaWin.AplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.NovyVzhladPripadyFormulare Then
                lTypPripadu = eTypPripadu.Nič
                Using f As New FormVyberNovehoPripadu(Nothing, EDP.AplikaciaWin.AplikaciaData)
                    If VzdyVyberatTypPripadu Then f.PredvolPovolenyTyp(eTypPripadu.Zákazka)
                    If f.ShowDialog = DialogResult.OK Then
                        lTypPripadu = f.TypPripadu
                        EditForm = SpolFunES.DajPripadEditFormType(lTypPripadu)
                    Else
                        ' Cancelling the type dialog returns Nothing as the form type.
                        EditForm = Nothing
                    End If
                End Using
            End If
        End If
    End Sub

    Private Sub BLookUpTelefon_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles MyBase.BeforeEditFormShowDialog
        If EditForm.EditMod = EditMod.Novy Then
            If TypeOf EditForm Is EditPripadBase Then
                Dim ef As EditPripadBase = DirectCast(EditForm, EditPripadBase)
                ef.EditObjectPripad.Typ = lTypPripadu
                ' Old bindings are cleared first so the category lookup can be bound again for the
                ' chosen type without a second binding on the same property.
                ef.pBLookUpKategoria.DataBindings.Clear()
                ef.NastavBindingKategoriePripadu(lTypPripadu)
            End If
        End If

    End Sub
    Protected Overrides Sub AddButtons()
        MyBase.AddButtons()
        If (Not Fw.Base.Systemove.IsDesignMode) Then
            NewButton = New DevExpress.XtraEditors.Controls.EditorButton
            NewButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Up
            NewButton.Visible = True
            NewButton.Enabled = True
            ' The enabled state is read only once, when the button is created.
            NewButton.Enabled = Not Properties.ReadOnly
            NewButton.ToolTip = My.Resources.Pro_bSearchLookUpEditLinqPripad_VyberZoVsetkychZakaziek
            Properties.Buttons.Add(NewButton)
        End If
    End Sub
    Public Overrides Sub BLookUp_Vyber_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Up Then
            VyberZoVsetkych = True
            MyBase.OtvorVyber(sender, True)
        Else
            MyBase.BLookUp_Vyber_Click(sender, e)
        End If
    End Sub
    Private Sub bSearchLookUpEditLinqPripad_EditValueChangedVyberZGridu(sender As Object, Vynulovat As Boolean) Handles MyBase.EditValueChangedVyberZGridu
        If TypeOf Properties.DataSource Is LinqInstantFeedbackSourceSun AndAlso Vynulovat AndAlso VyberZoVsetkych Then
            Dim lInstantFeedbackSource As LinqInstantFeedbackSourceSun = CType(Properties.DataSource, LinqInstantFeedbackSourceSun)
            Dim op = lInstantFeedbackSource.QueryHelper.WhereCriteria
            ' For example, a filter Typ = 1 becomes Typ = 1 Or Oid = 42 after record 42 is picked,
            ' which keeps that record in the data source.
            UpdateWhere(CriteriaOperator.Or(op, CriteriaOperator.Parse("Oid=?", EditValueObject.Oid)))
            VyberZoVsetkych = False
        End If
    End Sub

End Class
