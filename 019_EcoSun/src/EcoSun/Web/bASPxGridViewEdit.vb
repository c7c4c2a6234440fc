' Single-column editing grid for a Nazov field, shown without headers and edited through a
' one-column edit form with new rows at the bottom. It runs inside a frame: its client script
' talks to the parent window, and server code signals results through JSProperties such as
' cpValidoval.
Imports DevExpress.Web.ASPxGridView
Imports System.Web.UI

Namespace EcoSun.Web
Public Class bASPxGridViewEdit
    Inherits DevExpress.Web.ASPxGridView.ASPxGridView

    Public Sub New()
        MyBase.New()

        If ObneDor.Fw.Base.Systemove.IsDesignMode Then
            Return
        End If
        Me.SettingsBehavior.AllowFocusedRow = True

        JSProperties.Add("cpValidoval", Integer.Parse("0"))
        JSProperties.Add("cpRiadiaciButoon", "")
        JSProperties.Add("cpEditTitle", "")
        JSProperties.Add("cpNaPage", Integer.Parse("0"))
        JSProperties.Add("cpNovy", 0)
        JSProperties.Add("cpPopContaner", Nothing)
        ' On init, hides the parent window's panelloading control when one exists.
        Me.ClientSideEvents.Init = <a><![CDATA[
function(s, e)
			                                  {
		var parentWindow = window.parent;
		if (parentWindow.panelloading != null) {
			parentWindow.panelloading.Hide();
		}}
	                           ]]></a>.Value
        ' After each callback, a cpValidoval value of 1 makes the parent call
        ' SelectAndClosePopup(1); any other value leaves the popup open.
        Me.ClientSideEvents.EndCallback = <a><![CDATA[
			                                  function(s, e)
			                                  {
			                                  var parentWindow = window.parent;
			                                      if (EditGrid.cpValidoval == 1)
			                                      {
			                                      parentWindow.SelectAndClosePopup(1);
			                                      }
			                                  }
			                                 ]]></a>.Value
        AutoGenerateColumns = False
        ' Both scripts above refer to EditGrid, so this name must stay in step with them.
        ClientInstanceName = "EditGrid"
        Dim col As New DevExpress.Web.ASPxGridView.GridViewDataTextColumn

        col.FieldName = "Nazov"
        col.VisibleIndex = 1
        Columns.Add(col)
        Settings.ShowTitlePanel = True
        Settings.ShowColumnHeaders = False
        SettingsEditing.Mode = DevExpress.Web.ASPxGridView.GridViewEditingMode.EditForm
        SettingsEditing.NewItemRowPosition = DevExpress.Web.ASPxGridView.GridViewNewItemRowPosition.Bottom
        SettingsEditing.EditFormColumnCount = 1
        Me.EnableRowsCache = False
        Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)

    End Sub


End Class
End Namespace
