' An ordered list that pairs XPO member metadata with a value, and adds no behaviour of its own.
Imports System.Data.SqlClient
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.Runtime.CompilerServices

Public Class PropertyValueStore
  Inherits List(Of KeyValuePair(Of DevExpress.Xpo.Metadata.XPMemberInfo, Object))

End Class
