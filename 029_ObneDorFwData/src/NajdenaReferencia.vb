' Plain data holder pairing XPO class metadata with text, count and flags.
Imports System.Xml.Serialization

Public Class NajdenaReferencia
    Public ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo
    Public Polia As String
    Public Pocet As Integer
    Public ToRemove As Boolean = False
    Public IsAssociation As Boolean = False
End Class
