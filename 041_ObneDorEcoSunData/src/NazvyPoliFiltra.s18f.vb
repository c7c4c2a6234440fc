' s18f: written from 002's ImportIneXml_LorvezoFa, which names the tables' properties through the other data version's
' generated name classes (tStat_.Skratka3, tDokladTyp_.Kod, ...) and takes from each the filter that compares the
' property with one parameter (FormatFilter: "Skratka3 = ?") for CriteriaOperator.Parse.
Public Class NazovPolaFiltra
    Public Sub New(meno As String)
        Me.Meno = meno
    End Sub
    Public ReadOnly Property Meno As String
    ''' <summary>The property compared with the criteria's one parameter: "Meno = ?".</summary>
    Public ReadOnly Property FormatFilter As String
        Get
            Return $"{Meno} = ?"
        End Get
    End Property
    Public Overrides Function ToString() As String
        Return Meno
    End Function
End Class

Public NotInheritable Class tDennikBase_
    Public Shared ReadOnly Property Ucet As New NazovPolaFiltra(NameOf(tDennikBase.Ucet))
End Class

Public NotInheritable Class tDokladOPF_
    Public Shared ReadOnly Property CisloExternejOBJ As New NazovPolaFiltra(NameOf(tDokladOPF.CisloExternejOBJ))
End Class

Public NotInheritable Class tDokladTyp_
    Public Shared ReadOnly Property Kod As New NazovPolaFiltra(NameOf(tDokladTyp.Kod))
End Class

Public NotInheritable Class tOrganizaciaBase_
    Public Shared ReadOnly Property Nazov As New NazovPolaFiltra(NameOf(tOrganizaciaBase.Nazov))
End Class

Public NotInheritable Class tStat_
    Public Shared ReadOnly Property Skratka3 As New NazovPolaFiltra(NameOf(tStat.Skratka3))
End Class
