Option Strict On
Option Explicit On

Namespace SelneRix.Web
Partial Public Class Testovanie1
End Class
End Namespace
