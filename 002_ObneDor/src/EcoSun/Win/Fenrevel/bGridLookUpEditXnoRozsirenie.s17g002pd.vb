Imports System.Runtime.CompilerServices

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s17g002pd: 002's print forms (TlacakODPFV) bind the document lookup as a member of the lookup edit; it is 036's
    ''' SpolFun.BindXpoGridLookup with the edit as its first argument.
    ''' </summary>
    Public Module bGridLookUpEditXnoRozsirenie
        <Extension>
        Public Sub BindXpoGridLookup(ByVal lLookUpEdit As Fw.Win.bGridLookUpEditXno, ByVal lDisplayMember As String, ByVal lDataSource As Object,
                                     ByVal lDataMember As String, ByVal lStlpce As String(), Optional ByVal lEditCollection As Object = Nothing,
                                     Optional ByVal lSirkaPopup As Integer = 0, Optional ByVal lTextPrazdny As String = "")
            Fw.Win.SpolFun.BindXpoGridLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, lEditCollection, lSirkaPopup, lTextPrazdny)
        End Sub
    End Module
End Namespace
