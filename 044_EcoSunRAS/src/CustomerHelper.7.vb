Option Strict On

Imports System.Web.Mvc
Imports System.Web
Imports System.Net.Http
Imports System.Net.Http.Formatting

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Config
Imports ObneDor.Fw.Base.Localization
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Caching
Imports ObneDor.Fw.Web
Imports ObneDor.Fw.Mvc.Extensions
Imports ObneDor.Fw.Data


Partial Public Class CustomerHelper

End Class
