' Exposes controls, a FormHodnotyXml holder, a memo XML path, a distinguishing name and a
' Nedovolene flag.
Imports System.Windows.Forms

Public Interface IZapamatanieHodnoty


    Property RozlisovaciNazovpreHodnoty As String
    Property oFormHodnotyXml As FormHodnotyXml
    Property Nedovolene As Boolean
    ReadOnly Property NameObject As String
    ReadOnly Property ControlColl As List(Of Control)
    ReadOnly Property CestaMemoXml As String
End Interface
