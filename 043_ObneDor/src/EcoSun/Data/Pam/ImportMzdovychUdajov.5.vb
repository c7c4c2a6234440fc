' Three import routines read tables exported from a Visual FoxPro payroll installation through the
' VFPOLEDB provider and rebuild the matching records in the application database. Each routine
' exits silently when its .dbf file is missing. Each then turns Deleted off so FoxPro's deletion
' mark can be read as del_zaznam, fills the shared ObneDorDSKmen dataset through the shared
' adapter field, and disposes the dataset at the end. Inside an XPO unit of work it first deletes
' records created by an earlier import and commits, then walks the rows, resolving each employment
' by its Cislo before creating new objects, and commits again. Progress goes out through the
' Informuj event, and because dataset and adapter are instance fields, calls on one instance have
' to run one after another.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Pam
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win



Namespace EcoSun.Data.Pam

Partial Public Class ImportMzdovychUdajov
  Implements IDisposable


  ''' <summary>
  ''' Imports quarterly bonuses from qodmeny.dbf as tPamPriemeryNaNahradu records with Priemer 0 and
  ''' Importovane set. Rows whose employment number is not found are counted but create nothing.
  ''' </summary>
  Public Sub importQOdmienPrePriemerPPU(lAdresaPam As String)
#Region "VFP - tabuľka qodmeny.dbf"
    '        FIELD_NAME       FIELD_NAME       DATA_TYPE        FIELD_SIZE       FIELD_SCALE      FIELD_SCALE
    '  ------   ------   ------   ------   ------
    '  1		osc		C		6		0
    '  2		druh		C		6		0
    '  3		nakvartal
    '  4		kvartal		N		0		0
    '  5		rok		    N		0		0
    '  6		odmena		N		12		2
    ' 7   obdobie      D      8


#End Region

    ' The file check and the OLE DB data source both use the ExportEcosunNet folder, and the query
    ' also names the table by its full path.
    Dim lAdresaPamExport As String = lAdresaPam & "\pamw\ExportEcosunNet"
    If (My.Computer.FileSystem.FileExists(lAdresaPamExport & "\qodmeny.dbf") = False) Then
      Exit Sub
    End If

    Dim ConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamExport
    Dim query As String
    Using connection As New System.Data.OleDb.OleDbConnection(ConnectionString)
      query = String.Empty
      connection.Open()

      ' With Deleted off, FoxPro also returns records marked for deletion, and deleted() exposes
      ' the mark, so such rows are skipped in the loop rather than hidden by the provider.
      Dim cmd As New System.Data.OleDb.OleDbCommand("Set Deleted Off", connection)
      cmd.ExecuteNonQuery()

      query = String.Format("SELECT deleted() as del_zaznam, osc, druh, kvartal, rok, odmena, nakvartal, obdobie FROM {0}\qodmeny", lAdresaPamExport)

      adapter = New System.Data.OleDb.OleDbDataAdapter(query, connection)
      Me.ObneDorDSKmen = New DataSet
      adapter.Fill(Me.ObneDorDSKmen, "qodmeny")

      'tabulka so vsetkymi odmenami
      Dim lDT As DataTable = Me.ObneDorDSKmen.Tables("qodmeny")
      Dim lPocetZamestnancov As Integer = lDT.Rows.Count 'aj celkovy pocet

      Using session As New UnitOfWorkEcoSun(AplikaciaData)
        ' The row total is sent with code -1, per-row updates below use -3 with the running
        ' counter, and the closing message uses -2 with 0.
        RaiseEvent Informuj("Import kvartalnych odmien pre priemer PPU", String.Empty, String.Empty, -1, lDT.Rows.Count)

        Dim lAktivnyRok As Integer = CInt(AplikaciaData.ROT.AppRok.Rok)
        Dim lAktivneObdobie As Integer = AplikaciaData.ROT.Obdobie

        Dim lZoznamPriemerov As New List(Of tPamPriemeryNaNahradu)

        ' Only imported averages of the active year still at Priemer 0 are removed, so records
        ' whose average has been filled in, and those of other years, survive a rerun.
        Dim lCollectionPriemery As New XPCollectionSun(session, GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse("Importovane=? And Rok=? And Priemer=?", True, lAktivnyRok, 0))
        Dim lPocitadlo As Integer = 0

        ' The objects are copied into a list first and deleted from there, so Delete is not called
        ' while the XPCollection itself is being enumerated.
        If Not (lCollectionPriemery Is Nothing) Then
          For Each priemer As tPamPriemeryNaNahradu In lCollectionPriemery
            lZoznamPriemerov.Add(priemer)
          Next
          For Each priemer As tPamPriemeryNaNahradu In lZoznamPriemerov
            priemer.Delete()
            RaiseEvent Informuj("Mazanie importovaných kvartálnych odmien pre priemer PPU", String.Empty, String.Empty, -3, lPocitadlo)
          Next
          session.CommitChanges()
        End If

        'spracovanie
        lPocitadlo = 0
        'prechadzame jednotlivych zamestnancov a ich programy/priemery
        For Each lRiadok As DataRow In lDT.Rows
          Dim lZaznamZmazany As Boolean = CBool(lRiadok("del_zaznam"))
          If (lZaznamZmazany) Then Continue For

          Dim lCisloPP As String = lRiadok("osc").ToString.Trim
          ' Numeric fields are read as text and converted with CDec or CInt. An empty field makes
          ' the conversion throw, ending the import before the final commit, while the earlier
          ' deletions are already committed.
          Dim lKvartalnaOdmena As Decimal = CDec(lRiadok("odmena").ToString.Trim)
          Dim lKvartalnaOdmenaCela As Decimal = CDec(lRiadok("nakvartal").ToString.Trim)
          Dim lVyplateneZaObdobie As String = lRiadok("obdobie").ToString.Trim
          Dim lKodOdchylky As String = lRiadok("druh").ToString.Trim
          Dim lKvartal As Integer = CInt(lRiadok("kvartal").ToString.Trim)
          Dim lRok As Integer = CInt(lRiadok("rok").ToString.Trim)

          lPocitadlo += 1

          ' The employment is matched by Cislo against the trimmed osc. The wage item found by Kod
          ' is used only to build the Odchylka text.
          Dim lPracPomer As tPamPracovnyPomer = session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lCisloPP))
          Dim lDefMzdPoloz As tDefiniciaMzdovaPolozka = session.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", lKodOdchylky))

          If (Not (lPracPomer Is Nothing)) Then
            ' An existing record is matched on employment, year, quarter and KvartalnaOdmenaCela
            ' compared with the odmena value, which is what a newly created record stores in
            ' KvartalnaOdmenaCela. A repeated row, or one whose record survived the deletion, is
            ' therefore left unchanged and no second record is made.
            Dim lPriemer As tPamPriemeryNaNahradu = session.FindObject(Of tPamPriemeryNaNahradu)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}=?", "PracPomer", "KvartalnaOdmenaCela", "Rok", "Kvartal"), lPracPomer, lKvartalnaOdmena, lRok, lKvartal))
            If (lPriemer Is Nothing) Then
              lPriemer = New tPamPriemeryNaNahradu(session)
              lPriemer.PracPomer = lPracPomer
              lPriemer.Rok = lRok
              lPriemer.Kvartal = lKvartal
              lPriemer.VyplateneZaObdobie = lVyplateneZaObdobie
              lPriemer.KvartalnaOdmenaCela = lKvartalnaOdmena
              lPriemer.KvartalnaOdmena = lKvartalnaOdmenaCela
              lPriemer.Priemer = 0
              lPriemer.Importovane = True
              ' With a known wage item the text is its code and name joined by a space, otherwise
              ' just the raw druh code.
              If (Not (lDefMzdPoloz Is Nothing)) Then lPriemer.Odchylka = $"{lDefMzdPoloz.Kod} {lDefMzdPoloz.Nazov}" Else lPriemer.Odchylka = lKodOdchylky
            End If

          End If

          RaiseEvent Informuj("Import priemerov pre PPU", String.Empty, String.Empty, -3, lPocitadlo)
        Next

        ' All new averages are written by this single commit, so none of them is saved if a row
        ' fails before it.
        session.CommitChanges()

        RaiseEvent Informuj("Import priemer pre PPU - OK", String.Empty, String.Empty, -2, 0)
      End Using
    End Using
    ' The dataset is released only after both the session and the connection have been closed.
    Me.ObneDorDSKmen.Dispose()
  End Sub


  ''' <summary>
  ''' Replaces all absences flagged ImportWinPAM with rows from nepritomnostfox.dbf, creating one
  ''' new tPamNepritomnost per live row whose employment is found; no existing record is reused.
  ''' </summary>
  Public Sub importNepritomnostiVFP(lAdresaPam As String)
#Region "VFP - tabuľka nepritomnostfox.dbf"
    '        FIELD_NAME       FIELD_NAME       DATA_TYPE        FIELD_SIZE       FIELD_SCALE      FIELD_SCALE
    '  1	   OSC			 C	    	12	    0	    
    '  2	   DRUH	         C	    	3	    0	    
    '  3	   KODNEP	     C	    	40	    0	    	
    '  4	   UDAJ_1	     N	    	12	    2	    	
    '  5	   UDAJ_2	     N	    	12	    2	    	
    '  6	   DOCHADZ	     C	    	50	    0	    
    '  7	   MESIAC	     N	    	8	    0	    	
    '  8	   ROK	         N	    	8	    0	    
    '  9	   od            D      8
    ' 10   do            D      8
#End Region

    ' Here the data source is the pamw folder itself, and the file check and the query append the
    ' ExportEcosunNet subfolder to reach the table.
    Dim lAdresaPamExport As String = lAdresaPam & "\pamw"
    If (My.Computer.FileSystem.FileExists(String.Format("{0}nepritomnostfox.dbf", lAdresaPamExport & "\ExportEcosunNet\")) = False) Then
      Exit Sub
    End If

    Dim ConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamExport
    Dim query As String
    
    Using connection As New System.Data.OleDb.OleDbConnection(ConnectionString)
      query = String.Empty
      connection.Open()
      Dim cmd As New System.Data.OleDb.OleDbCommand("Set Deleted Off", connection)
      cmd.ExecuteNonQuery()

      query = String.Format("SELECT deleted() as del_zaznam, osc,  druh, udaj_1, udaj_2, dochadz, mesiac, rok, od, do, kodnep FROM {0}nepritomnostfox", lAdresaPamExport & "\ExportEcosunNet\")

      adapter = New System.Data.OleDb.OleDbDataAdapter(query, connection)
      Me.ObneDorDSKmen = New DataSet
      adapter.Fill(Me.ObneDorDSKmen, "nepritomnostfox")

      'tabulka so vsetkymi odchylkami
      Dim lDT As DataTable = Me.ObneDorDSKmen.Tables("nepritomnostfox")
      Dim lPocetZamestnancov As Integer = lDT.Rows.Count 'aj celkovy pocet

      Using session As New UnitOfWorkEcoSun(AplikaciaData)
        RaiseEvent Informuj("Import neprítomnosti", String.Empty, String.Empty, -1, lDT.Rows.Count)

        Dim lZoznamNepritomnosti As New List(Of tPamNepritomnost)
        Dim lColNepritomnost As New XPCollectionSun(session, GetType(tPamNepritomnost), CriteriaOperator.Parse("ImportWinPAM=?", True))

        Dim lPocitadlo As Integer = 0

        If Not (lColNepritomnost Is Nothing) Then
          For Each nepritomnost As tPamNepritomnost In lColNepritomnost
            lZoznamNepritomnosti.Add(nepritomnost)
          Next
          For Each lZmazanaNepritomnost As tPamNepritomnost In lZoznamNepritomnosti
            lZmazanaNepritomnost.Delete()
            RaiseEvent Informuj("Mazanie pôvodných neprítomností", String.Empty, String.Empty, -3, lPocitadlo)
          Next
          session.CommitChanges()
        End If

        'spracovanie
        Dim lSpravaWarning As String = String.Empty
        Dim lStahnutesNoveNepritomnosti As Integer = 0
        Dim lNepritomnost As tPamNepritomnost = Nothing
        Dim lPracPomer As tPamPracovnyPomer = Nothing
        Dim lHodinovaVymera As Boolean = False
        'prechadzame jednotlivych zamestnancov a ich programy/priemery
        For Each lRiadok As DataRow In lDT.Rows
          Dim lZaznamZmazany As Boolean = CBool(lRiadok("del_zaznam"))
          If (lZaznamZmazany) Then Continue For

          Dim lCisloPP As String = lRiadok("osc").ToString.Trim
          Dim lDruh As String = lRiadok("druh").ToString.Trim
          Dim lKodNepritomnost As String = lRiadok("kodnep").ToString.Trim
          ' The number obtained from kodnep via Retazce.IbaCisla serves both as the day count and
          ' as the absence kind below; CInt throws if that result is not numeric.
          Dim lKodNepVFP As Integer = CInt(Retazce.IbaCisla(lRiadok("kodnep").ToString.Trim))
          Dim lDni As Integer = 0
          Dim lHodiny As Decimal = 0.00D
          lHodinovaVymera = False
          Dim lDatumOd As DateTime
          Dim lDatumDo As DateTime

          ' A kodnep starting with "d" marks an hour-based row, whose hours come from udaj_1.
          ' kodnep must not be empty, since Substring would throw.
          If (lKodNepritomnost.Substring(0, 1) = "d") Then
            lDni = lKodNepVFP

            ' The sentinel date compared here is treated as empty: IIf yields Nothing, and CType
            ' of Nothing to DateTime gives the default DateTime. IIf evaluates both branches, and
            ' CDate on a DBNull field throws.
            lDatumOd = CType(IIf(CDate(lRiadok("do")) = #12/30/1899#, Nothing, lRiadok("do")), DateTime)
            lDatumDo = CType(IIf(CDate(lRiadok("do")) = #12/30/1899#, Nothing, lRiadok("do")), DateTime)

            lHodiny = CDec(lRiadok("udaj_1").ToString.Trim)
            lHodinovaVymera = True
          Else
            ' Other rows take their period from od and do with the same empty-date handling, and
            ' their hours stay zero.
            lDatumOd = CType(IIf(CDate(lRiadok("od")) = #12/30/1899#, Nothing, lRiadok("od")), DateTime)
            lDatumDo = CType(IIf(CDate(lRiadok("do")) = #12/30/1899#, Nothing, lRiadok("do")), DateTime)
          End If

          lPocitadlo += 1
          lNepritomnost = Nothing
          lPracPomer = session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lCisloPP))
          If (Not (lPracPomer Is Nothing)) Then
            lSpravaWarning = String.Empty

            lNepritomnost = New tPamNepritomnost(session)
            lNepritomnost.PracPomer = lPracPomer
            lNepritomnost.ImportWinPAM = True
            ' CType accepts any integer, even one that is not a member of enumDruhNepritomnosti,
            ' in which case the enum's ToString in Popis shows the bare number, e.g. "7 - (druh)".
            lNepritomnost.DruhNepritomnosti = CType(lKodNepVFP, enumDruhNepritomnosti)

            lNepritomnost.Popis = $"{lNepritomnost.DruhNepritomnosti.ToString} - ({lDruh})"
            lNepritomnost.PocetHodin = 0
            If (lHodinovaVymera = True) Then
              lNepritomnost.PocetHodin = lHodiny
            End If
            lNepritomnost.ObdobieOd = lDatumOd
            lNepritomnost.ObdobieDo = lDatumDo
            lNepritomnost.HodinovaNepritomnost = lHodinovaVymera
            lNepritomnost.Save()

          End If

          ' Warnings are sent with code -4 and then cleared, so each is reported once.
          If (Not (String.IsNullOrEmpty(lSpravaWarning))) Then
            RaiseEvent Informuj(lSpravaWarning, String.Empty, String.Empty, -4, 0)
            lSpravaWarning = String.Empty
          End If

          RaiseEvent Informuj("Import neprítomnosti", String.Empty, String.Empty, -3, lPocitadlo)
        Next

        ' All new absences are written by this one commit after the loop.
        session.CommitChanges()

        RaiseEvent Informuj("Import neprítomnosti - OK", String.Empty, String.Empty, -2, 0)
      End Using

    End Using
    Me.ObneDorDSKmen.Dispose()
  End Sub

  ''' <summary>
  ''' Rebuilds records flagged ImportWinPAM from odchylkyfox.dbf. Listed druh codes become hourly
  ''' one-day absences, and other codes become tPamOdchylky tied to the wage item with that Kod.
  ''' Only tPamOdchylky are deleted first, so absences created here by an earlier run are not
  ''' removed by this method.
  ''' </summary>
  Public Sub importOdchylokVFPAktualnehoRoka(lAdresaPam As String)
#Region "VFP - tabuľka odchylkyfox.dbf"
    '        FIELD_NAME       FIELD_NAME       DATA_TYPE        FIELD_SIZE       FIELD_SCALE      FIELD_SCALE
    '  1	   OSC			 C	    	12	    0	    
    '  2	   DRUH	         C	    	3	    0	    
    '  3	   UDAJ_1	     N	    	12	    2	    	
    '  4	   UDAJ_2	     N	    	12	    2	    	
    '  5	   DOCHADZ	     C	    	50	    0	    
    '  6	   MESIAC	     N	    	8	    0	    	
    '  7	   ROK	         N	    	8	    0	    
#End Region

    Dim lAdresaPamExport As String = lAdresaPam & "\pamw"
    If (My.Computer.FileSystem.FileExists(String.Format("{0}odchylkyfox.dbf", lAdresaPamExport & "\ExportEcosunNet\")) = False) Then
      Exit Sub
    End If

    Dim ConnectionString As String = "Provider=VFPOLEDB.1;Data Source=" & lAdresaPamExport
    Dim query As String = String.Empty
    ' Global logging is switched off for the whole import, and the saved setting is put back after
    ' both Using blocks end.
    Dim WriteLog As Boolean = GlobalData.WriteLogGlobal
    GlobalData.WriteLogGlobal = False
    Using connection As New System.Data.OleDb.OleDbConnection(ConnectionString)
      connection.Open()
      Dim cmd As New System.Data.OleDb.OleDbCommand("Set Deleted Off", connection)
      cmd.ExecuteNonQuery()

      query = String.Format("SELECT deleted() as del_zaznam, osc,  druh, udaj_1, udaj_2, dochadz, mesiac, rok FROM {0}odchylkyfox", lAdresaPamExport & "\ExportEcosunNet\")

      adapter = New System.Data.OleDb.OleDbDataAdapter(query, connection)
      Me.ObneDorDSKmen = New DataSet
      adapter.Fill(Me.ObneDorDSKmen, "odchylkyfox")

      'tabulka so vsetkymi odchylkami
      Dim lDT As DataTable = Me.ObneDorDSKmen.Tables("odchylkyfox")
      Dim lPocetZamestnancov As Integer = lDT.Rows.Count 'aj celkovy pocet

      Using session As New UnitOfWorkEcoSun(AplikaciaData)
        RaiseEvent Informuj("Import odchýlok", String.Empty, String.Empty, -1, lDT.Rows.Count)

        GlobalData.WriteLogGlobal = False

        Dim lZoznamOdchylok As New List(Of tPamOdchylky)
        Dim lColOdchylky As New XPCollectionSun(session, GetType(tPamOdchylky), CriteriaOperator.Parse("ImportWinPAM=?", True))
        Dim lPocitadlo As Integer = 0

        If Not (lColOdchylky Is Nothing) Then
          For Each odchylka As tPamOdchylky In lColOdchylky
            lZoznamOdchylok.Add(odchylka)
          Next
          For Each lOdchylka As tPamOdchylky In lZoznamOdchylok
            ' Logging is also turned off on each object before it is deleted.
            lOdchylka.WriteLog = False 'FB_LOG110914
            lOdchylka.Delete()
            RaiseEvent Informuj("Mazanie pôvodných odchýlok", String.Empty, String.Empty, -3, lPocitadlo)
          Next
          session.CommitChanges()
        End If

        'spracovanie
        Dim lSpravaWarning As String = String.Empty
        Dim lStahnuteNoveOdchylky As Integer = 0
        'prechadzame jednotlivych zamestnancov a ich programy/priemery
        For Each lRiadok As DataRow In lDT.Rows
          Dim lZaznamZmazany As Boolean = CBool(lRiadok("del_zaznam"))
          If (lZaznamZmazany) Then Continue For

          Dim lCisloPP As String = lRiadok("osc").ToString.Trim
          Dim lDruh As String = lRiadok("druh").ToString.Trim

          ' Rows with these codes are skipped before any field is converted and are not counted.
          Select Case lDruh
            Case "18701", "20", "27" 'paragraf43ods2pism3, paragraf142, paragraf55
              Continue For
            Case Else
          End Select

          Dim lUdaj_1 As Decimal = CDec(lRiadok("udaj_1").ToString.Trim)
          Dim lUdaj_2 As Decimal = CDec(lRiadok("udaj_2").ToString.Trim)
          Dim lSposobByvania As String = lRiadok("dochadz").ToString.Trim
          Dim lMesiac As Integer = CInt(lRiadok("mesiac").ToString.Trim)
          Dim lRok As Integer = CInt(lRiadok("rok").ToString.Trim)

          lPocitadlo += 1

          Dim lOdchylka As tPamOdchylky = Nothing
          Dim lNepritomnost As tPamNepritomnost = Nothing
          Dim lPracPomer As tPamPracovnyPomer

          lPracPomer = session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=?", lCisloPP))
          If (Not (lPracPomer Is Nothing)) Then
            Dim lDefMzdPoloz As tDefiniciaMzdovaPolozka = Nothing

            lSpravaWarning = String.Empty

            Select Case lDruh
              ' For these codes a row becomes an absence only if month and year are non-zero and
              ' udaj_2 is set. udaj_2 is the day of the month and udaj_1 the hours, so mesiac 3,
              ' udaj_2 15, udaj_1 4 gives a one-day absence on the 15th of March of lRok with 4
              ' hours. A udaj_2 that is not a valid day for that month makes the DateTime
              ' constructor throw.
              Case "1009", "1010", "1012", "1014", "1015", "1026", "1011", "1016", "1017", "1018", "1036", "1086", "1019"
                If (lMesiac <> 0 AndAlso lRok <> 0) Then
                  If (lUdaj_2 <> 0) Then
                    lNepritomnost = New tPamNepritomnost(session)
                    lNepritomnost.PracPomer = lPracPomer
                    lNepritomnost.ImportWinPAM = True
                    lNepritomnost.Popis = $"Neprítomnosť - {lDruh}"
                    lNepritomnost.HodinovaNepritomnost = True
                    ' The code itself becomes the absence kind, e.g. "1009" gives the enum value
                    ' 1009.
                    lNepritomnost.DruhNepritomnosti = CType(CInt(lDruh), enumDruhNepritomnosti)
                    lNepritomnost.ObdobieOd = New DateTime(lRok, lMesiac, Convert.ToInt32(lUdaj_2))
                    lNepritomnost.ObdobieDo = lNepritomnost.ObdobieOd
                    lNepritomnost.PocetHodin = lUdaj_1
                    lNepritomnost.Save()
                  End If
                End If
              Case Else
                ' Other codes need a wage item with that Kod. Rows without one create nothing but
                ' are still counted.
                lDefMzdPoloz = session.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse("Kod=?", lDruh))
                If (Not (lDefMzdPoloz Is Nothing)) Then
                  lOdchylka = New tPamOdchylky(session)
                  lOdchylka.Odchylka = lDefMzdPoloz
                  lOdchylka.PracPomer = lPracPomer
                  lOdchylka.iMesiac = lMesiac
                  lOdchylka.iRok = lRok
                  lOdchylka.Hodnota1 = lUdaj_1
                  lOdchylka.Hodnota2 = lUdaj_2
                  lOdchylka.GenerovanaProgramom = False
                  lOdchylka.ImportWinPAM = True
                  ' ImportDochadzky only records whether the dochadz field was filled.
                  If (String.IsNullOrEmpty(lSposobByvania)) Then
                    lOdchylka.ImportDochadzky = False
                  Else
                    lOdchylka.ImportDochadzky = True
                  End If
                  lOdchylka.Save()
                End If
            End Select

            If (Not (String.IsNullOrEmpty(lSpravaWarning))) Then
              RaiseEvent Informuj(lSpravaWarning, String.Empty, String.Empty, -4, 0)
              lSpravaWarning = String.Empty
            End If

          End If

          RaiseEvent Informuj("Import odchýlok", String.Empty, String.Empty, -3, lPocitadlo)

          ' Committing after every row writes each new record as it is made, so an exception on a
          ' later row leaves the earlier rows saved.
          session.CommitChanges()
        Next

        session.CommitChanges()

        RaiseEvent Informuj("Import Odchýlok - OK", String.Empty, String.Empty, -2, 0)
      End Using

    End Using
    ' Restores the logging setting saved before the import. This runs only when the import
    ' completes without an exception.
    GlobalData.WriteLogGlobal = WriteLog
    Me.ObneDorDSKmen.Dispose()
  End Sub


End Class

End Namespace
