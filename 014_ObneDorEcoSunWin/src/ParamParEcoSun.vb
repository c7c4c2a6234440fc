''' <summary>
''' Holds state as publicly settable fields with no behavior of its own; LicencieReadOnly,
''' JeNacitanazZoznamu and ReadOnlyMod all start False.
''' </summary>
Public Class ParamParEcoSun
Friend NavrhSmsBrany As SmsBulkGateNavrh
Public lNastaveniaLicencie As Data.tLicencie
Public LicencieReadOnly As Boolean = False
Public lOrganizacia As Data.tOrganizacia
Public JeNacitanazZoznamu As Boolean = False
Public otLicencieZoznam As Data.tAktivacia
Public otLicencieZiadost As Data.tAktivaciaZiadost
Public VlastnikICO As String
Public VlastnikOrganizacia As Data.tOrganizacia
Public ReadOnlyMod As Boolean
End Class
