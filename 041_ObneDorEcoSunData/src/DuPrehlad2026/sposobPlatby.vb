' Written from its callers (003 ExportToXMLPam.18.vb / ExportToXMLPam_23_DU_2026.vb): an element of the
' monthly tax report XML that the DuPrehlad2026 types name but do not declare, in their xsd style (flags as
' Decimal like poukazat.ziadam, values as text).
Namespace DuPrehlad2026

    '''<remarks/>
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
    Partial Public Class sposobPlatby

        Private poukazkaField As Decimal
        Private ucetField As Decimal

        '''<remarks/>
        Public Property poukazka() As Decimal
            Get
                Return Me.poukazkaField
            End Get
            Set(value As Decimal)
                Me.poukazkaField = value
            End Set
        End Property

        '''<remarks/>
        Public Property ucet() As Decimal
            Get
                Return Me.ucetField
            End Get
            Set(value As Decimal)
                Me.ucetField = value
            End Set
        End Property

    End Class

End Namespace
