' Runs the object's validator on one property and reports that property's outcome as a tuple of
' (rule broken, error type, message). The first element is True when the rule failed, not when it
' passed.
Imports DevExpress.XtraEditors.DXErrorProvider

Public Module ExtensionsValidacia
    <System.Runtime.CompilerServices.Extension> Public Function ValidujPravidlo(businessObjekt As XPObjectObneDor, propertyName As String) As (Boolean, ErrorType, String)

        Dim validator = businessObjekt.Validator

        If validator Is Nothing Then
            Throw New Exception("Nie je možné validovať objekt - neexistuje validátor")
        End If

        validator.ValidujPravidlo(propertyName, businessObjekt)

        Dim prav As ValidacnePravidlo = Nothing
        ' After the run, PorusenePravidla holds the rule only if it failed, so a missing entry
        ' yields (False, None, empty).
        businessObjekt.PorusenePravidla.TryGetValue(propertyName, prav)

        If prav Is Nothing Then
            Return (False, ErrorType.None, String.Empty)
        Else
            Return (True, prav.TypChyby, prav.Sprava)
        End If

    End Function


End Module
