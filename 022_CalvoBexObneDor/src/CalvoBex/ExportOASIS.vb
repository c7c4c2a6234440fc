' Looks up an organization in a Visual FoxPro table, dodod, through the VFP OLE DB provider. It
' tries three keys in turn: z_r1, account ID, then upper-cased company name. Any code it finds is
' written back to the organization and committed. ExportDodod and ExportDododDeleted both start
' from that lookup and branch on whether a row was found. RozdelPSC reformats postal codes.
Imports CalvoBex.ObneDor
Imports System.Data.OleDb
Imports DevExpress.Xpo
Namespace Global.CalvoBex
Public Class ExportOASIS
    Private ObneDorDS As DataSet
    Private adapter As OleDbDataAdapter
    Private connection As OleDbConnection
    Private VFPcommand As OleDbCommand
    ''' <summary>
    ''' The obnedor folder serves as the OLE DB data source, and dodod.dbf inside it is the table
    ''' queried as "dodod".
    ''' </summary>
    Private lSelneRixCestaObneDor As String = GlobalData.SelneRixDataCesta & "\obnedor"
    Private lDododCesta As String = lSelneRixCestaObneDor & "\dodod.dbf"


    Public Sub ExportDododDeleted(lOrganizacia As ObneDor.CRM.Organizacia)

        Dim lfoundZ_r1 As String = ""
        ' The lookup returns False only when the table file is missing. In that case nothing
        ' further is done.
        If ZistiZ_r1_zDododu(lOrganizacia, lfoundZ_r1) Then

            If lfoundZ_r1 IsNot Nothing Then
                ZmazVDodode(lOrganizacia, lDododCesta)
            End If
        End If

    End Sub


    Public Function ZistiZ_r1_zDododu(lOrganizacia As ObneDor.CRM.Organizacia, ByRef lfoundZ_r1 As String) As Boolean
        ' A missing file is logged and the method returns False without opening a connection.
        If ObneDor.My.Computer.FileSystem.FileExists(lDododCesta) = False Then
            GlobalDataError.WriteErrorLog(New Exception, "Neexistuje exportný súbor " & lDododCesta, Nothing)
            Return False
        End If
        Dim sConnection = "Provider=VFPOLEDB.1;Data Source=" & lSelneRixCestaObneDor
        Using myConnection As New OleDbConnection(sConnection)
            myConnection.Open()
            Dim sql As String = ""
            ' OLE DB binds "?" placeholders by position, so each command carries exactly one
            ' parameter in that slot.
            sql = "SELECT z_r1 FROM dodod where z_r1=?"
            VFPcommand = New OleDbCommand(sql, myConnection)
            ' A Nothing z_r1 is sent as an empty string so the parameter always has a value.
            VFPcommand.Parameters.AddWithValue("z_r1", If(lOrganizacia.z_r1, ""))
            ' ExecuteScalar yields Nothing when no row matches, which triggers the next fallback
            ' key.
            lfoundZ_r1 = VFPcommand.ExecuteScalar
            If lfoundZ_r1 Is Nothing Then
                sql = "SELECT z_r1 FROM dodod where ucet=?"
                VFPcommand = New OleDbCommand(sql, myConnection)
                VFPcommand.Parameters.AddWithValue("ucet", lOrganizacia.IdOrganizacie.Trim)
                lfoundZ_r1 = VFPcommand.ExecuteScalar
                If lfoundZ_r1 Is Nothing Then
                    sql = "SELECT z_r1 FROM dodod where upper(firma)=?"
                    VFPcommand = New OleDbCommand(sql, myConnection)
                    ' Both sides are upper-cased so the name match ignores case.
                    VFPcommand.Parameters.AddWithValue("firma", lOrganizacia.Nazov.Trim.ToUpper)
                    lfoundZ_r1 = VFPcommand.ExecuteScalar
                End If
            End If

            myConnection.Close()
            If lfoundZ_r1 IsNot Nothing Then
                ' The organization is saved and committed only when the found code differs. The
                ' cast requires its session to be a UnitOfWorkSun.
                If lfoundZ_r1 <> lOrganizacia.z_r1 Then
                    lOrganizacia.z_r1 = lfoundZ_r1
                    lOrganizacia.Save()
                    CType(lOrganizacia.Session, UnitOfWorkSun).CommitChanges()
                End If
            End If

        End Using
        ' True means the table was searched. lfoundZ_r1 being Nothing then means no match on any
        ' key.
        Return True
    End Function


    Public Sub ExportDodod(lOrganizacia As ObneDor.CRM.Organizacia)
        Dim lfoundZ_r1 As String = ""
        If ZistiZ_r1_zDododu(lOrganizacia, lfoundZ_r1) Then

            ' No match leads to the add path, and a match leads to the update path.
            If lfoundZ_r1 Is Nothing Then
                PridajDoDododu(lOrganizacia, lDododCesta)
            Else
                AktualizujDodod(lOrganizacia, lfoundZ_r1, lDododCesta)
            End If
        End If

    End Sub


    Private Sub PridajDoDododu(Org As ObneDor.CRM.Organizacia, lDododCesta As String)
        ZapisDoDododu(Org, lDododCesta, True)

    End Sub


    Private Sub AktualizujDodod(Org As ObneDor.CRM.Organizacia, foundZ_r1 As String, lDododCesta As String)

        ZapisDoDododu(Org, lDododCesta, False)
    End Sub

    Private Sub ZmazVDodode(Org As ObneDor.CRM.Organizacia, lDododCesta As String)

    End Sub

    Private Sub ZapisDoDododu(Org As ObneDor.CRM.Organizacia, lDododCesta As String, Pridaj As Boolean)

    End Sub

    ''' <summary>
    ''' Keeps only digits and puts a space after the third one: "SK-811 01" and "81101" both become
    ''' "811 01". Exactly three digits give "811", because Trim removes the trailing space.
    ''' </summary>
    Private Shared Function RozdelPSC(lstring As String) As String
        Dim lCounter As Byte = 0
        Dim lResult As String = ""
        For Each lChar As Char In lstring
            If IsNumeric(lChar) Then
                lCounter += 1
                lResult = lResult & lChar
                If lCounter = 3 Then
                    lResult = lResult & " "
                End If
            End If
        Next
        Return lResult.Trim
    End Function

End Class
End Namespace
