' Copies selected settings from one computer's settings record onto the records of other computers
' the user ticks in a list. On load, the list is filled with every settings record except the
' current computer's, sorted by computer ID. The copy button runs Kopiruj for each ticked entry.
' Kopiruj edits the targets inside the unit of work taken from the source record, and that unit of
' work is committed once at the end.
Imports DevExpress.Data.Filtering

Public Class KopirovanieNastaveniaEcoSunPocitac

    Private ReadOnly OriginalNastavenia As Data.tNastaveniaEcoSunPocitac
    Private ReadOnly ADE As Data.AplikaciaDataEcosun
    ''' <summary>
    ''' Taken from the original record, so source, targets and the final commit all share one unit
    ''' of work.
    ''' </summary>
    Private ReadOnly Uow As Data.UnitOfWorkEcoSun

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(pAppWin As Fw.Win.AplikaciaWin, pOriginalNastavenia As Data.tNastaveniaEcoSunPocitac)
        MyBase.New(pAppWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ADE = DirectCast(pAppWin.AplikaciaData, Data.AplikaciaDataEcosun)
        OriginalNastavenia = pOriginalNastavenia
        Uow = OriginalNastavenia.Uow

    End Sub

    Private Sub InicializaciaData()
        BComboBoxEditSkupina.Properties.Items.Add("DORRATIX")

        ' Excludes the computer the program runs on, matched by the system computer ID.
        Dim Nastavenia = New Fw.Data.XPCollectionSun(Of Data.tNastaveniaEcoSunPocitac)(Uow, CriteriaOperator.Parse(String.Format("{0} <> ?", "PocitacID"), Fw.Base.Systemove.VratPocitacID))
        Nastavenia.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("PocitacID", DevExpress.Xpo.DB.SortingDirection.Ascending))

        For Each Nastavenia1 In Nastavenia
            Dim Item = New DevExpress.XtraEditors.Controls.CheckedListBoxItem
            ' The value is the PocitacID that the copy click later passes to Kopiruj as a string.
            Item.Value = Nastavenia1.PocitacID
            Item.Description = String.Format("{0} (ID: {1})", Nastavenia1.PocitacNazov, Nastavenia1.PocitacID)
            BCheckedListBoxControlPocitace.Items.Add(Item)
        Next

    End Sub

    Private Sub InicializaciaDesign()
        BComboBoxEditSkupina.SelectedItem = "DORRATIX"
    End Sub

    Private Sub KopirovanieNastaveniaEcoSunPocitac_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Stops here in the designer so no data is queried.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        InicializaciaData()
        InicializaciaDesign()

    End Sub

    Private Sub Kopiruj(pPocitacID As String)
        Dim NastaveniaKopirovania = Uow.FindObject(Of Data.tNastaveniaEcoSunPocitac)(CriteriaOperator.Parse(String.Format("{0} = ?", "PocitacID"), pPocitacID))
        ' A computer with no matching record is skipped, but it still counts in Pocet.
        If NastaveniaKopirovania Is Nothing Then Exit Sub

        Dim cls As DevExpress.Xpo.Metadata.XPClassInfo = Uow.GetClassInfo(GetType(Data.tNastaveniaEcoSunPocitac))

        For Each pi As DevExpress.Xpo.Metadata.XPMemberInfo In cls.PersistentProperties

            ' A property is copied only if it passes every filter: it is not a service field or
            ' key, holds no XPObjectObneDor value, is not an association, and carries the DorraTix
            ' copy attribute.
            If TypeOf pi Is DevExpress.Xpo.Metadata.Helpers.ServiceField OrElse pi.IsKey Then
                Continue For
            End If

            Dim val As Object = pi.GetValue(OriginalNastavenia)
            If TypeOf val Is Fw.Data.XPObjectObneDor Then
                Continue For
            End If

            If pi.IsAssociation Then
                Continue For
            End If

            If pi.HasAttribute(GetType(Fw.Data.KopirovanieNastaveniaPreDorraTixAttribute)) = False Then
                Continue For
            End If

            pi.SetValue(NastaveniaKopirovania, val)

        Next

    End Sub

    Private Sub BSimpleButtonKopirovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKopirovat.Click
        Dim Pocet As Integer
        For Each Item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In BCheckedListBoxControlPocitace.Items
            If Item.CheckState = CheckState.Checked Then

                ' Counts ticked entries, not successful copies.
                Pocet += 1
                Kopiruj(Item.Value.ToString)

            End If
        Next


        ' Saves once after all copies. For example, three ticked computers give one commit and a
        ' message reporting 3.
        If Pocet > 0 Then
            Uow.CommitChanges()
            Fw.Win.Info.Oznam($"Aktuálne nastavenia boli prekopírované pre {Pocet} počítačov.")
            Me.Close()
        Else
            Fw.Win.Info.Vystraha("Nebol označený žiadny počítač!")
        End If

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub
End Class
