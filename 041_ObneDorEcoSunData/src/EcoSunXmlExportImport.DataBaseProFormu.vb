Imports System.Runtime.CompilerServices
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Imports Newtonsoft.Json
Imports ObneDor.Fw.Data.GlobalDataError
Imports ObneDor.EcoSun.Data.EcosunXmlStruktury
Imports ObneDor.EcoSun.Data.EcosunXmlBase


Imports System.Web.Services.Description
Imports System.Xml.Serialization


Partial Public Class EcoSunXmlExportImport


#Region "Funkcie pre Get or Create"
#End Region


#Region "Pomocné funkcie"

#End Region


#Region "Import firma do dataabázy"

#End Region
End Class
