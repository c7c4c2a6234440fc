' Edit form for a tPamAnalyza record. It binds the four quartile check boxes with their from/to
' values, the analysis type and the year to the edited object. It then fills two checked combo
' boxes, one with the items 01 to 12 and one with the sorted distinct tHS names. Both selections
' are kept on the object as strings joined with ", ". They are rebuilt when each combo is
' validated and matched back against those strings on load. The quartile group is visible only for
' type 2, both on load and after the type editor is validated.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class EditAnalyzaOdmenovania
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' InitializeComponent must run before InitProperties, because the bindings and item lists use
    ''' controls it creates.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoCheckEdit(BCheckEditQ1, "KvartilQ1")
        BindXpoTextEdit(BCalcEditHodnotaOD_1, "KvartilQ1HodnotaOd")
        BindXpoTextEdit(BCalcEditHodnotaDO_1, "KvartilQ1HodnotaDo")
        BindXpoCheckEdit(BCheckEditQ2, "KvartilQ2")
        BindXpoTextEdit(BCalcEditHodnotaOD_2, "KvartilQ2HodnotaOd")
        BindXpoTextEdit(BCalcEditHodnotaDO_2, "KvartilQ2HodnotaDo")
        BindXpoCheckEdit(BCheckEditQ3, "KvartilQ3")
        BindXpoTextEdit(BCalcEditHodnotaOD_3, "KvartilQ3HodnotaOd")
        BindXpoTextEdit(BCalcEditHodnotaDO_3, "KvartilQ3HodnotaDo")
        BindXpoCheckEdit(BCheckEditQ4, "KvartilQ4")
        BindXpoTextEdit(BCalcEditHodnotaOD_4, "KvartilQ4HodnotaOd")
        BindXpoTextEdit(BCalcEditHodnotaDO_4, "KvartilQ4HodnotaDo")

        BindImageComboBoxEditEnum(BImageComboBoxEditTypAnalyzy, GetType(enumTypAnalyzy), "TypAnalyzy", False)
        BindXpoTextEdit(BCalcEditRok, "RokAnalyzy")
        ' New records default RokAnalyzy to the application year taken from the unit of work's
        ' AplikaciaData.
        If CType(CType(EditObject, tPamAnalyza), XPObjectObneDor).NovyZaznam Then
            CType(EditObject, tPamAnalyza).RokAnalyzy = CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger
        End If

        For i As Integer = 1 To 12
            CheckedComboBoxEditMesiac.Properties.Items.Add($"{i:d2}")
            If Not CType(CType(EditObject, tPamAnalyza), XPObjectObneDor).NovyZaznam Then
                ' Existing records check a month when its two-digit text, such as "03", occurs in
                ' VybrateObdobie.
                If CType(EditObject, tPamAnalyza).VybrateObdobie.Contains($"{i:d2}") Then
                    CheckedComboBoxEditMesiac.Properties.Items(i - 1).CheckState = CheckState.Checked
                End If
            End If
        Next
        ' Distinct names are read from the database, materialised with ToList, and then sorted in
        ' memory before being added as items.
        Dim lVsetkyStrediska = From t In New XPQuery(Of tHS)(EditUnitOfWork) Select t.Nazov Distinct
        Dim lVsetkyStrediskaList = lVsetkyStrediska.ToList

        Dim strediska = From c In lVsetkyStrediskaList
                        Order By c
                        Select c
        For Each stredisko In strediska
            CheckedComboBoxEditStredisko.Properties.Items.Add(stredisko)
        Next
        If Not String.IsNullOrEmpty(CType(EditObject, tPamAnalyza).VybrateStrediska) Then
            Dim VybrateStrediska() As String
            ' The stored value is joined with ", ", so splitting on "," leaves leading spaces. For
            ' example, "A, B" becomes "A" and " B", which the Trim below matches to items A and B.
            VybrateStrediska = CType(EditObject, tPamAnalyza).VybrateStrediska.Split(",")

            For i As Integer = 0 To CheckedComboBoxEditStredisko.Properties.Items.Count - 1
                Dim nazov = CheckedComboBoxEditStredisko.Properties.Items(i).Value.ToString
                If VybrateStrediska.Any(Function(s) s.Trim() = nazov) Then
                    CheckedComboBoxEditStredisko.Properties.Items(i).CheckState = CheckState.Checked
                End If
            Next
        End If
        Dim novyZaznam = CType(CType(EditObject, tPamAnalyza), XPObjectObneDor).NovyZaznam
        ' New records always hide the quartile group, whatever their type.
        If Not novyZaznam AndAlso CType(EditObject, tPamAnalyza).TypAnalyzy = 2 Then
            lcgKvartil.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lcgKvartil.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub


    Private Sub CheckedComboBoxEditMesiac_Validated(sender As Object, e As EventArgs) Handles CheckedComboBoxEditMesiac.Validated
        Dim poradove_cislo_querka = String.Empty
        For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In CheckedComboBoxEditMesiac.Properties.Items

            ' Any state other than Unchecked (0) counts, so Indeterminate items are included too.
            If item.CheckState <> 0 Then
                If Not String.IsNullOrEmpty(poradove_cislo_querka) Then
                    poradove_cislo_querka &= ", "
                End If
                poradove_cislo_querka &= CStr(item.Value)
            End If
        Next
        ' With nothing checked, VybrateObdobie becomes an empty string. Three checked months give
        ' "01, 02, 03".
        CType(EditObject, tPamAnalyza).VybrateObdobie = poradove_cislo_querka
    End Sub

    Private Sub CheckedComboBoxEditStredisko_Validated(sender As Object, e As EventArgs) Handles CheckedComboBoxEditStredisko.Validated
        Dim pocet_Stredisko = 0
        Dim poradove_cislo_stredisko = String.Empty
        For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In CheckedComboBoxEditStredisko.Properties.Items
            If item.CheckState <> 0 Then
                If Not String.IsNullOrEmpty(poradove_cislo_stredisko) Then
                    poradove_cislo_stredisko &= ", "

                End If
                poradove_cislo_stredisko &= CStr(item.Value)
                pocet_Stredisko = pocet_Stredisko + 1
            End If
        Next
        ' This uses the same ", " format that InitProperties splits and trims when the record is
        ' opened again.
        CType(EditObject, tPamAnalyza).VybrateStrediska = poradove_cislo_stredisko
    End Sub

    Private Sub BImageComboBoxEditTypAnalyzy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypAnalyzy.Validated
        ' The handler runs on Validated. When MaHodnotu finds no value, the group is hidden, the
        ' same as for any type other than 2.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BImageComboBoxEditTypAnalyzy.EditValue) Then
            If CInt(BImageComboBoxEditTypAnalyzy.EditValue) = 2 Then
                lcgKvartil.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lcgKvartil.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Else
            lcgKvartil.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

End Class
End Namespace
