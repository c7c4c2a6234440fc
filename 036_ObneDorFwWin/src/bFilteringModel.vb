''' <summary>
''' An empty component class marked to appear in the designer toolbox.
''' </summary>
<ComponentModel.ToolboxItem(True)>
Public Class bFilteringModel


End Class
