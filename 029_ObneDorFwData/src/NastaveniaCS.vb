' Holds the database connection settings (provider, server, port, user, password, database name)
' on top of Fw.Base.Nastavenia, whose Subor, Uloz and Nacitaj members WebXpoHelper uses to save
' and reload them. Each property only reads or writes its backing field, so the field initializers
' are the values in effect until something assigns others.
Imports DevExpress.Xpo.DB.Exceptions
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.Data.SqlClient
Imports DevExpress.Utils.Commands

Public Class NastaveniaCS
  Inherits Fw.Base.Nastavenia

#Region "Attributy"

  ''' <summary>
  ''' Matched case-insensitively by WebXpoHelper against mysql, mssql, mssqlce, firebirdembed and
  ''' firebird; any other value makes it throw.
  ''' </summary>
  Private _provider As String = "MySQL"
  Private _server As String = "server5"
  ''' <summary>
  ''' Stays 0 unless set; WebXpoHelper treats 0 as no port and uses the connection-string overload
  ''' without one.
  ''' </summary>
  Private _port As Integer
  Private _uzivatel As String = "root"
  Private _heslo As String = "root"
  Private _databaza As String = "crm001"
  ' prepinac ci existuje Schema; pouziva sa pri programovo generovanych databazach
  Private _schemaAlreadyExists As Boolean = True
#End Region

#Region "Methods"

  Public Overridable Property Provider As String
    Get
      Return _provider
    End Get
    Set(value As String)
      _provider = value
    End Set
  End Property

  Public Overridable Property Server As String
    Get
      Return _server
    End Get
    Set(value As String)
      _server = value
    End Set
  End Property

  Public Property Port As Integer
    Get
      Return _port
    End Get
    Set(value As Integer)
      _port = value
    End Set
  End Property

  Public Overridable Property Uzivatel As String
    Get
      Return _uzivatel
    End Get
    Set(value As String)
      _uzivatel = value
    End Set
  End Property

  Public Overridable Property Heslo As String
    Get
      Return _heslo
    End Get
    Set(value As String)
      _heslo = value
    End Set
  End Property

  Public Overridable Property Databaza As String
    Get
      Return _databaza
    End Get
    Set(value As String)
      _databaza = value
    End Set
  End Property

  ''' <summary>
  ''' Starts True; WebXpoHelper then opens the store with AutoCreateOption.SchemaAlreadyExists, and
  ''' with DatabaseAndSchema when it is False.
  ''' </summary>
  <IgnoreDataMember>
  Public Property SchemaAlreadyExists As Boolean
    Get
      Return _schemaAlreadyExists
    End Get
    Set(value As Boolean)
      _schemaAlreadyExists = value
    End Set
  End Property
#End Region
End Class
