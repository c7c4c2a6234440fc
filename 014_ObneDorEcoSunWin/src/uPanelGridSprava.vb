Imports ObneDor.EcoSun.Data

''' <summary>
''' The grid panel of messages (tSprava): the messages of a task or a case (InitAsChildEdit over their Spravy) and
''' the panel GridSpravy shows. EditSprava reads from it the record the messages belong to (AktualnyObjekt) and the
''' message a reply is written to (lAktualnaSprava), and sets AktualnyObjekt back. Everything else is the grid panel's.
''' </summary>
Public Class uPanelGridSprava
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>The record (task, case) whose messages the panel lists.</summary>
    Public AktualnyObjekt As iSpravy
    ''' <summary>The message a new one answers (Nothing: a new thread).</summary>
    Public lAktualnaSprava As tSprava
End Class
