' Sets up a bulk-change form for tUloha objects by giving each change control its label text and
' target member, and by binding the two lookups to collections in the panel's unit of work. Before
' each object is committed, PredCommitObjektu stamps completion details onto tasks that end up
' completed.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class HromadnaZmenaUloha
    Public Sub New(ByVal lPanelGrid As uPanelGrid)
        MyBase.New(lPanelGrid)

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()
        UcZmenaDateEditTermin.bLabel.Text = ml_string(817, My.Resources.Pro_HromadnaZmenaPripad_Termin)
        UcZmenaDateEditTermin.Member = "Termin"

        UcZmenaLookUpZodpovedny.bLabel.Text = ml_string(289, My.Resources.Pro_HromadnaZmenaPripad_Zodpovedny)
        UcZmenaLookUpZodpovedny.Member = "Zodpovedny"
        ' Lookup rows come from tUzivatel objects in Panel.Uow, shown and matched by LoginMeno.
        BindXpoLookup(UcZmenaLookUpZodpovedny.bLookUp, "LoginMeno", New Fw.Data.XPCollectionSun(Panel.Uow, GetType(Fw.Data.tUzivatel)), "Zodpovedny!", New String() {"LoginMeno"}, Nothing, 0)

        UcZmenaLookUpStav.bLabel.Text = My.Resources.Pro_HromadnaZmenaOrganizacia_Stav
        UcZmenaLookUpStav.Member = "Stav"
        BindXpoLookup(UcZmenaLookUpStav.bLookUp, "Stav", New Fw.Data.XPCollectionSun(Panel.Uow, GetType(Data.tStavUlohy)), "Stav!", New String() {"Stav"}, Nothing, 0)

        UcZmenaDokoncene.bLabel.Text = ml_string(62, My.Resources.MdiNavDokoncene)
        UcZmenaDokoncene.Member = tUloha.Fields.Dokoncene.PropertyName

    End Sub

    Protected Overrides Sub PredCommitObjektu(ByVal XpObjekt As Fw.Data.XPObjectObneDor)
        ' Both boxes must be ticked, bChkZmen and the bCheckEdit value itself; otherwise objects
        ' are committed untouched.
        If UcZmenaDokoncene.bChkZmen.Checked And UcZmenaDokoncene.bCheckEdit.Checked Then
            Dim halUloha As tUloha = CType(XpObjekt, tUloha)
            If halUloha.Dokoncene Then
                halUloha.Aktivita = Nothing
                halUloha.Datum = Now
                ' The user is resolved through the task's own Uow, not the panel's.
                halUloha.Vykonal = AplikaciaData.AktualnyUzivatelFromUnit(halUloha.Uow)
                halUloha.PopisAktivity = ml_string(2304, "Hromadné ukončenie")
            End If
        End If
    End Sub

End Class
