' Written from its callers: the VTZ program's global data (its data classes and 041's ImportVTZ name
' BelreZo.GlobalData). The framework's GlobalData is its base (collection security, unique codes, reload flags);
' this adds what the VTZ classes ask of it: the signed-in user, the locking option, the link to the
' accounting data (ObneDorDat, EcoSunDataCesta, the dodod export), the data-activity indicator and the
' data layer read from Data.cfg.
Imports DevExpress.Xpo

Namespace BelreZo
    Public Class GlobalData
        Inherits Global.ObneDor.Fw.Data.GlobalData

        ''' <summary>Grid visibility the attributes of the VTZ classes name as GlobalData.InGrid.</summary>
        Public NotInheritable Class InGrid
            Public Const Visible As Global.ObneDor.Fw.Data.InGrid = Global.ObneDor.Fw.Data.InGrid.Visible
            Public Const Hidden As Global.ObneDor.Fw.Data.InGrid = Global.ObneDor.Fw.Data.InGrid.Hidden
        End Class

        ''' <summary>The signed-in user; Nothing before the sign-in (then no rights are checked).</summary>
        Public NotInheritable Class User
            Public Shared AktualnyUzivatel As Global.BelreZo.ObneDor.System.Uzivatel
        End Class

        ''' <summary>The program's licence; a stand-in never grants one: Demo until the program sets what it has.</summary>
        Public Shared Licencia As Global.BelreZo.ObneDor.System.enumLicencia = Global.BelreZo.ObneDor.System.enumLicencia.Demo

        ''' <summary>Records of one kind a demo licence allows (the program sets it with the licence).</summary>
        Public Shared PocetZaznamov As Integer

        ''' <summary>Locking option every new unit of work of the program takes.</summary>
        Public Shared GlobalLockingOption As LockingOption = LockingOption.Optimistic

        ''' <summary>True when the program works over the accounting program's data (contacts go to its dodod table).</summary>
        Public Shared ObneDorDat As Boolean

        ''' <summary>Folder of the accounting program's data.</summary>
        Public Shared EcoSunDataCesta As String = String.Empty

        ''' <summary>Raised for a saved contact that is to be written into the accounting program's dodod table.</summary>
        Public Shared Event ExportDodod(pKontakt As Object)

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
        ''' Hands a saved contact on to the dodod export when the program works over the accounting data. A contact
        ''' that is Nothing is skipped; a failing export is written to the error log and does not stop the save.
        ''' </summary>
        Public Shared Sub TryExportDodod(pKontakt As Object)
            If Not ObneDorDat OrElse pKontakt Is Nothing Then Return
            Try
                RaiseEvent ExportDodod(pKontakt)
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, "TryExportDodod")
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
            ''' Reads the connection string of the VTZ database from a Data.cfg file (its first non-empty line, or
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
        End Class
    End Class
End Namespace
