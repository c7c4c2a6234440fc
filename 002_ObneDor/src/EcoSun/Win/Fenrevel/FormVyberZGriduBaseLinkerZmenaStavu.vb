' Shows a modal dialog for picking a tStavOD record from a lookup filled through the given unit of
' work. The caller builds it with a parent form, caption and OK-button text, calls ShowDialog,
' then reads Stav. OK stores the selected item in Stav and closes with DialogResult.OK, while
' Cancel leaves Stav as Nothing.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.SpolFun

Namespace EcoSun.Win.Fenrevel
Public Class FormVyberZGriduBaseLinkerZmenaStavu

    ''' <summary>
    ''' Supplies the session for the lookup collections created in InitValues.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    Private Panel As uPanelGrid

    Public Stav As tStavOD
    Public Zoznam As List(Of Guid)
    Public Sub New()

    End Sub
    ''' <summary>
    ''' When klibos is True, LayoutControlItem15 is hidden; otherwise it is shown.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pUow As UnitOfWorkEcoSun, pPanel As uPanelGrid, nadpis As String, tlacitko As String, Optional klibos As Boolean = False)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        uow = pUow

        Panel = pPanel

        ' Must run after uow is assigned, because InitValues builds its XPO collections from it.
        InitValues()
        Icon = pParentForm.Icon

        Text = nadpis
        btnOK.Text = tlacitko

        If klibos Then
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If


    End Sub
    Private Sub InitValues()

        Dim DokladTyp As New XPCollectionSun(uow, GetType(tDokladTyp))
        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu))

        Dim Stavy As New XPCollectionSun(uow, GetType(tStavOD))
        SpolFun.BindXpoLookup(BLookUpEdit1, "Popis", Stavy, "tStavOD!", {"Popis", "Meno"})

        ' Defaults the selection type to VyberZaznamu and removes three other enum items from the
        ' editor.
        BLookUpEditTypVyberu.EditValue = eTypVyberu.VyberZaznamu
        BLookUpEditTypVyberu.OdstranItem({eTypVyberu.PosunutyVyber})
        BLookUpEditTypVyberu.OdstranItem({eTypVyberu.Intervaly})
        BLookUpEditTypVyberu.OdstranItem({eTypVyberu.Kopirovanie})

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click


        DialogResult = DialogResult.OK
        ' If nothing is selected, EditValue is Nothing and so Stav becomes Nothing as well.
        Stav = CType(BLookUpEdit1.EditValue, tStavOD)

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        ' Stav is cleared so the caller cannot pick up a value left from an earlier selection.
        Stav = Nothing
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZoznamObj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZoznamObj.Click


    End Sub

    Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        Dim folderBrow As FolderBrowserDialog = New FolderBrowserDialog

        folderBrow.RootFolder = Environment.SpecialFolder.MyComputer
        folderBrow.ShowNewFolderButton = True
        folderBrow.Description = "Adresár pre import"

        If folderBrow.ShowDialog = DialogResult.OK Then

        End If
    End Sub


End Class
End Namespace
