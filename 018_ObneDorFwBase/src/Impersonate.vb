' Logs a user on through advapi32, duplicates the token at impersonation level and makes the
' current thread run as that user. It hands back the WindowsImpersonationContext, which the caller
' keeps and passes to RevertUser to end the impersonation. Nothing comes back when token
' duplication fails, and the Finally block handles the native token handles on every exit.
Imports System.Runtime.InteropServices
Imports System.Security.Principal

''' <summary>
''' Summary description for Impersonate
''' </summary>
Public Class Impersonate
    Private Enum SECURITY_IMPERSONATION_LEVEL
        SecurityAnonymous
        SecurityIdentification
        SecurityImpersonation
        SecurityDelegation
    End Enum
    Private Declare Function LogonUser Lib "advapi32.dll" Alias "LogonUser" (ByVal pszUsername As [String], ByVal pszDomain As [String], ByVal pszPassword As [String], ByVal dwLogonType As Integer, ByVal dwLogonProvider As Integer, ByRef phToken As IntPtr) As Boolean
    Private Declare Auto Function CloseHandle Lib "kernel32.dll" Alias "CloseHandle" (ByVal handle As IntPtr) As Boolean
    Private Declare Auto Function DuplicateToken Lib "advapi32.dll" (ByVal ExistingTokenHandle As IntPtr, ByVal SECURITY_IMPERSONATION_LEVEL As Integer, ByRef DuplicateTokenHandle As IntPtr) As Boolean


    Public Shared Function ImpersonateUser(ByVal sUsername As String, ByVal sPassword As String, ByVal sDomain As String) As WindowsImpersonationContext
        Dim tokenHandle As New IntPtr(0)
        Dim dupeTokenHandle As New IntPtr(0)

        tokenHandle = IntPtr.Zero
        dupeTokenHandle = IntPtr.Zero
        ' Check if the user gave the domain.  If not, use the machine name
        ' which makes the call local to the computer. 
        If sDomain = "" Then
            sDomain = Environment.MachineName

        End If
        Try
            Dim ErrorMessage As String = Nothing
            ' Logon type 2 and provider 0 are the Win32 interactive logon and the default
            ' provider. The method does not stop here on failure.
            Dim Success As Boolean = LogonUser(sUsername, sDomain, sPassword, 2, 0, tokenHandle)
            If False = Success Then
                Dim ret As Integer = System.Runtime.InteropServices.Marshal.GetLastWin32Error()
                ErrorMessage = "LogonUser() failed with error code: " & ret & vbCrLf
            End If
            ErrorMessage &= "Before impersonation: " & WindowsIdentity.GetCurrent().Name & vbCrLf

            ' Level 2 is SecurityImpersonation in the enum above. On failure the method returns
            ' Nothing, so callers must check the result before using it.
            Dim duped As Boolean = DuplicateToken(tokenHandle, 2, dupeTokenHandle)
            If False = duped Then
                Dim ret As Integer = System.Runtime.InteropServices.Marshal.GetLastWin32Error()
                CloseHandle(tokenHandle)
                ErrorMessage &= "DuplicateToken() failed with error code: " & ret & vbCrLf
                Return Nothing
            End If

            ' The token that is passed to the following constructor must 
            ' be a primary token in order to use it for impersonation. 
            Dim newId As New WindowsIdentity(dupeTokenHandle)
            ' Impersonation lasts from here until RevertUser calls Undo on the returned context.
            Dim impersonatedUser As WindowsImpersonationContext = newId.Impersonate()

            ' Check the identity. 
            ErrorMessage &= "After impersonation: " & WindowsIdentity.GetCurrent().Name & vbCrLf

            Return impersonatedUser

        Catch ex As Exception
            ' Exceptions are rethrown unchanged, and the Finally block still runs.
            Throw
        Finally
            ' This also runs after both Return statements, before the caller receives the result.
            If tokenHandle <> IntPtr.Zero Then CloseHandle(tokenHandle)
            If dupeTokenHandle <> IntPtr.Zero Then CloseHandle(dupeTokenHandle)
        End Try
    End Function
    ''' <summary>
    ''' Undo ends the impersonation. Passing the Nothing returned on failure raises a
    ''' NullReferenceException.
    ''' </summary>
    Public Shared Sub RevertUser(ByVal user As WindowsImpersonationContext)
        user.Undo()
    End Sub
End Class
