' s15 g003g: the advance (Zaloha, a persistent alias) in the field descriptors, as 003's TlacakZalohovaListina filters on it.
Partial Public Class tPamMzdyVypocet
    Partial Public Class FieldsClass
        Public ReadOnly Property Zaloha As tPamMzdyVypocet.FieldsClass
            Get
                Return New tPamMzdyVypocet.FieldsClass(GetNestedName("Zaloha"))
            End Get
        End Property
    End Class
End Class
