' Written from its callers (003 ExportToXMLPam.18.vb / ExportToXMLPam_23_DU_2026.vb): an element of the
' monthly tax report XML that the DuPrehlad2026 types name but do not declare, in their xsd style (flags as
' Decimal like poukazat.ziadam, values as text).
Namespace DuPrehlad2026

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Partial Public Class zdanovacieObdobie

        Private mesiacField As String
        Private rokField As String

        '''<remarks/>
        Public Property mesiac() As String
            Get
                Return Me.mesiacField
            End Get
            Set(value As String)
                Me.mesiacField = value
            End Set
        End Property

        '''<remarks/>
        Public Property rok() As String
            Get
                Return Me.rokField
            End Get
            Set(value As String)
                Me.rokField = value
            End Set
        End Property

    End Class

End Namespace
