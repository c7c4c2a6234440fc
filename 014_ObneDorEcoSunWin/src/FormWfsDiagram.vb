' Declares the fields of a designer-attributed partial form that holds a DevExpress diagram made
' of shapes, connectors and containers, plus a zoom track bar for the status bar. Three plain
' fields at the end hold two unit-of-work objects and a grid file panel; all are Nothing until
' assigned.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormWfsDiagram
    Inherits Fw.Win.bXtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to this item's events; handlers
    ''' would need AddHandler.
    ''' </summary>
    Friend DiagramRepositoryItemZoomTrackBar1 As DevExpress.XtraDiagram.Bars.DiagramCommandStatusBarZoomEditorBarEditItem.DiagramRepositoryItemZoomTrackBar
    ''' <summary>
    ''' WithEvents lets methods of this class bind to each shape's events through Handles clauses,
    ''' and reassigning the field moves those bindings to the new object.
    ''' </summary>
    Friend WithEvents DiagramShape2 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape3 As DevExpress.XtraDiagram.DiagramShape
    ''' <summary>
    ''' Connector numbers are independent of shape numbers, so a name does not show which shapes a
    ''' connector joins.
    ''' </summary>
    Friend WithEvents DiagramConnector1 As DevExpress.XtraDiagram.DiagramConnector
    Friend WithEvents DiagramConnector2 As DevExpress.XtraDiagram.DiagramConnector
    Friend WithEvents DiagramContainer2 As DevExpress.XtraDiagram.DiagramContainer
    Friend WithEvents DiagramShape4 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape5 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape6 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramContainer3 As DevExpress.XtraDiagram.DiagramContainer
    Friend WithEvents DiagramShape7 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape8 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramConnector3 As DevExpress.XtraDiagram.DiagramConnector
    Friend WithEvents DiagramContainer4 As DevExpress.XtraDiagram.DiagramContainer
    Friend WithEvents DiagramShape9 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape10 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape11 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramContainer5 As DevExpress.XtraDiagram.DiagramContainer
    Friend WithEvents DiagramShape12 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape13 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramContainer6 As DevExpress.XtraDiagram.DiagramContainer
    Friend WithEvents DiagramShape14 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape15 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape16 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramContainer7 As DevExpress.XtraDiagram.DiagramContainer
    Friend WithEvents DiagramShape17 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape18 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramShape19 As DevExpress.XtraDiagram.DiagramShape
    Friend WithEvents DiagramConnector4 As DevExpress.XtraDiagram.DiagramConnector
    Friend WithEvents DiagramConnector5 As DevExpress.XtraDiagram.DiagramConnector
    Friend WithEvents DiagramConnector6 As DevExpress.XtraDiagram.DiagramConnector

    ''' <summary>
    ''' Dim at class level makes these Private, unlike the Friend designer fields above.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun
    Dim luPanelFile As Fw.Win.uPanelGridFile
    ''' <summary>
    ''' Its type is UnitOfWorkSun, not the UnitOfWorkEcoSun held in uow, so the two are not
    ''' interchangeable.
    ''' </summary>
    Dim uowprepriolohy As UnitOfWorkSun

End Class
