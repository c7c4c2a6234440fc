Imports DevExpress.Utils.Zip
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Forms
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.XtraPrinting
Imports System.Data.Common
Imports ObneDor.Fw.Data
Imports DevExpress.Printing
Imports Document = DevExpress.XtraRichEdit.API.Native.Document
Imports DevExpress.XtraRichEdit.Model.History
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Compression
Partial Class uWordPrevAncestor
#Region "Základné premenne"

#End Region

End Class
