' Ties a lookup to a parent XPObjectObneDor and a DetailMember. BeforeEditFormShowDialog passes
' the form ByRef, so a handler can swap it for another.
Imports ObneDor.Fw.Data

Public Interface ILookUpObneDor

    ReadOnly Property IPomocnyObject As Object
    ReadOnly Property IAplikaciaWin As AplikaciaWin


    Property ParentObject As XPObjectObneDor
    Property DetailMember As String
    Event BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail)
    Event MenilNaFormulari()

End Interface
