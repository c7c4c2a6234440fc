Option Strict On
Option Explicit On

Namespace EcoSun.Web
Partial Public Class frmAbout
End Class
End Namespace
