' Defines a persisted lookup entry with three grid-visible text columns: a code of up to 10
' characters, a deadline text of up to 50 and a description of up to 250, each starting empty.
Imports DevExpress.Xpo

Namespace BelreZo.ObneDor.VTZ
''' <summary>
''' Číselník Skupiny zariadenia, Revíznych lehôť a kódu
''' </summary>
Public Class CisSkupina
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    <ShowInGrid(), DisplayName("Kód skupiny"), Size(10)> Public SkupinaKod As String = ""
    ''' <summary>
    ''' This is free text rather than a number, so no code here can compute dates from it.
    ''' </summary>
    <DisplayName("Revízne lehoty"), Size(50), ShowInGrid()> Public RevizneLehoty As String = ""
    <DisplayName("Popis skupiny"), Size(250), ShowInGrid()> Public SkupinaNazov As String = ""

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
End Class
End Namespace
