' Defines a delete rule keyed "DeleteRef" that fails while the object still has active references,
' and puts the text of those references into its message. It inherits ValidaciaDelete but replaces
' its check entirely, so the base permission test is not applied through this rule.
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo.XpoDefault
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Exceptions

Public Class ValidaciaDeleteReferencie
    Inherits ValidaciaDelete

    Private BO As XPObjectObneDor

    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    Public Sub New()
        Druh = eDruhPravidla.Delete
        PropertyName = "DeleteRef"
        Sprava = My.Resources.Tento_záznam_je_použitý_ako_re & vbNewLine
        TypChyby = ErrorType.Critical

    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean

        ' An empty Oid short-circuits to valid without querying references.
        If BussinessObjekt.Oid = Guid.Empty Then
            Return True
        End If

        If BussinessObjekt.MaAktivneReferencie Then
            ' The message is rebuilt on each failing call, so it lists the references found at
            ' that moment.
            Sprava = My.Resources.Záznam_je_použitý_ako_referenc & vbNewLine & BussinessObjekt.AktivneReferencieText
            Return False

        End If

        Return True

    End Function





    Private Function ProcessReferences(theObject As Object, member As XPMemberInfo) As Object

        Dim RetValue As Object

        RetValue = BO.UplatnitDeleteReferenciu(theObject, member)

        Return RetValue

    End Function


    Private Shared Function ClearReferences1(theObject As Object, member As XPMemberInfo) As Object

        Return theObject


    End Function

End Class
