Public Class GridFormParametre
    Public RezimFormu As eFormRezim = eFormRezim.Nedefinovany
    Public Criteria As DevExpress.Data.Filtering.CriteriaOperator 'filtračné kritéria
    Public TypZobrazenia As Integer = 0
    Public VolajuciPrvok As Control

    Public ParentObject As Fw.Data.XPObjectObneDor 'object v ktorom je jedno pole ako zoznam
    Public Member As String 'názov pola ktoré drží zoznam 
    Public PomocnyObjekt As Object 'v prípade že treba
    Public PanelRezim As ePanelRezim
    ''' <summary>
    ''' Stays Guid.Empty until a row is activated, which tells callers nothing was chosen.
    ''' </summary>
    Public OidEditObjectu As Guid 'v prípade aktivácie vybranéh riadku sa zapíše oid do tejto premennej
    Public ParametrePreVyber As Object

    Public DajLenPrezeranie As Boolean

End Class
