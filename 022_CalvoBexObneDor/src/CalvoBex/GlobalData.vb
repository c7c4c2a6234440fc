' Written from its callers: the CRM program's global data (its data classes and 041's ImportCRM name
' CalvoBex.GlobalData). The framework's GlobalData is its base (collection security, unique codes, reload and
' log flags); this adds what the CRM classes ask of it: the signed-in user, the locking option, which types
' carry record rights, the link to the accounting data (ObneDorDat, SelneRixDataCesta and the dodod export of
' ExportOASIS), the data-activity indicator, the meeting note of a task and the data layer read from Data.cfg.
Imports DevExpress.Xpo

Namespace Global.CalvoBex
    Public Class GlobalData
        Inherits Global.ObneDor.Fw.Data.GlobalData

        ''' <summary>Grid visibility the attributes of the CRM classes name as GlobalData.InGrid.</summary>
        Public NotInheritable Class InGrid
            Public Const Visible As Global.ObneDor.Fw.Data.InGrid = Global.ObneDor.Fw.Data.InGrid.Visible
            Public Const Hidden As Global.ObneDor.Fw.Data.InGrid = Global.ObneDor.Fw.Data.InGrid.Hidden
            Public Const Never As Global.ObneDor.Fw.Data.InGrid = Global.ObneDor.Fw.Data.InGrid.Never
        End Class

        ''' <summary>The signed-in user; Nothing before the sign-in (then no rights are checked).</summary>
        Public NotInheritable Class User
            Public Shared AktualnyUzivatel As Global.CalvoBex.ObneDor.System.Uzivatel
        End Class

        ''' <summary>Locking option every new unit of work of the program takes.</summary>
        Public Shared GlobalLockingOption As LockingOption = LockingOption.Optimistic

        ''' <summary>True when the program works over the accounting program's data (organisations go to its dodod table).</summary>
        Public Shared ObneDorDat As Boolean

        ''' <summary>Folder of the accounting program's data (its obnedor folder holds dodod.dbf).</summary>
        Public Shared SelneRixDataCesta As String = String.Empty

        ''' <summary>Raised when the data-activity indicator changes: True while objects are being written.</summary>
        Public Shared Event ZmenaIkonyDat(pZapis As Boolean)

        Private Shared _ZapisDat As Boolean
        ''' <summary>True between SetIconDataWrite and SetIconDataIdle.</summary>
        Public Shared ReadOnly Property ZapisDat As Boolean
            Get
                Return _ZapisDat
            End Get
        End Property

        Public Shared Sub SetIconDataWrite()
            _ZapisDat = True
            RaiseEvent ZmenaIkonyDat(True)
        End Sub

        Public Shared Sub SetIconDataIdle()
            _ZapisDat = False
            RaiseEvent ZmenaIkonyDat(False)
        End Sub

        ''' <summary>
        ''' Record rights (a type's Opravnenia collection, one row per user) apply to the types that carry them.
        ''' </summary>
        Public Shared Function UplatnitOpravnenie(pTyp As Type) As Boolean
            If pTyp Is Nothing Then Return False
            Return pTyp.GetProperty("Opravnenia", Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase) IsNot Nothing
        End Function

        ''' <summary>
        ''' Writes a saved organisation into the accounting program's dodod table when the program works over the
        ''' accounting data. A failing export is written to the error log and does not stop the save.
        ''' </summary>
        Public Shared Sub TryExportDodod(pOrganizacia As Global.CalvoBex.ObneDor.CRM.Organizacia)
            If Not ObneDorDat OrElse pOrganizacia Is Nothing Then Return
            Try
                Call New ExportOASIS().ExportDodod(pOrganizacia)
            Catch ex As Exception
                Global.ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(ex, "TryExportDodod", Nothing)
            End Try
        End Sub

        ''' <summary>Takes a deleted organisation out of the accounting program's dodod table, as TryExportDodod.</summary>
        Public Shared Sub TryExportDododDelete(pOrganizacia As Global.CalvoBex.ObneDor.CRM.Organizacia)
            If Not ObneDorDat OrElse pOrganizacia Is Nothing Then Return
            Try
                Call New ExportOASIS().ExportDododDeleted(pOrganizacia)
            Catch ex As Exception
                Global.ObneDor.Fw.Data.GlobalDataError.WriteErrorLog(ex, "TryExportDododDelete", Nothing)
            End Try
        End Sub

        Public NotInheritable Class Retazce
            Public Shared Function VratBajty(pVelkost As ULong) As String
                Return Global.ObneDor.Fw.Base.Retazce.VratBajty(pVelkost)
            End Function
            Public Shared Function IbaCisla(pText As String) As String
                Return Global.ObneDor.Fw.Base.Retazce.IbaCisla(pText)
            End Function
        End Class

        Public NotInheritable Class Subory
            Public Shared Function SuborTyp(pPripona As String) As String
                Return Global.ObneDor.Fw.Base.Subory.SuborTyp(pPripona)
            End Function
            Public Shared Function TypSuboruIkona(pPripona As String) As System.Drawing.Image
                Return Global.ObneDor.Fw.Base.Subory.TypSuboruIkona(pPripona)
            End Function
        End Class

        Public NotInheritable Class Data
            ''' <summary>
            ''' Reads the connection string of the CRM database from a Data.cfg file (its first non-empty line, or
            ''' the line pRiadok, counted from 1), makes the data layer over it, sets it as XPO's default and returns it.
            ''' </summary>
            Public Shared Function SetDefaultDataLayerFromDataCfg(pSubor As String, Optional pRiadok As Integer = 1) As IDataLayer
                Dim lRiadky = IO.File.ReadAllLines(pSubor).Select(Function(r) r.Trim).Where(Function(r) r.Length > 0).ToList
                If lRiadky.Count = 0 Then Throw New InvalidOperationException(String.Format("{0}: no connection string", pSubor))
                Dim lConnectionString = lRiadky(Math.Min(Math.Max(pRiadok, 1), lRiadky.Count) - 1)
                Dim lDataLayer = XpoDefault.GetDataLayer(lConnectionString, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
                XpoDefault.DataLayer = lDataLayer
                Return lDataLayer
            End Function

            ''' <summary>
            ''' The note of the meeting made from a task: pUvod (when given) first, then the task's description, its
            ''' organisation, who is responsible, its term and its own note, one line each; empty parts are left out.
            ''' </summary>
            Public Shared Function GetOznamOUlohe(pUloha As Global.CalvoBex.ObneDor.CRM.Uloha, pUvod As String) As String
                If pUloha Is Nothing Then Return pUvod
                Dim lRiadky As New List(Of String)
                If Not String.IsNullOrEmpty(pUvod) Then lRiadky.Add(pUvod)
                If Not String.IsNullOrEmpty(pUloha.Popis) Then lRiadky.Add("Úloha: " & pUloha.Popis)
                If pUloha.Organizacia IsNot Nothing Then lRiadky.Add("Organizácia: " & pUloha.Organizacia.Nazov)
                If pUloha.Zodpovedny IsNot Nothing Then lRiadky.Add("Zodpovedný: " & String.Format("{0} {1}", pUloha.Zodpovedny.Meno, pUloha.Zodpovedny.Priezvisko).Trim)
                If pUloha.TerminDokoncenia <> Date.MinValue Then
                    If pUloha.TerminDokonceniaDo > pUloha.TerminDokoncenia Then
                        lRiadky.Add(String.Format("Termín: {0:g} - {1:g}", pUloha.TerminDokoncenia, pUloha.TerminDokonceniaDo))
                    Else
                        lRiadky.Add(String.Format("Termín: {0:g}", pUloha.TerminDokoncenia))
                    End If
                End If
                If Not String.IsNullOrEmpty(pUloha.Poznamka) Then lRiadky.Add(pUloha.Poznamka)
                Return String.Join(Environment.NewLine, lRiadky)
            End Function
        End Class
    End Class
End Namespace
