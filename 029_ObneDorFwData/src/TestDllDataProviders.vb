' Checks whether the client library for the configured database provider can be loaded, by
' constructing one of that provider's types, and turns the outcome into a message. TestDll is the
' only public entry. It looks up the expected DLL file names through VratZoznamDll, then calls one
' per-provider test method. An empty string means the check passed. Otherwise the text carries the
' exception message, and when the failure reaches TestDll's own Catch, it also lists the DLL names
' that were looked for.
Imports MySql.Data.MySqlClient
Imports Npgsql
Imports System.Data.Common

Public Class TestDllDataProviders

    ''' <summary>
    ''' Returns String.Empty when the provider is xml or its test returns Nothing. For MySQL the
    ''' list has two names, so Hlaska becomes "MySql.Data.dll" + CrLf + "MyPomSql.Data.dll" + CrLf.
    ''' That text appears only if an exception reaches the Catch below; an exception returned by a
    ''' test method yields just its Message.
    ''' </summary>
    Public Shared Function TestDll(lXPOProviders As tDatoveProstredie) As String
        Dim lResult As Exception = Nothing
        Dim Hlaska As String = String.Empty
        Dim DllList As String() = Nothing

        Try
            If lXPOProviders.XpoProvider <> eXPOProviders.xml Then
                DllList = VratZoznamDll(lXPOProviders.XpoProvider)
                ' DllList is Nothing for providers without a file list, which leaves Hlaska empty.
                If Not DllList Is Nothing Then
                    For Each Subor As String In DllList
                        Hlaska += Subor + vbCrLf
                    Next
                End If

                ' Each test method returns the exception it catches, or Nothing when its
                ' constructor ran without error.
                Select Case lXPOProviders.XpoProvider

                    Case eXPOProviders.MSAccess
                        lResult = TestMSAccess()

                    Case eXPOProviders.MySQL
                        lResult = TestMySQL()

                    Case eXPOProviders.XML
                        lResult = Nothing

                    Case eXPOProviders.MSSQL
                        lResult = TestMSSQL()

                    Case eXPOProviders.MSSQLCE
                        lResult = TestMSSQLCE()

                    Case eXPOProviders.Oracle
                        lResult = TestOracle()

                    Case eXPOProviders.PostgreSQL
                        lResult = TestPostgreSQL()

                    Case eXPOProviders.Firebird
                        lResult = TestFirebirdEmbed()

                    Case eXPOProviders.FirebirdEmbed
                        lResult = TestFirebird()

                End Select
            End If
        Catch ex As Exception
            ' Receives whatever DllList held when the failure happened, which may still be
            ' Nothing.
            NakopirijDLL(DllList)
            Return vbCrLf & ex.Message & vbCrLf & vbCrLf & My.Resources.Hľadané_DLL_súbory & vbCrLf & Hlaska & vbCrLf
        End Try


        If lResult Is Nothing Then
            Return String.Empty
        Else
            Return lResult.Message
        End If
    End Function

    ''' <summary>
    ''' Returns at once when there is no file list, as for providers whose entry in VratZoznamDll is
    ''' Nothing.
    ''' </summary>
    Private Shared Sub NakopirijDLL(ZoznamDll As String())
        If ZoznamDll Is Nothing Then
            Exit Sub
        End If

        For Each Subor As String In ZoznamDll
        Next

    End Sub

    ''' <summary>
    ''' Maps a provider to its DLL file names by splitting a semicolon-separated string, e.g.
    ''' "MySql.Data.dll;MyPomSql.Data.dll" gives a two-element array. Providers set to Nothing
    ''' return Nothing. For xml the initial String.Empty survives, so Split returns one empty
    ''' element.
    ''' </summary>
    Private Shared Function VratZoznamDll(leXPOProviders As eXPOProviders) As String()
        Dim ZoznamDLL As String = String.Empty

        If leXPOProviders <> eXPOProviders.xml Then
            Select Case leXPOProviders
                Case eXPOProviders.MSAccess
                    ZoznamDLL = Nothing
                Case eXPOProviders.MySQL
                    ZoznamDLL = "MySql.Data.dll;MyPomSql.Data.dll"
                Case eXPOProviders.XML
                    ZoznamDLL = Nothing
                Case eXPOProviders.MSSQL
                    ZoznamDLL = Nothing
                Case eXPOProviders.MSSQLCE
                    ZoznamDLL = Nothing
                Case eXPOProviders.Oracle
                    ZoznamDLL = Nothing
                Case eXPOProviders.PostgreSQL
                    ZoznamDLL = "Npgsql.dll"
                Case eXPOProviders.FirebirdEmbed
                    ZoznamDLL = Nothing
                Case eXPOProviders.Firebird
                    ZoznamDLL = "FirebirdSql.Data.FirebirdClient.dll"
            End Select
        End If

        If ZoznamDLL IsNot Nothing Then
            Return ZoznamDLL.Split(";"c)
        Else
            Return Nothing
        End If

    End Function

    Private Shared Function TestMSAccess() As Exception

        Try
        Catch ex As Exception
            Return ex
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Creating a connection object forces the provider assembly to be resolved; the object is
    ''' discarded and no connection is opened.
    ''' </summary>
    Private Shared Function TestMySQL() As Exception

        Try
            Dim DLL = New MySqlConnection()
        Catch ex As Exception
            Return ex
        End Try

        Return Nothing
    End Function

    Private Shared Function TestMSSQL() As Exception

        Try
            Dim DLL = New System.Data.SqlClient.SqlConnection()
        Catch ex As Exception
            Return ex
        End Try

        Return Nothing
    End Function

    Private Shared Function TestMSSQLCE() As Exception

        Try
        Catch ex As Exception
            Return ex
        End Try

        Return Nothing
    End Function

    Private Shared Function TestOracle() As Exception

        Try
        Catch ex As Exception
            Return ex
        End Try

        Return Nothing
    End Function

    Private Shared Function TestPostgreSQL() As Exception

        Try
            Dim DLL = New NpgsqlConnection()
        Catch ex As Exception
            Return ex
        End Try

        Return Nothing
    End Function

    Private Shared Function TestFirebird() As Exception

        Try
            Dim DLL = New FirebirdSql.Data.FirebirdClient.FbCommand()
        Catch ex As Exception
            Return ex
        End Try

        Return Nothing
    End Function

    Private Shared Function TestFirebirdEmbed() As Exception

        Try
            Dim DLL = New FirebirdSql.Data.FirebirdClient.FbCommand()
        Catch ex As Exception
            Return ex
        End Try

        Return Nothing
    End Function

End Class
