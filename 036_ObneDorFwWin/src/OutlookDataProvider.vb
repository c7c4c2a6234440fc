' Saves the items selected in the active Outlook window as files in the temporary folder, using
' Office interop: mails as .msg and contacts as .vcf. OutlookDataProvider.Open must succeed before
' SaveSelected, because it creates the Outlook Application object that SaveSelected reads. Each
' saved file is reported as a SavedOutlookFile with its type, path, subject or full name, and
' e-mail address.
Imports ObneDor.Fw.Base

#Region "OutlookDataProvider"

''' <summary>
''' Read-only record of one saved item; every field is set once in the constructor.
''' </summary>
Public Class SavedOutlookFile

    Public ReadOnly OutlookDataType As OutlookDataType
    Public ReadOnly FilePathName As String
    Public ReadOnly Description As String
    Public ReadOnly Mail As String

    Sub New(outlookDataType As OutlookDataType, filePathName As String, description As String, mail As String)
        Me.OutlookDataType = outlookDataType
        Me.FilePathName = filePathName
        Me.Description = description
        Me.Mail = mail
    End Sub

    ''' <summary>
    ''' Returns Nothing when the file no longer exists at FilePathName, e.g. after the temporary
    ''' file was deleted.
    ''' </summary>
    Public Function ToFileInfo() As IO.FileInfo
        Return If(IO.File.Exists(FilePathName), New IO.FileInfo(FilePathName), Nothing)

    End Function
End Class


Public Class OutlookDataProvider
    Private appOutlook As Microsoft.Office.Interop.Outlook.Application = Nothing

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns False instead of throwing when Outlook cannot be started; appOutlook then stays
    ''' Nothing.
    ''' </summary>
    Public Function Open() As Boolean
        Try
            appOutlook = New Microsoft.Office.Interop.Outlook.Application

            Return True
        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Items that are neither mails nor contacts are skipped. Any exception, including one caused
    ''' by a missing Open call, ends the loop silently and returns the entries saved so far,
    ''' possibly an empty list.
    ''' </summary>
    Public Function SaveSelected() As IReadOnlyList(Of SavedOutlookFile)
        Dim result As New List(Of SavedOutlookFile)
        Try
            For Each item In appOutlook.ActiveExplorer.Selection
                Dim [type] As OutlookDataType
                Dim description As String
                Dim mail = ""
                Dim saveTo As String
                If TypeOf item Is Microsoft.Office.Interop.Outlook.MailItem Then
                    Dim objMailItem As Microsoft.Office.Interop.Outlook.MailItem = CType(item, Microsoft.Office.Interop.Outlook.MailItem)
                    [type] = OutlookDataType.Mail
                    description = objMailItem.Subject
                    mail = objMailItem.SenderEmailAddress
                    saveTo = ToFilePathName(description, "msg")
                    objMailItem.SaveAs(saveTo, Microsoft.Office.Interop.Outlook.OlSaveAsType.olMSG)
                ElseIf TypeOf item Is Microsoft.Office.Interop.Outlook.ContactItem Then
                    Dim objContactItem As Microsoft.Office.Interop.Outlook.ContactItem = CType(item, Microsoft.Office.Interop.Outlook.ContactItem)
                    [type] = OutlookDataType.Contact
                    description = objContactItem.FullName
                    saveTo = ToFilePathName(description, "vcf")
                    mail = objContactItem.Email1Address
                    objContactItem.SaveAs(saveTo, Microsoft.Office.Interop.Outlook.OlSaveAsType.olVCard)
                Else
                    Continue For
                End If
                result.Add(New SavedOutlookFile([type], saveTo, description, mail))
            Next

        Catch
        End Try
        Return result
    End Function

    ''' <summary>
    ''' The file name is the cleaned, trimmed text plus the extension. Two items with identical
    ''' subjects or names therefore map to the same path, and the later SaveAs writes to that same
    ''' file.
    ''' </summary>
    Private Shared Function ToFilePathName(text As String, extension As String) As String
        Return IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Temp, $"{Trim(Retazce.KorektnyNazovSuboru(text))}.{extension}")
    End Function

End Class

#End Region
