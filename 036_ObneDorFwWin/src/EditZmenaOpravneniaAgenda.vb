''' <summary>
''' A form that applies chosen reading, new, change and delete permission levels to every row
''' selected in the calling panel's grid. The panel constructor takes the panel's unit of work and
''' fills four combo boxes from the permission enums. The button handler saves each selected object
''' and then commits the shared unit of work once. The handler relies on VolanyPanel, which only the
''' panel constructor sets.
''' </summary>
Public Class EditZmenaOpravneniaAgenda
    Inherits bXtraForm
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lVolanyPanel As UpanelGridOpravneniaAgenda)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        Me.VolanyPanel = lVolanyPanel
        EditCollection = New ObneDor.Fw.Data.XPCollectionSun(VolanyPanel.Uow, GetType(ObneDor.Fw.Data.tOpravnenie), False)
        InitProperties()

    End Sub


    Dim EditUnitOfWork As Data.UnitOfWorkSun
    Private VolanyPanel As UpanelGridOpravneniaAgenda
    Dim EditCollection As Data.XPCollectionSun
    Dim EditObject As ObneDor.Fw.Data.XPObjectObneDor
    ''' <summary>
    ''' Must run after VolanyPanel is assigned, because it reads the panel's unit of work.
    ''' </summary>
    Private Sub InitProperties()
        EditUnitOfWork = VolanyPanel.Uow
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditCitanie, GetType(Data.eOpravnenieAgendaUzivatel), "Citanie", Nothing, False)
        ' Removing these values keeps the form from assigning them.
        BImageComboBoxEditCitanie.OdstranItem(Data.eOpravnenieAgendaUzivatel.Zadne, Data.eOpravnenieAgendaUzivatel.NedefinovaneUI)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditNovy, GetType(Data.eOpravnenieAgendaUzivatelPZ), "Novy", Nothing, False)
        ' The Novy box uses a separate enum, and only Zadne is removed from it.
        BImageComboBoxEditNovy.OdstranItem(Data.eOpravnenieAgendaUzivatelPZ.Zadne)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditZmena, GetType(Data.eOpravnenieAgendaUzivatel), "Zmena", Nothing, False)
        BImageComboBoxEditZmena.OdstranItem(Data.eOpravnenieAgendaUzivatel.Zadne, Data.eOpravnenieAgendaUzivatel.NedefinovaneUI)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditVymaz, GetType(Data.eOpravnenieAgendaUzivatel), "Vymaz", Nothing, False)
        BImageComboBoxEditVymaz.OdstranItem(Data.eOpravnenieAgendaUzivatel.Zadne, Data.eOpravnenieAgendaUzivatel.NedefinovaneUI)
    End Sub

    ''' <summary>
    ''' Sets the property by its name, so the name must match a member such as "Zmena". Each call
    ''' saves the object.
    ''' </summary>
    Private Sub ZmenaOpravnenia(ByRef lOpravnenie As ObneDor.Fw.Data.tOpravnenieAgenda, ByVal lAkeOpravnenie As String, ByVal lPristup As ObneDor.Fw.Data.eOpravnenieAgendaUzivatel)

        lOpravnenie.SetMemberValue(lAkeOpravnenie, lPristup)
        lOpravnenie.Save()
    End Sub

    Private Sub BSimpleButtonZmenitOpravenia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonZmenitOpravnenia.Click
        Dim aGridView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim aOpravnenia As ObneDor.Fw.Data.tOpravnenieAgenda
        aGridView = VolanyPanel.GridView
        ' With no selected rows the loop is skipped, but the form still commits and closes.
        If aGridView.GetSelectedRows.Length > 0 Then
            For lIndex As Integer = 0 To aGridView.GetSelectedRows.Length - 1
                aOpravnenia = DirectCast(aGridView.GetRow(aGridView.GetSelectedRows(lIndex)), ObneDor.Fw.Data.tOpravnenieAgenda)
                ' A box left empty leaves that permission as it is, so choosing only Zmena changes
                ' only Zmena on each row.
                If Data.DataSpolFun.MaHodnotu(BImageComboBoxEditCitanie.EditValue) Then
                    ZmenaOpravnenia(aOpravnenia, "Citanie", BImageComboBoxEditCitanie.EditValue)

                End If
                If Data.DataSpolFun.MaHodnotu(BImageComboBoxEditNovy.EditValue) Then
                    ' Novy is set directly because its enum type differs from the one
                    ' ZmenaOpravnenia takes.
                    aOpravnenia.Novy = BImageComboBoxEditNovy.EditValue
                    aOpravnenia.Save()
                End If
                If Data.DataSpolFun.MaHodnotu(BImageComboBoxEditZmena.EditValue) Then
                    ZmenaOpravnenia(aOpravnenia, "Zmena", BImageComboBoxEditZmena.EditValue)
                End If
                If Data.DataSpolFun.MaHodnotu(BImageComboBoxEditVymaz.EditValue) Then
                    ZmenaOpravnenia(aOpravnenia, "Vymaz", BImageComboBoxEditVymaz.EditValue)
                End If


            Next
        End If
        ' The saves go into the panel's unit of work, and this commit persists all selected rows
        ' together.
        EditUnitOfWork.CommitChanges()
        Me.Close()
        VolanyPanel.ParentForm.Refresh()
    End Sub



End Class
