Imports System.Reflection

''' <summary>
''' Written from their callers: the settings and licences of the running application, which 041 reads
''' through the framework type (Uow.AplikaciaData.Nastavenia.Global..., oAplikaciaData.Licencie.AppJU).
''' The application's own data class (AplikaciaDataEcosun) declares them typed; here the same objects
''' are handed on, late bound as the callers use them.
''' </summary>
Partial Public Class AplikaciaData

    ''' <summary> The application's settings (NastaveniaEcoSun in EcoSun), or Nothing when it declares none. </summary>
    Public ReadOnly Property Nastavenia As Object
        Get
            Return VlastnostAplikacie(NameOf(Nastavenia))
        End Get
    End Property

    ''' <summary> The application's licences (tLicencie in EcoSun), or Nothing when it declares none. </summary>
    Public ReadOnly Property Licencie As Object
        Get
            Return VlastnostAplikacie(NameOf(Licencie))
        End Get
    End Property

    ''' <summary> The value of the property of that name which a subclass of AplikaciaData declares (the nearest one). </summary>
    Private Function VlastnostAplikacie(ByVal pMeno As String) As Object
        Dim typ As Type = Me.GetType()
        While typ IsNot Nothing AndAlso typ IsNot GetType(AplikaciaData)
            Dim vlastnost As PropertyInfo = typ.GetProperty(pMeno, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If vlastnost IsNot Nothing AndAlso vlastnost.GetIndexParameters().Length = 0 Then Return vlastnost.GetValue(Me, Nothing)
            typ = typ.BaseType
        End While
        Return Nothing
    End Function
End Class
