Imports System.IO
Imports DevExpress.Xpo

Namespace BelreZo
Public Class GlobalDataError

    ' prefixe:
    ' m_... member variables of class (inside class)
    ' p_... parameters (of functions, subs, constructors)
    ' l_... locals (of functions, subs), also on page
    ' f_... function (as prefix)
    ' tx_/lbl_... textBox/label, etc.
    ' bt_... button
    ' chk_... checkBox

    Public Shared ErrorLogFile As String = "Error.txt"

    ''' <summary>
    ''' Overload for callers with no function name; the "Funkcia" line is then left out of the
    ''' entry.
    ''' </summary>
    Public Shared Sub WriteErrorLog(ByVal ex As Exception)
        WriteErrorLog(ex, String.Empty)
    End Sub

    ''' <summary>
    ''' Appends one entry per call: time, user, connection string, connection state, optional
    ''' function name, exception type, message and stack trace, then a separator. ErrorLogFile is
    ''' relative, so it resolves against the current working directory.
    ''' </summary>
    Public Shared Sub WriteErrorLog(ByVal ex As Exception, ByVal funkcia As String)
        Dim l_File As StreamWriter
        Dim l_User As ObneDor.System.Uzivatel
        ' Logged as is when XPO has no default data layer; the state then stays empty.
        Dim l_connText As String = "Neexistuje"
        Dim l_connState As String = ""
        l_File = My.Computer.FileSystem.OpenTextFileWriter(ErrorLogFile, True) ' l_File je premenná predstavujúca
        '                                                                  momentálne otvorený Log súbor.
        ' Teraz zapíšeme do denníka 
        If Not (l_File Is Nothing) Then

            ' zapíšeme čas chyby
            l_File.WriteLine("Dátum: {0}", Now)

            ' zapíšeme informácie o užívateľovi
            l_User = GlobalData.User.AktualnyUzivatel ' My Global aktuálny používateľ - ak je Nothing, startu
            If Not (l_User Is Nothing) Then
                l_File.WriteLine("Užívateľ: {0}", l_User.LoginMeno)
            Else
                ' No current user yet, so the user field is written empty.
                l_File.WriteLine("Užívateľ: {0}", "")
            End If

            If Not (XpoDefault.DataLayer Is Nothing) Then
                l_connText = XpoDefault.DataLayer.Connection.ConnectionString
                l_connState = XpoDefault.DataLayer.Connection.State.ToString()
                ' heslo do denníka nezapisujeme
                Try
                    ' Re-parsing masks both key spellings; a string the builder cannot parse is
                    ' logged as "?" rather than raw.
                    Dim l_builder As New System.Data.Common.DbConnectionStringBuilder()
                    l_builder.ConnectionString = l_connText
                    For Each l_kluc As String In New String() {"Password", "Pwd"}
                        If l_builder.ContainsKey(l_kluc) Then l_builder(l_kluc) = "*****"
                    Next
                    l_connText = l_builder.ConnectionString
                Catch
                    l_connText = "?"
                End Try
            End If
            l_File.WriteLine("DB spojenie: {0}", l_connText)
            l_File.WriteLine("Stav spojenia: {0}", l_connState)

            ' zapíšeme funkciu ak bola zadaná
            If Not String.IsNullOrEmpty(funkcia) Then
                l_File.WriteLine("Funkcia: {0}", funkcia)
            End If

            ' Ideme zapísať Chybu (Exception)
            l_File.WriteLine("{0} - {1}", ex.[GetType]().ToString(), ex.Message)
            l_File.WriteLine(ex.StackTrace)

            ' The file is only appended to, so this line separates one entry from the next.
            l_File.WriteLine("---------------------------------------------------------")

            ' Zatvoríme log súbor.
            l_File.Close()
            l_File = Nothing
        End If
    End Sub

End Class
End Namespace
