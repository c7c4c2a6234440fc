' Written from its callers (003 ExportToXMLPam.18.vb / ExportToXMLPam_23_DU_2026.vb): an element of the
' monthly tax report XML that the prehlad2024 types name but do not declare, in their xsd style (flags as
' Decimal like poukazat.ziadam, values as text).
Namespace prehlad2024

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Partial Public Class po

        Private obchodneMenoField As String
        Private pravnaFormaField As String

        '''<remarks/>
        Public Property obchodneMeno() As String
            Get
                Return Me.obchodneMenoField
            End Get
            Set(value As String)
                Me.obchodneMenoField = value
            End Set
        End Property

        '''<remarks/>
        Public Property pravnaForma() As String
            Get
                Return Me.pravnaFormaField
            End Get
            Set(value As String)
                Me.pravnaFormaField = value
            End Set
        End Property

    End Class

End Namespace
