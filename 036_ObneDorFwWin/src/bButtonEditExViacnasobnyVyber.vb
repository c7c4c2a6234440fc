' Overrides OtvorVyber so that picking from a grid adds values to a comma-separated list in
' EditValue instead of replacing it. It takes the application object from the sender's grandparent
' and builds a new unit of work of the application's configured type. It opens either VyberForm,
' created through Activator with six arguments, or frmVyberZGridu, shown as a modal dialog. On OK
' it appends the Column value of each selected row, skipping negative row handles and values
' already in the list. The form is disposed afterwards.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Upravený ButtonEdit urený na volbu z listu s viacnásobným výberom
''' </summary>
<ToolboxBitmap(GetType(ButtonEdit))> _
<ToolboxItem(True)> _
Public Class bButtonEditExViacnasobnyVyber
    Inherits bButtonEditEx


    ''' Prekryjem, lebo by nefungoval doplnujuci text pocas vyhladavanie
    Protected Overrides Sub OtvorVyber(sender As Object)

        ' With no table to browse, nothing is opened and EditValue stays unchanged.
        If Table Is Nothing Then Return

        Dim lAplikacia As AplikaciaWin = Nothing
        If Not IsNothing(sender.Parent) AndAlso Not IsNothing(Parent.Parent) AndAlso Not IsNothing(sender.Parent.Parent.AplikaciaWin) Then
            lAplikacia = sender.Parent.Parent.AplikaciaWin
        End If

        Dim myXPColSun As New XPCollectionSun(Table)
        Dim myUowSun As UnitOfWorkSun = Activator.CreateInstance(lAplikacia.AplikaciaData.SpolocneAppData.TypUow, lAplikacia.AplikaciaData)

        Dim itm As bXtraForm
        Dim TypKontextCis As Type = Nothing
        ' Ak je zadany typ kontextu, tak ten pouzijem, inak pouzijem dodany formular
        Dim typsGridu = False
        typsGridu = True
        Dim lGrid As uPanelGrid
        If Not (VyberForm Is Nothing) Then
            ' The argument array must match a VyberForm constructor taking table, unit of work,
            ' application, criteria, Nothing and False, or CreateInstance throws.
            itm = Activator.CreateInstance(VyberForm, New Object() {Table, myUowSun, lAplikacia, Criteria, Nothing, False})
        Else
            itm = New frmVyberZGridu(Table, myUowSun, lAplikacia, Criteria, Nothing, 0D)
        End If

        lGrid = itm.GridPanel

        Dim lVysledok = itm.ShowDialog()
        If lVysledok = DialogResult.OK Then
            Dim lDopinat As Boolean
            ' The user is asked only when a value already exists; an empty value is always treated
            ' as an append.
            If EditValue.ToString().IsNotEmpty Then
                lDopinat = Info.Yn("Doplniť číslo pôvodnej faktúry? (v opačnom prípade sa pôvodná faktúra prepíše)")
            Else
                lDopinat = True
            End If
            Dim lPole() As Integer
            lPole = itm.GridPanel.GridView.GetSelectedRows()
            ' Answering No clears the list, so only the newly selected rows remain.
            If lDopinat = False Then
                EditValue = ""
            End If
            ' Adds the separator after existing content. For example, "12" becomes "12,";
            ' selecting IDs 15 and 12 then gives "12,15," because the split parts are "12" and "",
            ' so 12 is skipped. Trimming then yields "12,15".
            If EditValue.ToString().IsNotEmpty Then
                EditValue = EditValue + ","
            End If
            For i As Integer = 0 To lPole.Length - 1
                Dim ix As Integer
                ix = lPole(i)
                If ix >= 0 Then ' vždyť záporné číslo je ten nenajdený riadok
                    Dim lOID As Long
                    lOID = itm.GridPanel.GridView.GetRowCellValue(ix, MyBase.Column)
                    ' Duplicate check compares whole comma-separated parts as strings, so 1 does
                    ' not match 12.
                    If Not EditValue.ToString().Split(","c).Contains(lOID.ToString()) Then
                        EditValue = EditValue + lOID.ToString() + ","
                    End If
                End If
            Next
            If (EditValue.ToString().Length > 0) Then
                ' Removes the single trailing comma left by the loop.
                EditValue = EditValue.ToString().Substring(0, EditValue.ToString().Length - 1)
            End If
        End If
        itm.Dispose()
    End Sub
End Class
