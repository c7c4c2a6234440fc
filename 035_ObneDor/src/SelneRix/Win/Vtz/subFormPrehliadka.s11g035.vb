Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout

' s11 g035: the inspection's header panel EditPrehliadkaVTZ (subFormPrehliadka) and EditPrehliadkaVTZV3 (subFormPrehliadkaV3)
' bind and colour; in no part of the first commit. Its controls are those the forms use (014's EditPrehliadkaUTZ holds the
' same ones inline): the heading with the state, planned date, kind, performer, responsible person, description, calendar
' entry and reminder with its duration, and the button that completes or reopens the inspection.
Namespace SelneRix.Win.Vtz
    Public Class subFormPrehliadka
        Inherits bPanelData

        ''' <summary>The complete/reopen button was clicked.</summary>
        Public Event TlacidloVykonatPrehliadku(sender As Object, e As EventArgs)

        Friend WithEvents BLayoutControl1 As New bLayoutControl With {.Name = "BLayoutControl1", .Dock = DockStyle.Fill}
        Friend WithEvents BLabelControlZahlavieOddelovac As New bLabelControl With {.Name = "BLabelControlZahlavieOddelovac"}
        Friend WithEvents BDateEditDatumPlan As New bDateEdit With {.Name = "BDateEditDatumPlan"}
        Friend WithEvents BLookUpEditXnoDruhPrehliadky As New bLookUpEditXno With {.Name = "BLookUpEditXnoDruhPrehliadky"}
        Friend WithEvents BLookUpEditXnoVykonavatel As New bLookUpEditXno With {.Name = "BLookUpEditXnoVykonavatel"}
        Friend WithEvents BLookUpEditXnoZodpovedny As New bLookUpEditXno With {.Name = "BLookUpEditXnoZodpovedny"}
        Friend WithEvents BTextEditPopisPrehliadky As New bTextEdit With {.Name = "BTextEditPopisPrehliadky"}
        Friend WithEvents BCheckEditKalendar As New bCheckEdit With {.Name = "BCheckEditKalendar"}
        Friend WithEvents BCheckEditPripomienka As New bCheckEdit With {.Name = "BCheckEditPripomienka"}
        Friend WithEvents DurationEditPrehliadka As New DevExpress.XtraScheduler.UI.DurationEdit With {.Name = "DurationEditPrehliadka"}
        Friend WithEvents BSimpleButton1 As New bSimpleButton With {.Name = "BSimpleButton1", .Text = "Vykonať prehliadku"}
        Friend LayoutControlItemOznaceniePrehliadky As LayoutControlItem
        Friend LayoutControlItemVykonaniePrehliadky As LayoutControlItem
        Friend LayoutControlItemZahlavieCelkovyStav As LayoutControlItem

        Public Sub New()
            Controls.Add(BLayoutControl1)
            LayoutControlItemOznaceniePrehliadky = Pridaj("Prehliadka", Nothing)
            LayoutControlItemVykonaniePrehliadky = Pridaj("Prehliadka ešte nebola vykonaná", BLabelControlZahlavieOddelovac)
            LayoutControlItemZahlavieCelkovyStav = Pridaj("", BSimpleButton1)
            Pridaj("Plánovaný termín", BDateEditDatumPlan)
            Pridaj("Druh prehliadky", BLookUpEditXnoDruhPrehliadky)
            Pridaj("Vykonávateľ", BLookUpEditXnoVykonavatel)
            Pridaj("Zodpovedný", BLookUpEditXnoZodpovedny)
            Pridaj("Popis prehliadky", BTextEditPopisPrehliadky)
            Pridaj("Do kalendára", BCheckEditKalendar)
            Pridaj("Pripomienka", BCheckEditPripomienka)
            Pridaj("Trvanie pripomienky", DurationEditPrehliadka)
        End Sub

        Private Function Pridaj(lText As String, lControl As Control) As LayoutControlItem
            If lControl IsNot Nothing Then BLayoutControl1.Controls.Add(lControl)
            Return BLayoutControl1.Root.AddItem(lText, lControl)
        End Function

        Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
            RaiseEvent TlacidloVykonatPrehliadku(sender, e)
        End Sub
    End Class
End Namespace

Namespace EcoSun.Win.Vtz
    ''' <summary>The same header panel in the version-3 inspection form (EditPrehliadkaVTZV3).</summary>
    Public Class subFormPrehliadkaV3
        Inherits SelneRix.Win.Vtz.subFormPrehliadka
    End Class
End Namespace
