' Written from its callers (tUcetAnalytikaValidator.vb): the validator's messages, read from Resources.resx
' like the module's other strings (Syntetický_účet, Syntetický_účet_OK, ...).
Namespace My.Resources

    Partial Friend Module Resources

        ''' <summary>
        ''' Each property returns the string stored under its own name. The key literal must match
        ''' the resource entry exactly, because GetString returns Nothing for an unknown key instead
        ''' of throwing.
        ''' </summary>
        Friend ReadOnly Property Analytický_účet() As String
            Get
                ' When resourceCulture is Nothing, ResourceManager uses the current UI culture. If
                ' no localized entry exists, it falls back to the neutral resources.
                Return ResourceManager.GetString("Analytický_účet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Analytika_musí_byť_vyplnená() As String
            Get
                Return ResourceManager.GetString("Analytika_musí_byť_vyplnená", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Účet_patrí_inej_syntetike() As String
            Get
                Return ResourceManager.GetString("Účet_patrí_inej_syntetike", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitná_analytika() As String
            Get
                Return ResourceManager.GetString("Duplicitná_analytika", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Analytika_OK() As String
            Get
                Return ResourceManager.GetString("Analytika_OK", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
