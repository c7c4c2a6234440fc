Partial Public Class SqlDataHelper
    ''' <summary> Default row count above which a grid no longer keeps its focused position on reload (0 = no limit). </summary>
    Public Const K_LimitPreUchovaniePozicieDefault As Integer = 5000
End Class
