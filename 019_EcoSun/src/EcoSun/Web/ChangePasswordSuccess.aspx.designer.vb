Option Strict On
Option Explicit On


Namespace EcoSun.Web
Partial Public Class ChangePasswordSuccess
End Class
End Namespace
