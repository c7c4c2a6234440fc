' Edit form for one permission record: the read, write and delete check boxes and a user lookup
' are bound to the edited object when the form is constructed. On load, the mode decides what the
' lookup lists. In Oprava mode it lists every tUzivatelBase. Otherwise it lists only users with no
' record yet in the collection passed in through the parameters. LoadInitControls creates that
' filtered list before OdstranExistUzivatelov trims it, so the helper relies on MozniUzivatelia
' already being set.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Repository

Public Class EditOpravnenia

#Region "Premenne"
    Private ZoznamOpravneni As XPCollectionSun
    Private MozniUzivatelia As XPCollectionSun
    Private IsFormSelected As Boolean
    Private NemozeMenitOpravnenia As Boolean
#End Region

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        Me.InitializeComponent()
        InitProperties()

        ' The parent grid form supplies the table name added to the title and the flag copied
        ' below.
        Dim GridOpravneni As GridOpravnenia = ParentPanel.lparenform

        NemozeMenitOpravnenia = GridOpravneni.NemozeMenitOpravnenia


        ' This collection holds the permission records already defined, and its users are later
        ' excluded from the lookup.
        ZoznamOpravneni = CType(EDP.DataSource, XPCollectionSun)

        Dim Datovyobsahtext As String = String.Format(My.Resources._pre_0, GridOpravneni.ObjDataNazovTabulkyJednotne)
        Me.Text = Me.Text + Datovyobsahtext
    End Sub

    Private Sub InitProperties()
        ' Binding of the components to the database
        BindXpoCheckEdit(BCheckEditReadRecord, "ReadRecord")
        BindXpoCheckEdit(BCheckEditWriteRecord, "WriteRecord")
        BindXpoCheckEdit(BCheckEditDeleteRecord, "DeleteRecord")
        ' In Oprava mode the lookup gets a user collection from the edited object's session and
        ' refreshes on each popup; otherwise its data source stays empty until load.
        If EditMod = EditMod.Oprava Then
            BLookUpUzivatel.ReloadOnPopup = True
            BindXpoLookup(BLookUpUzivatel, "LoginMeno", New XPCollectionSun(EditObject.Session, GetType(tUzivatelBase)), "Uzivatel!", New String() {"LoginMeno"})

        Else
            MyBase.BindXpoLookup(BLookUpUzivatel, "LoginMeno", Nothing, "Uzivatel!", New String() {"LoginMeno"})
            BLookUpUzivatel.ReloadOnPopup = False
        End If

    End Sub

    Private Sub OdstranExistUzivatelov()
        'Odstranenie zaznamov ktore už sú definované v tabulke opravnení daného objektu
        For Each zaznamopravnenie As tOpravnenieZaznamBase In ZoznamOpravneni
            If zaznamopravnenie.Uzivatel Is Nothing Then
                'nenastav filter-definovane univerzalne opravnenie 
            Else
                MozniUzivatelia.Remove(MozniUzivatelia.Session.GetObjectByKey(GetType(tUzivatel), zaznamopravnenie.Uzivatel.Oid))
            End If
        Next
    End Sub


    Private Sub EditOpravnenia_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmEditOpravnenia_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadInitControls()
    End Sub

    Public Sub LoadInitControls()
        BCheckEditReadRecord.Properties.ReadOnly = True
        If EditMod = EditMod.Oprava Then
            DirectCast(BLookUpUzivatel.Properties, RepositoryItemLookUpEditBase).DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tUzivatelBase))
        Else
            'vytvoril som tento editObjekt ako universálné opravnenie
            MozniUzivatelia = New XPCollectionSun(EditUnitOfWork, GetType(tUzivatelBase))
            OdstranExistUzivatelov()
            ' When every user already has a record, nothing is left to choose, so the wait
            ' indicator is turned off, an error is shown and the form is disposed.
            If MozniUzivatelia.Count = 0 Then
                Call Info.Cakaj(False, "Pracujem")
                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Všetci_používatelia_majú_nasta, My.Resources.Pozor, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Dispose()
            Else
                BCheckEditReadRecord.Checked = True
                DirectCast(BLookUpUzivatel.Properties, RepositoryItemLookUpEditBase).DataSource = MozniUzivatelia

                ' For example, the first record for an object finds an empty list, so it gets
                ' read, write and delete checked and the current user preselected.
                If ZoznamOpravneni.Count = 0 Then
                    'Do nastavovania default obmedzeni sa neodporúča zasahovať technickému pracovníkovi, koľko zaznamov, takoľko obmedzení.
                    BCheckEditReadRecord.Checked = True
                    BCheckEditWriteRecord.Checked = True
                    BCheckEditDeleteRecord.Checked = True
                    BLookUpUzivatel.EditValue = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
                End If
            End If
        End If
    End Sub

End Class
