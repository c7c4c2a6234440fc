' Persists a short postfix text, limited to 20 characters and indexed, with a description as an
' XPO lookup-table record, and offers shared helpers that check or clean strings against a set of
' forbidden characters. The constructor registers a new tPostfixObrazkyValidator globally and
' passes it to InitValidator, so each instance is wired to validation when it is created. ZleZnaky
' merges a fixed punctuation set with the platform's invalid file-name characters. MaZleZnaky
' tests a string against that merged set and OdstranZleZnaky rewrites it, and both handle null or
' empty input as a special case.
Imports System.ComponentModel
Imports DevExpress.Utils.ConditionalFormattingRichEdit
Imports DevExpress.Spreadsheet
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.All), TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe), NazovTabulky("PostfixObrazky", "PostfixObrazky")>
Public Class tPostfixObrazky
    Inherits XPObjectObneDor

    <NonPersistent> Public Shared EditForm As System.Type
    <NonPersistent> Public Shared GridForm As System.Type

    <Size(20), DXDisplayName(GetType(tPostfixObrazky), "FwDataRes", "TextPostFix", "Text"), Indexed>
    Public Property Text As String
        Get
            Return _TextPostFix
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Text), _TextPostFix, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPostfixObrazky), "FwDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(Popis), _Popis, value)
        End Set
    End Property
    Private _TextPostFix As String
    Private _Popis As String

    Public Sub New(session As Session)
        MyBase.New(session)
        Dim validator = ValidatorGlobal.PridajValidator(New tPostfixObrazkyValidator())
        InitValidator(validator)
    End Sub
    <DXDisplayName(GetType(tPostfixObrazky), "FwDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Text
        End Get
    End Property

    Public Shared ReadOnly Property ZleZnaky As String
        Get
            ' Union drops duplicates, so a character found in both sets appears once, and the
            ' combined string is rebuilt on every access.
            Return New [String](ZleZnaky1.Union(ZleZnaky2).ToArray())
        End Get
    End Property

    Public Shared ReadOnly Property ZleZnaky1 As String
        Get
            Return "_\/:.*?!&><" & ControlChars.Quote
        End Get
    End Property

    Public Shared ReadOnly Property ZleZnaky2 As [String]
        Get
            Return New [String](IO.Path.GetInvalidFileNameChars())
        End Get
    End Property

    ''' <summary>
    ''' Returns True if the input is null or empty or holds any forbidden character: "a/b" gives
    ''' True, "ab" gives False.
    ''' </summary>
    Public Shared Function MaZleZnaky(ByVal lodkial As String) As Boolean
        Dim lENRESULT As Boolean = False
        Dim defaultt As String = lodkial
        If Not [String].IsNullOrEmpty(lodkial) Then

            For Each znak As Char In lodkial
                If (ZleZnaky.Contains(znak)) Then
                    lENRESULT = True
                    Exit For
                End If
            Next
        Else
            lENRESULT = True

        End If
        Return lENRESULT
    End Function
    Public Shared Function OdstranZleZnaky(ByVal lodkial As String) As String
        Dim lENRESULT As String = lodkial
        If Not [String].IsNullOrEmpty(lodkial) Then

            For Each znak As Char In lodkial
                If (ZleZnaky.Contains(znak)) Then
                    ' Replace swaps every occurrence at once, so "a/b.c" becomes "a-b-c", and
                    ' later repeats of the same character find nothing left to change.
                    lENRESULT = lENRESULT.Replace(znak, "-")
                End If
            Next
        Else
            ' Null or empty input yields the literal "InText" instead of an empty result.
            lENRESULT = "InText"
        End If
        Return lENRESULT
    End Function

End Class
