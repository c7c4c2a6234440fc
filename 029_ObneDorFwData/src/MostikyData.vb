' Holds one MostikData per application type and fans initialization out to them, either to every
' entry or to a single type. A shared instance is published only through SetInstance, so Instance
' returns Nothing until some code calls it.
Imports ObneDor.Fw.Base

Public Class MostikyData
    Inherits MostikyBase


    ''' <summary>
    ''' Each application type maps to at most one entry, because dictionary keys are unique.
    ''' </summary>
    Public Mostiky As New Dictionary(Of eAplikaciaTyp, MostikData)

    Public Overridable Sub InitData(ByVal lAplikaciaData As AplikaciaData, ByVal lenRocne As eRocneKonverzie)
        For Each kvp As KeyValuePair(Of eAplikaciaTyp, MostikData) In Mostiky
            kvp.Value.InitData(lAplikaciaData, lenRocne)
        Next kvp
    End Sub
    Public Overridable Sub InitData(ByVal leAplikaciaTyp As eAplikaciaTyp, ByVal lAplikaciaData As AplikaciaData, ByVal lenRocne As eRocneKonverzie)
        ' An application type with no entry is silently ignored, which the next method also does.
        If Mostiky.ContainsKey(leAplikaciaTyp) Then Mostiky(leAplikaciaTyp).InitData(lAplikaciaData, lenRocne)
    End Sub
    Public Overridable Sub InicializujRocneTabulky(ByVal leAplikaciaTyp As eAplikaciaTyp, ByVal lAplikaciaData As AplikaciaData)
        If Mostiky.ContainsKey(leAplikaciaTyp) Then Mostiky(leAplikaciaTyp).InicializujRocneTabulky(lAplikaciaData)
    End Sub

    Private Shared _instance As MostikyData
    ''' <summary>
    ''' Only this class and its subclasses can set the shared instance, and each call replaces the
    ''' previous one.
    ''' </summary>
    Protected Shared Sub SetInstance(value As MostikyData)
        _instance = value
    End Sub
    Public Shared ReadOnly Property Instance As MostikyData
        Get
            Return _instance
        End Get
    End Property

    Public Sub New()
        MyBase.New()

    End Sub

End Class
