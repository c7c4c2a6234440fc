Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win

' s11 g035: panels the module's screens name that came with no part of the first commit; only the members called.
Namespace SelneRix.Win.Vtz
    ''' <summary>Grid of the training kinds (tDruhSkolenia): GridDruhSkolenia's parent panel, the list the
    ''' training definitions edit as children; the framework's grid panel does all it is asked.</summary>
    Public Class uPanelGridDruhSkolenia
        Inherits uPanelGrid
    End Class
End Namespace

Namespace EcoSun.Win.Vtz
    ''' <summary>Child grid of a person's certificate: its authorisation groups (EditOsvedcenieOsoba).</summary>
    Public Class uPanelGridSkupinaOpravneniaOsoba
        Inherits uPanelGrid
    End Class

    ''' <summary>Child grid EditSkupinaVTZ edits (the group's inspection definitions).</summary>
    Public Class uPanelGridUcastnik
        Inherits uPanelGrid
    End Class

    ''' <summary>The inspection report's text editor: the framework's rich-text panel and the menu item whose
    ''' sub-items are the sample texts; clicking one inserts its text at the caret.</summary>
    Public Class uPanelRichEditReviznaSprava
        Inherits bPanelData
        Public UPanelRichEdit1 As New uPanelRichEdit With {.Name = "UPanelRichEdit1", .Dock = DockStyle.Fill}
        Public BarButtonItem1 As New BarButtonItem With {.Name = "BarButtonItem1"}

        Public Sub New()
            Controls.Add(UPanelRichEdit1)
        End Sub

        Public Sub TextItemClick(sender As Object, e As ItemClickEventArgs)
            Dim lText As String = If(TypeOf e.Item.Tag Is String, CStr(e.Item.Tag), e.Item.Caption)
            UPanelRichEdit1.RichEditControl.Document.InsertText(UPanelRichEdit1.RichEditControl.SelectionStart, lText)
        End Sub
    End Class

    ''' <summary>The same editor in the newer report window (EditReviznaSpravaN).</summary>
    Public Class uPanelRichEditReviznaSpravaN
        Inherits uPanelRichEditReviznaSprava
    End Class
End Namespace
