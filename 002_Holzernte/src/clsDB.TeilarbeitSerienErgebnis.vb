' Reads tariff rows and aggregated result rows from the Hieb database, and empties and refills the
' series tables in the work database. Each reader opens the shared cnnDbHieb only when it is
' closed and binds its two keys to the "?" placeholders in order. It copies each non-null column
' into a ByRef target, then closes the reader but leaves the connection open for later calls.
' DeleteSerienErgebnis and CopySerienErgebnis use the same ten serie table names. The copy only
' appends rows with INSERT ... SELECT and removes nothing, so rows already present in a serie
' table are kept. All ten copies run in one transaction on cnnDbWork, which is committed or rolled
' back as a whole.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports libHESchaft

Partial Public Class clsDB

  '''<summary>
  '''Liest die Tarifdaten eines Teilauftrags für den Motosäge eines modelllosen Auftrags - Methode: Mittelwerte  (Tarife aus DB)
  '''</summary>
  Public Shared Sub ReadM6TeilarbeitSeilMGV(ByVal intHiebID As Integer,
                                             ByRef oMGV As clsKosten.SeilTarifMGV)

    Dim sSqlString As String = ""
    Dim reader As OleDb.OleDbDataReader
    Dim cmdDB As New OleDb.OleDbCommand
    Dim parmIn As New OleDb.OleDbParameter
    ' Holds the Teilarbeit key bound as the SmallInt second parameter; its value comes from the
    ' passed tariff object, not from an argument.
    Dim shtIDTa As Short
    Dim h As OleDb.OleDbParameter
    Dim i As OleDb.OleDbParameter

    ' oMGV.Teilarbeit must already be set by the caller; if it is Nothing, this access raises a
    ' NullReferenceException before any database work starts.
    shtIDTa = oMGV.Teilarbeit.ID

    ' The column order of this SELECT fixes the ordinals read below, so inserting or moving a
    ' column shifts every later GetXxx index. Unlike the WV reader, this list also holds
    ' SeilKorrFakt and SeilRueckEntf, so MwSt and MwSt_pz sit at ordinals 13 and 14 here instead
    ' of 11 and 12.
    sSqlString = "SELECT ESTSeilZeitWerkzeug_EURh, " & _
       " ESTSeilGarantieLohn_EURh, " & _
       " ESTSeilVerdienstGrenze_EURh, " & _
       " ESTSeilGfaktArbeiter_CtMin, " & _
       " ESTSeilGfaktMS_CtMin, " & _
       " ESTSeilZeitgrad_pz, " & _
       " SeilZeitMietsatz_EURMAS, " & _
       " SeilZuschlagAodArb, " & _
       " SeilTarifID, " & _
       " LNK_pz, " & _
       " SeilZuschlagBodMS, " & _
       " SeilKorrFakt, " & _
       " SeilRueckEntf, " & _
       " MwSt, " & _
       " MwSt_pz" & _
       " FROM M6Teilarbeit" & _
       " WHERE (IDHieb = ? " & _
       " AND IDTeilarbeit = ? ); "

    ' The connection is opened only when it is Closed and is not closed again in this method; it
    ' stays open for the next caller of the shared cnnDbHieb.
    If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
    cmdDB.Connection = cnnDbHieb
    cmdDB.CommandText = sSqlString
    ' Parameter hinzufügen
    ' Parameter 1:
    h = cmdDB.Parameters.Add("@IDHieb", OleDbType.Integer)
    ' SourceColumn is only used by DataAdapter updates and has no effect on this SELECT.
    h.SourceColumn = "IDHieb"
    h.Value = intHiebID
    'Parameter 2:
    i = cmdDB.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
    i.SourceColumn = "IDTeilarbeit"
    i.Value = shtIDTa

    ' ExecuteReader is called without a CommandBehavior, so closing the reader later does not
    ' close cnnDbHieb.
    reader = cmdDB.ExecuteReader

    ' Only the first matching row is read; any further rows with the same key pair are ignored.
    ' With no row, oMGV keeps all of its previous values.
    If reader.HasRows Then
      reader.Read()
      With oMGV
        ' Each field is assigned only when its column is not DBNull, so a null keeps the value
        ' oMGV already had. GetFloat does no conversion, so these columns must be stored as
        ' single-precision numbers or an InvalidCastException is raised.
        If Not reader.IsDBNull(0) Then .Werkzeug_EURh = reader.GetFloat(0)
        If Not reader.IsDBNull(1) Then .GarantieLohn_EURh = reader.GetFloat(1)
        If Not reader.IsDBNull(2) Then .VerdienstGrenze_EURh = reader.GetFloat(2)
        If Not reader.IsDBNull(3) Then .GeldFaktorArbeiter_CtMin = reader.GetFloat(3)
        If Not reader.IsDBNull(4) Then .GeldFaktorMotorsaege_CtMin = reader.GetFloat(4)
        If Not reader.IsDBNull(5) Then .Zeitgrad_pz = reader.GetFloat(5)
        If Not reader.IsDBNull(6) Then .MietsatzMaschine_EURpMas = reader.GetFloat(6)
        ' Column 7 (SeilZuschlagAodArb) goes into a per-tree minutes field here, while the WV
        ' reader puts the same column into a percent field.
        If Not reader.IsDBNull(7) Then .ZuschlagArbeiter_MinproBaum = reader.GetFloat(7)
        ' GetInt16 requires SeilTarifID to be a 16-bit integer column; a long integer column would
        ' raise InvalidCastException.
        If Not reader.IsDBNull(8) Then .TarifID = reader.GetInt16(8)
        If Not reader.IsDBNull(9) Then .LohnNebenKosten_pz = reader.GetFloat(9)
        If Not reader.IsDBNull(10) Then .ZuschlagMotorsaege_MinproBaum = reader.GetFloat(10)

        If Not reader.IsDBNull(11) Then .KorrFaktSchlepper = reader.GetFloat(11)

        ' The return distance is read as a 16-bit integer, so the stored column must be an integer
        ' type, not a decimal value.
        If Not reader.IsDBNull(12) Then .RueckeEntfernung_m = reader.GetInt16(12)

        ' wenn Korrfakt nicht in DB, so wird Fakt. = 1 angesetzt
        If .KorrFaktSchlepper <= 0 Then
          .KorrFaktSchlepper = 1
        End If

        ' MwSt is read as a Boolean flag, and column 14 supplies the rate as a separate
        ' single-precision value.
        If Not reader.IsDBNull(13) Then .MwSteuerID = reader.GetBoolean(13)
        If Not reader.IsDBNull(14) Then .MwSteuer_pz = reader.GetFloat(14)

      End With
    Else
      ' No rows found.
    End If
    ' An OleDb connection allows only one open data reader, so closing it here frees cnnDbHieb for
    ' the next command of any method that shares it.
    If Not reader Is Nothing Then
      If Not reader.IsClosed Then reader.Close()
      reader = Nothing
    End If
    ' Assigning Nothing only drops this local reference; the command object itself is not disposed
    ' here.
    If Not cmdDB Is Nothing Then cmdDB = Nothing

  End Sub

  ''' <summary>
  ''' Ermittelt die Kenngrössen eines Auftragsergebnis-Baumartensortimentes (Tarifkenngrössen Mittelwerte)
  ''' </summary>
  ''' <remarks>1412: RKS_mR von DB geliefert; alle weiteren Durchmesserangaben sind Mittelwerte als oR.
  ''' 1506: Der quadratische Mitteldurchmesser und der Stammholzdurchmesser entfallen (RKS_mR).
  ''' Der arithmetische Mitteldurchmesser wird aus dem Volumenstamm berechnet (Berechnung irrelevant mWBDArith_cmmR).
  ''' </remarks>
  Public Overloads Shared Sub ReadM6ResBaHiebMittelwerte(ByVal intHiebID As Integer,
                                                         ByVal shtIDBa As Short,
                                                         ByRef Stueck As Integer,
                                                         ByRef mBHDArith_cmmR As Single,
                                                         ByRef mVolBaum_EfmmR As Single)

    Dim sSqlString As String = ""
    Dim reader As OleDb.OleDbDataReader
    Dim cmdDB As New OleDb.OleDbCommand
    Dim parmIn As New OleDb.OleDbParameter
    Dim h As OleDb.OleDbParameter
    Dim i As OleDb.OleDbParameter

    ' Ordinals 0 to 2 map to Stueck, mBHDArith_cmmR and mVolBaum_EfmmR. Gesamt_Stck is read with
    ' GetInt32 and must be a long integer column, and the other two must be single-precision
    ' columns.
    sSqlString = "SELECT Gesamt_Stck, " &
     " mBHDArith_cmmR, " & _
     " VolBaum_EfmmR" & _
     " FROM ResBaHieb" &
     " WHERE (IDHieb = ? " &
     " AND IDBa = ? ) "

    ' Uses the same shared cnnDbHieb as the tariff readers and leaves it open after the call.
    If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
    cmdDB.Connection = cnnDbHieb
    cmdDB.CommandText = sSqlString
    ' Parameter hinzufügen
    ' Parameter 1:
    h = cmdDB.Parameters.Add("@IDHieb", OleDbType.Integer)
    h.SourceColumn = "IDHieb"
    h.Value = intHiebID
    'Parameter 2:
    i = cmdDB.Parameters.Add("@IDBa", OleDbType.SmallInt)
    i.SourceColumn = "IDBa"
    i.Value = shtIDBa

    reader = cmdDB.ExecuteReader

    ' With no row or with null columns, the ByRef arguments keep exactly the values the caller
    ' passed in. Example: a caller that passes Stueck = 0 still sees 0 when no ResBaHieb row
    ' exists.
    If reader.HasRows Then
      reader.Read()
      'Falls etwas reinkommt wird es kopiert
      If Not reader.IsDBNull(0) Then Stueck = reader.GetInt32(0)
      If Not reader.IsDBNull(1) Then mBHDArith_cmmR = reader.GetFloat(1)
      If Not reader.IsDBNull(2) Then mVolBaum_EfmmR = reader.GetFloat(2)
    Else
      ' No rows found.
    End If
    ' Closing the reader is required before the shared connection can run another command.
    If Not reader Is Nothing Then
      If Not reader.IsClosed Then reader.Close()
      reader = Nothing
    End If
    If Not cmdDB Is Nothing Then cmdDB = Nothing

  End Sub

  '''<summary>
  '''Liest die Tarifdaten eines Teilauftrags für die Motosäge (Tarife aus DB)
  '''</summary>
  Public Shared Sub ReadM6TeilarbeitSeilWV(ByVal intHiebID As Integer,
                                           ByRef oWV As clsKosten.SeilTarifWV)

    Dim sSqlString As String = ""
    Dim reader As OleDb.OleDbDataReader
    Dim cmdDB As New OleDb.OleDbCommand
    Dim parmIn As New OleDb.OleDbParameter
    Dim shtIDTa As Short
    Dim h As OleDb.OleDbParameter
    Dim i As OleDb.OleDbParameter

    ' Like the MGV reader, this takes the Teilarbeit key from the passed object, so oWV.Teilarbeit
    ' must be set beforehand.
    shtIDTa = oWV.Teilarbeit.ID

    ' This list has 13 columns, without SeilKorrFakt and SeilRueckEntf, so the ordinals below
    ' differ from the MGV reader from index 11 on: MwSt is 11 and MwSt_pz is 12.
    sSqlString = "SELECT ESTSeilZeitWerkzeug_EURh, " & _
       " ESTSeilGarantieLohn_EURh, " & _
       " ESTSeilVerdienstGrenze_EURh, " & _
       " ESTSeilGfaktArbeiter_CtMin, " & _
       " ESTSeilGfaktMS_CtMin, " & _
       " ESTSeilZeitgrad_pz, " & _
       " SeilZeitMietsatz_EURMAS, " & _
       " SeilZuschlagAodArb, " & _
       " SeilTarifID, " & _
       " LNK_pz, " & _
       " SeilZuschlagBodMS, " & _
       " MwSt, " & _
       " MwSt_pz" & _
       " FROM M6Teilarbeit" & _
       " WHERE (IDHieb = ? " & _
       " AND IDTeilarbeit = ? ); "

    If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
    cmdDB.Connection = cnnDbHieb
    cmdDB.CommandText = sSqlString
    ' Parameter hinzufügen
    ' Parameter 1:
    h = cmdDB.Parameters.Add("@IDHieb", OleDbType.Integer)
    h.SourceColumn = "IDHieb"
    h.Value = intHiebID
    'Parameter 2:
    i = cmdDB.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
    i.SourceColumn = "IDTeilarbeit"
    i.Value = shtIDTa

    reader = cmdDB.ExecuteReader

    ' Only the first matching row is used, and a missing row leaves oWV unchanged.
    If reader.HasRows Then
      reader.Read()
      With oWV
        If Not reader.IsDBNull(0) Then .Werkzeug_EURh = reader.GetFloat(0)
        If Not reader.IsDBNull(1) Then .GarantieLohn_EURh = reader.GetFloat(1)
        If Not reader.IsDBNull(2) Then .VerdienstGrenze_EURh = reader.GetFloat(2)
        If Not reader.IsDBNull(3) Then .GeldFaktorArbeiter_CtMin = reader.GetFloat(3)
        If Not reader.IsDBNull(4) Then .GeldFaktorMotorsaege_CtMin = reader.GetFloat(4)
        If Not reader.IsDBNull(5) Then .Zeitgrad_pz = reader.GetFloat(5)
        If Not reader.IsDBNull(6) Then .MietsatzMaschine_EURpMas = reader.GetFloat(6)
        ' Columns 7 and 10 go into percent surcharge fields on this type, while the MGV reader
        ' puts the same columns into per-tree minutes fields. How the value is read depends on the
        ' target type, not on the table.
        If Not reader.IsDBNull(7) Then .ZuschlagArbeiter_pz = reader.GetFloat(7)
        If Not reader.IsDBNull(8) Then .TarifID = reader.GetInt16(8)
        If Not reader.IsDBNull(9) Then .LohnNebenKosten_pz = reader.GetFloat(9)
        If Not reader.IsDBNull(10) Then .ZuschlagMotorsaege_pz = reader.GetFloat(10)
        ' No correction-factor default is applied here, because this SELECT does not read
        ' SeilKorrFakt.
        If Not reader.IsDBNull(11) Then .MwSteuerID = reader.GetBoolean(11)
        If Not reader.IsDBNull(12) Then .MwSteuer_pz = reader.GetFloat(12)

      End With
    Else
      ' No rows found.
    End If
    If Not reader Is Nothing Then
      If Not reader.IsClosed Then reader.Close()
      reader = Nothing
    End If
    If Not cmdDB Is Nothing Then cmdDB = Nothing

  End Sub

  ''' <summary>
  ''' liest die NkArbeitszeit und die NkLohnkosten eines Auftrages aus der DB; ausgehend von einer Teilarbeit
  ''' </summary>
  ''' <param name="arlNkZeit_h">Rückgabe: ArrayList der Nebenkosten-Zeit-Werte [h]</param>
  ''' <param name="arlNkLohn_EURph">Rückgabe: ArrayList der Nebenkosten-Lohn-Werte [EUR/h]</param>
  ''' <remarks>wird zur Bearbeitung der Tarifkalkulation der modelllosen Aufnahmemethode benötigt.
  ''' Call: frmMain.frmSysTeilarbeit</remarks>
  Public Shared Sub ReadM6NkLohn(ByVal intHiebID As Integer, ByVal shtIdTeilarbeit As Short,
           ByRef arlNkZeit_h As ArrayList, ByRef arlNkLohn_EURph As ArrayList)

    Dim sSqlString As String
    Dim rdr As OleDb.OleDbDataReader
    Dim cmdDB As New OleDb.OleDbCommand
    Dim parmDB As New OleDb.OleDbParameter

    ' There is no ORDER BY, so the order of the entries in both lists is whatever order the
    ' provider returns the rows in.
    sSqlString = "SELECT Zeit_h, Lohn_EURph " &
                 "FROM M6NkLohn " &
                 "WHERE IDHieb = ? AND IDTeilarbeit = ? ;"

    If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
    cmdDB.Connection = cnnDbHieb
    cmdDB.CommandText = sSqlString
    ' Parameter hinzufügen
    ' Parameter 1:
    parmDB = cmdDB.Parameters.Add("@IDHieb", OleDbType.Integer)
    parmDB.SourceColumn = "IDHieb"
    parmDB.Value = intHiebID
    ' Parameter 2:
    parmDB = cmdDB.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
    parmDB.SourceColumn = "IDTeilarbeit"
    parmDB.Value = shtIdTeilarbeit

    ' Unlike the other readers, this one loops over every matching row, because one Teilarbeit can
    ' have several ancillary time/wage pairs.
    rdr = cmdDB.ExecuteReader

    ' The lists are only appended to, never cleared, so entries the caller already put in them
    ' stay in front. Both lists must be non-Nothing, or Add raises a NullReferenceException.
    If rdr.HasRows Then
      While rdr.Read()
        ' A row with a null in either column is skipped as a whole, so both lists keep the same
        ' length and the same index pairs a time with its wage. Example: rows (2.0, 30.0) and
        ' (null, 28.0) give arlNkZeit_h = {2.0} and arlNkLohn_EURph = {30.0}.
        If Not rdr.IsDBNull(0) AndAlso Not rdr.IsDBNull(1) Then
          ' GetValue returns the column's native type boxed as Object, so the lists hold the
          ' provider types (for example Single or Double) and code reading them must convert.
          arlNkZeit_h.Add(rdr.GetValue(0))
          arlNkLohn_EURph.Add(rdr.GetValue(1))
        End If
      End While
    Else
      ' No rows found.
    End If
    If Not rdr Is Nothing Then
      If Not rdr.IsClosed Then rdr.Close()
      rdr = Nothing
    End If
    ' Assigning Nothing here only drops local references; nothing is disposed.
    If Not parmDB Is Nothing Then parmDB = Nothing
    If Not cmdDB Is Nothing Then cmdDB = Nothing

  End Sub

  ''' <summary>
  ''' löscht die Inhalte der Serien-Tabellen eines Hiebes
  ''' </summary>
  ''' <remarks>Call: frmMain.mnuSerieErgeb.Click</remarks>
  Public Shared Sub DeleteSerienErgebnis()
    ' Each call passes one serie table name to DeleteTabelleWork, one call at a time with no
    ' shared transaction. The ten names are the same tables CopySerienErgebnis inserts into, so
    ' calling this first leaves only the newly copied rows there.
    DeleteTabelleWork("serieM2Modellbaum")
    DeleteTabelleWork("serieM3Modellbaum")
    DeleteTabelleWork("serieM4Los")
    DeleteTabelleWork("serieM4Schnittstueck")
    DeleteTabelleWork("serieM4Sortenstueck")
    DeleteTabelleWork("serieM5ResLos")
    DeleteTabelleWork("serieM5ResLosKlasse")
    DeleteTabelleWork("serieM6Modellbaum")
    DeleteTabelleWork("serieM6ResKosten")
    DeleteTabelleWork("serieM6ResLos")

  End Sub

  ''' <summary>
  ''' kopiert die M-Tabellen Ergebnisse in die Serien##-Tabellen
  ''' </summary>
  Public Shared Function CopySerienErgebnis() As Boolean

    ' One string variable is reused for all ten INSERT statements, each replacing the previous
    ' text before it is executed.
    Dim sSqlString As String = Nothing
    ' A single command object, created from cnnDbWork, runs every statement. OleDb requires a
    ' command on a connection with a pending transaction to have its Transaction property set,
    ' which is why tr is assigned to it.
    Dim cmdDb As OleDb.OleDbCommand
    ' Starts as True and is set to False only in the Catch block, so the result reports whether
    ' the commit was reached.
    Dim rc As Boolean = True
    ' The transaction spans all ten inserts, so the serie tables either receive every copy or none
    ' of them.
    Dim tr As OleDb.OleDbTransaction

    ' Verbindung zu Berichtsdatenbank
    If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()
    ' Transaktion starten 
    tr = cnnDbWork.BeginTransaction()
    ' OleDb-Command erzeugen: 
    cmdDb = cnnDbWork.CreateCommand()
    ' Transaktionsobjekt dem command zuweisen 
    cmdDb.Transaction = tr

    ' Opening cnnDbWork and BeginTransaction happen before this Try, so failures there surface as
    ' exceptions instead of a False result. The ten INSERT ... SELECT statements run in a fixed
    ' order, and each copies every row of its M table, with no WHERE filter, into the matching
    ' serie table through an explicit column list. Every listed column must therefore exist in
    ' both tables. serieM6ResKosten is the only target without IDHieb in its column list.
    Try
      ' Modellbaum Verteiler
      sSqlString = "INSERT INTO serieM2Modellbaum " & _
                   "(IDHieb, IDBa, IDKollektiv, Id, M2_Bhd_cmmR, M2_Anzahl, M2_Hoehe_m, " & _
                   "M2_SL_m, M2_VolDerb_EfmmR, M2_VolDerb_EfmoR, M2_VolVorrat_Vfm, " & _
                   "M2_D7_cmmR, M2_VolBaum_EfmmR, M2_Biomasse_kg, M2_FormigkeitsZahl ) " & _
                   "SELECT M2ModellBaum.IDHieb, M2ModellBaum.IDBa, M2ModellBaum.IDKollektiv, M2ModellBaum.Id, " & _
                   "M2ModellBaum.M2_Bhd_cmmR, M2ModellBaum.M2_Anzahl, " & _
                   "M2ModellBaum.M2_Hoehe_m, M2ModellBaum.M2_SL_m, M2ModellBaum.M2_VolDerb_EfmmR, " & _
                   "M2ModellBaum.M2_VolDerb_EfmoR, M2ModellBaum.M2_VolVorrat_Vfm, M2ModellBaum.M2_D7_cmmR, " & _
                   "M2ModellBaum.M2_VolBaum_EfmmR, M2ModellBaum.M2_Biomasse_kg, M2ModellBaum.M2_FormigkeitsZahl " & _
                   "FROM M2Modellbaum;"
      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      'sub M3Modellbaum

      sSqlString = "INSERT INTO serieM3Modellbaum " & _
                   "(IDHieb, IDBa, IDKollektiv, ID, M2_Bhd_cmmR, M2_Anzahl, M2_Hoehe_m, " & _
                   "M2_SL_m, M2_VolDerb_EfmmR, M2_VolDerb_EfmoR, M2_VolVorrat_Vfm, " & _
                   "M2_D7_cmmR, M2_VolBaum_EfmmR, M2_Biomasse_kg, M2_FormigkeitsZahl, M3_Azopf_cm, " & _
                   "M3_HoeheAZopf_m, M3_HoeheDerbholz_m, M3_VolAzopf_EfmmR, " & _
                   "M3_VolAzopf_EfmoR, M3_GueteIL, M3_BaumNr, M3_Xlang, " & _
                   "M3_XholzLaenge_m, M3_Kronenbruch, M3_Guete_1, M3_Laenge_1, M3_Guete_2, " & _
                   "M3_Laenge_2, M3_Guete_3, M3_KronenNutzungsGrad, IDBP, Messhoehe_m, " & _
                   "BHDAbrundenID, FstufeID ) " & _
                   "SELECT M3Modellbaum.IDHieb, M3Modellbaum.IDBa, M3Modellbaum.IDKollektiv, " & _
                   "M3Modellbaum.ID, M3Modellbaum.M2_Bhd_cmmR, M3Modellbaum.M2_Anzahl, " & _
                   "M3Modellbaum.M2_Hoehe_m, M3Modellbaum.M2_SL_m, M3Modellbaum.M2_VolDerb_EfmmR, " & _
                   "M3Modellbaum.M2_VolDerb_EfmoR, M3Modellbaum.M2_VolVorrat_Vfm, " & _
                   "M3Modellbaum.M2_D7_cmmR, M3Modellbaum.M2_VolBaum_EfmmR, " & _
                   "M3ModellBaum.M2_Biomasse_kg, M3Modellbaum.M2_FormigkeitsZahl, " & _
                   "M3Modellbaum.M3_Azopf_cm, M3Modellbaum.M3_HoeheAZopf_m, M3Modellbaum.M3_HoeheDerbholz_m, " & _
                   "M3Modellbaum.M3_VolAzopf_EfmmR, M3Modellbaum.M3_VolAzopf_EfmoR, M3Modellbaum.M3_GueteIL, " & _
                   "M3Modellbaum.M3_BaumNr, M3Modellbaum.M3_Xlang, M3Modellbaum.M3_XholzLaenge_m, " & _
                   "M3Modellbaum.M3_Kronenbruch, M3Modellbaum.M3_Guete_1, M3Modellbaum.M3_Laenge_1, " & _
                   "M3Modellbaum.M3_Guete_2, M3Modellbaum.M3_Laenge_2, M3Modellbaum.M3_Guete_3, " & _
                   "M3Modellbaum.M3_KronenNutzungsGrad, M3Modellbaum.IDBP, M3Modellbaum.Messhoehe_m, " & _
                   "M3Modellbaum.BHDAbrundenID, M3Modellbaum.FstufeID " & _
                   "FROM M3Modellbaum;"
      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      ' sub M4Los
      'Sortimenter4
      sSqlString = "INSERT INTO serieM4Los " & _
                   "(IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, HKSSorteID, Prioritaet, " & _
                   "GuetevonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, Baumfallende, " & _
                   "KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezGrID, ZugabeWert, " & _
                   "ZugabeEinheit, ZugabeMin_cm, LaengeRund_m, BHDMin_cm, BHDMax_cm, DmDzmRind, " & _
                   "DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, Entrindet, Mittenring, Vermessen, " & _
                   "Abgelaengt, Gesetzt, Abgelegt, EinheitMengeID, MengeMin, MengeMax, IDSortiment ) " & _
                   "SELECT M4Los.IDHieb, M4Los.IDBa, M4Los.IDKollektiv, M4Los.IDLosNr, M4Los.Sortiment, " & _
                   "M4Los.HKSSorteID, M4Los.Prioritaet, M4Los.GuetevonID, M4Los.GueteBisID, " & _
                   "M4Los.NaechstAbschnittGute, M4Los.Klammerstamm, M4Los.Baumfallende, M4Los.KranBaum, " & _
                   "M4Los.KranWipfel, M4Los.LaengeMin_m, M4Los.LaengeMax_m, M4Los.ZugBezGrID, " & _
                   "M4Los.ZugabeWert, M4Los.ZugabeEinheit, M4Los.ZugabeMin_cm, M4Los.LaengeRund_m, " & _
                   "M4Los.BHDMin_cm, M4Los.BHDMax_cm, M4Los.DmDzmRind, M4Los.DmMin_cm, M4Los.DmMax_cm, " & _
                   "M4Los.DzMin_cm, M4Los.DzMax_cm, M4Los.Entrindet, M4Los.Mittenring, M4Los.Vermessen, " & _
                   "M4Los.Abgelaengt, M4Los.Gesetzt, M4Los.Abgelegt, M4Los.EinheitMengeID, M4Los.MengeMin, " & _
                   "M4Los.MengeMax, M4Los.IDSortiment " & _
                   "FROM M4Los;"
      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      ' sub M4Schnittstueck "Sortenstuecke"
      sSqlString = "INSERT INTO serieM4Schnittstueck " &
           "( IDHieb, IDBa, IDKollektiv, Id, BaumNr, BaumNrAnzahl, LosNr, " &
           "Laenge, DmmR, DmoR, DzmR, DzoR, Guete, AnzahlStueck, AnzahlStueckLang, " &
           "Vol_EfmmR, Vol_EfmoR, ESTKlasse, HKSKlasse, Kurzholz, LosPrioritaet, " &
           "HksSorteID, LosEntrindet, LosAbgelaengt, LosVermessen, BaumBHD, " &
           "BaumHoehe, BaumSL, BaumHoeheZopf, BaumHoeheDgren, BaumAzopf, " &
           "Entrindet, StufeTeil, Lage ) " &
           "SELECT M4Schnittstueck.IDHieb, M4Schnittstueck.IDBa, M4Schnittstueck.IDKollektiv, " &
           "M4Schnittstueck.Id, M4Schnittstueck.BaumNr, M4Schnittstueck.BaumNrAnzahl, " &
           "M4Schnittstueck.LosNr, M4Schnittstueck.Laenge, M4Schnittstueck.DmmR, " &
           "M4Schnittstueck.DmoR, M4Schnittstueck.DzmR, M4Schnittstueck.DzoR, " &
           "M4Schnittstueck.Guete, M4Schnittstueck.AnzahlStueck, M4Schnittstueck.AnzahlStueckLang, " &
           "M4Schnittstueck.Vol_EfmmR, M4Schnittstueck.Vol_EfmoR, M4Schnittstueck.ESTKlasse, " &
           "M4Schnittstueck.HKSKlasse, M4Schnittstueck.Kurzholz, M4Schnittstueck.LosPrioritaet, " &
           "M4Schnittstueck.HksSorteID, M4Schnittstueck.LosEntrindet, M4Schnittstueck.LosAbgelaengt, " &
           "M4Schnittstueck.LosVermessen, M4Schnittstueck.BaumBHD, M4Schnittstueck.BaumHoehe, " &
           "M4Schnittstueck.BaumSL, M4Schnittstueck.BaumHoeheZopf, M4Schnittstueck.BaumHoeheDgren, " &
           "M4Schnittstueck.BaumAzopf, M4Schnittstueck.Entrindet, M4Schnittstueck.StufeTeil, " &
           "M4Schnittstueck.Lage FROM M4Schnittstueck;"

      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      ' sub M4Sortenstueck
      sSqlString = "INSERT INTO serieM4Sortenstueck " &
           "( IDHieb, IDBa, IDKollektiv, Id, BaumNr, BaumNrAnzahl, LosNr, " &
           "Laenge, DmmR, DmoR, DzmR, DzoR, Guete, AnzahlStueck, AnzahlStueckLang, " &
           "Vol_EfmmR, Vol_EfmoR, ESTKlasse, HKSKlasse, Kurzholz, LosPrioritaet, " &
           "HksSorteID, LosEntrindet, LosAbgelaengt, BaumBHD, BaumHoehe, " &
           "BaumSL, BaumHoeheZopf, BaumHoeheDgren, BaumAzopf, " &
           "Entrindet, StufeTeil, NettoErloes, Optiwert ) " &
           "SELECT M4Sortenstueck.IDHieb, M4Sortenstueck.IDBa, M4Sortenstueck.IDKollektiv, " &
           "M4Sortenstueck.Id, M4Sortenstueck.BaumNr, M4Sortenstueck.BaumNrAnzahl, " &
           "M4Sortenstueck.LosNr, M4Sortenstueck.Laenge, M4Sortenstueck.DmmR, " &
           "M4Sortenstueck.DmoR, M4Sortenstueck.DzmR, M4Sortenstueck.DzoR, " &
           "M4Sortenstueck.Guete, M4Sortenstueck.AnzahlStueck, M4Sortenstueck.AnzahlStueckLang, " &
           "M4Sortenstueck.Vol_EfmmR, M4Sortenstueck.Vol_EfmoR, M4Sortenstueck.ESTKlasse, " &
           "M4Sortenstueck.HKSKlasse, M4Sortenstueck.Kurzholz, M4Sortenstueck.LosPrioritaet, " &
           "M4Sortenstueck.HksSorteID, M4Sortenstueck.LosEntrindet, M4Sortenstueck.LosAbgelaengt, " &
           "M4Sortenstueck.BaumBHD, M4Sortenstueck.BaumHoehe, " &
           "M4Sortenstueck.BaumSL, M4Sortenstueck.BaumHoeheZopf, M4Sortenstueck.BaumHoeheDgren, " &
           "M4Sortenstueck.BaumAzopf, M4Sortenstueck.Entrindet, M4Sortenstueck.StufeTeil, " &
           "M4Sortenstueck.NettoErloes, M4Sortenstueck.Optiwert FROM M4Sortenstueck;"
      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      'sub M5ResLos
      sSqlString = "INSERT INTO serieM5ResLos " & _
                   "( IDHieb, IDBa, BaumartName, IDKollektiv, IDLosNr, SortimentName, GueteID, " & _
                   "GueteName, HKSSorteID, HKSSorteName, Vol_EfmoR, Vol_EfmmR, " & _
                   "mLaenge_m, mDm_cmoR, Anzahl ) " & _
                   "SELECT M5ResLos.IDHieb, M5ResLos.IDBa, M5ResLos.BaumartName, M5ResLos.IDKollektiv, M5ResLos.IDLosNr, " & _
                   "M5ResLos.SortimentName, M5ResLos.GueteID, " & _
                   "M5ResLos.GueteName, M5ResLos.HKSSorteID, M5ResLos.HKSSorteName, M5ResLos.Vol_EfmoR, M5ResLos.Vol_EfmmR, " & _
                   "M5ResLos.mLaenge_m, M5ResLos.mDm_cmoR, M5ResLos.Anzahl  FROM M5ResLos;"
      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      'sub M5ResLosKlasse
      sSqlString = "INSERT INTO serieM5ResLosKlasse " & _
                   "( IDHieb, IDKollektiv, IDBa, BaumartName, IDLosNr, " & _
                   "GueteID, GueteName, HKSKlasseID, HKSKlasseName, Vol_EfmoR, Vol_EfmmR, SortimentName ) " & _
                   "SELECT M5ResLosKlasse.IDHieb, M5ResLosKlasse.IDKollektiv, M5ResLosKlasse.IDBa, M5ResLosKlasse.BaumartName, " & _
                   "M5ResLosKlasse.IDLosNr, M5ResLosKlasse.GueteID, " & _
                   "M5ResLosKlasse.GueteName, M5ResLosKlasse.HKSKlasseID, M5ResLosKlasse.HKSKlasseName, " & _
                   "M5ResLosKlasse.Vol_EfmoR, M5ResLosKlasse.Vol_EfmmR, M5ResLosKlasse.SortimentName " & _
                   "FROM M5ResLosKlasse;"
      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      'sub M6Modellbaum
      sSqlString = "INSERT INTO serieM6Modellbaum " & _
                   "( IDHieb, IDBa, IDKollektiv, BaumNr, BaumAnzahl, IDBaumfallOderKranLaenge, " & _
                   "KSV_StueckzahlKranAbgelaengt, KSV_StueckzahlKranUnvermessen, " & _
                   "KSV_StueckzahlSTH, SortVol_mitNvD_EfmoR, SortVol_ohneNvD_EfmmR, " & _
                   "SortVol_ohneNvD_EfmoR, " & _
                   "SumVolAzopf_EfmoR, SumVolBaum_EfmmR, SumVolDerb_EfmoR, " & _
                   "SumVolVorrat_Vfm, BaumBHD, HKSKlasse, XHolzLang ) " & _
                   "SELECT M6Modellbaum.IDHieb, M6Modellbaum.IDBa, M6Modellbaum.IDKollektiv, M6Modellbaum.BaumNr, " & _
                   "M6Modellbaum.BaumAnzahl, M6Modellbaum.IDBaumfallOderKranLaenge, " & _
                   "M6Modellbaum.KSV_StueckzahlKranAbgelaengt, M6Modellbaum.KSV_StueckzahlKranUnvermessen, " & _
                   "M6Modellbaum.KSV_StueckzahlSTH, M6Modellbaum.SortVol_mitNvD_EfmoR, " & _
                   "M6Modellbaum.SortVol_ohneNvD_EfmmR, M6Modellbaum.SortVol_ohneNvD_EfmoR, " & _
                   "M6Modellbaum.SumVolAzopf_EfmoR, M6Modellbaum.SumVolBaum_EfmmR, M6Modellbaum.SumVolDerb_EfmoR, " & _
                   "M6Modellbaum.SumVolVorrat_Vfm, M6Modellbaum.BaumBHD, M6Modellbaum.HKSKlasse, M6Modellbaum.XHolzLang " & _
                   "FROM M6Modellbaum;"
      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      'sub M6ResKosten
      sSqlString = "INSERT INTO serieM6ResKosten " & _
        "( IDTeilarbeit, TeilarbeitArtID, TeilarbeitName, TarifHerkunftCode, TarifID, " & _
        "TarifName, Flaeche_ha, ArbeitDef, LosNrID, BaumartID, BaumartName, NbLb, Volumen_EfmoR, " & _
        "Volumen_EfmmR, Dauer_h, SorteKlasse, " & _
        "HksSorteID, HksSorteName, SortimentName, HksKlasseID, HksKlasseName, " & _
        "Anzahl, FlagVolumen, ESTTabellenNr, mDm_cmoR, Tabellenzeit, Zuschlag_pz, " & _
        "VorgabeZeit, KostenZeit_h, EUR_Std, Lohnnebenkosten_pz, KostenartID, " & _
        "Kosten_EUR, Zeitgrad_pz, VerdienstZeit_h, Verdienst_EUR, Rotte, BezugEinheitID, " & _
        "BezugName, BezugWert, TAVolumen_EfmoR, TAVolumen_EfmmR ) " & _
        "SELECT M6ResKosten.IDTeilarbeit, M6ResKosten.TeilarbeitArtID, M6ResKosten.TeilarbeitName, " & _
        "M6ResKosten.TarifHerkunftCode, " & _
        "M6ResKosten.TarifID, M6ResKosten.TarifName, M6ResKosten.Flaeche_ha, M6ResKosten.ArbeitDef, " & _
        "M6ResKosten.LosNrID, M6ResKosten.BaumartID, " & _
        "M6ResKosten.BaumartName, M6ResKosten.NbLb, M6ResKosten.Volumen_EfmoR, M6ResKosten.Volumen_EfmmR, " & _
        "M6ResKosten.Dauer_h, M6ResKosten.SorteKlasse, M6ResKosten.HksSorteID, " & _
        "M6ResKosten.HksSorteName, M6ResKosten.SortimentName, M6ResKosten.HksKlasseID, M6ResKosten.HksKlasseName, " & _
        "M6ResKosten.Anzahl, M6ResKosten.FlagVolumen, M6ResKosten.ESTTabellenNr, " & _
        "M6ResKosten.mDm_cmoR, M6ResKosten.Tabellenzeit, M6ResKosten.Zuschlag_pz, M6ResKosten.VorgabeZeit, " & _
        "M6ResKosten.KostenZeit_h, M6ResKosten.EUR_Std, M6ResKosten.Lohnnebenkosten_pz, M6ResKosten.KostenartID, " & _
        "M6ResKosten.Kosten_EUR, M6ResKosten.Zeitgrad_pz, M6ResKosten.VerdienstZeit_h, " & _
        "M6ResKosten.Verdienst_EUR, M6ResKosten.Rotte, M6ResKosten.BezugEinheitID, " & _
        "M6ResKosten.BezugName, M6ResKosten.BezugWert, " & _
        "M6ResKosten.TAVolumen_EfmoR, M6ResKosten.TAVolumen_EfmmR FROM M6ResKosten;"
      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      'sub M6ResLos
      sSqlString = "INSERT INTO serieM6ResLos " & _
        "( IDHieb, IDKollektiv, IDLosNr, IDBa, BaumartName, SortimentName, HKSSorteID, HKSSorteName, " & _
        "KurzHolz, Entrindet, Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, SumEfmoR, SumEfmmR, " & _
        "Anzahl, NbLb ) " & _
        "SELECT M6ResLos.IDHieb, M6ResLos.IDKollektiv, M6ResLos.IDLosNr, M6ResLos.IDBa, " & _
        "M6ResLos.BaumartName, M6ResLos.SortimentName, M6ResLos.HKSSorteID, " & _
        "M6ResLos.HKSSorteName, M6ResLos.KurzHolz, M6ResLos.Entrindet, M6ResLos.Mittenring, " & _
        "M6ResLos.Vermessen, M6ResLos.Abgelaengt, M6ResLos.Gesetzt, M6ResLos.Abgelegt, M6ResLos.SumEfmoR, " & _
        "M6ResLos.SumEfmmR, M6ResLos.Anzahl, M6ResLos.NbLb FROM M6ResLos;"
      ' SQL-Anweisung setzen
      cmdDb.CommandText = sSqlString
      ' SQL-Anweisung ausführen
      cmdDb.ExecuteNonQuery()

      ' Transaktion ausführen 
      tr.Commit()
    Catch ex As Exception
      ' Transaktion wiederrufen 
      ' (sofern sie noch nicht durch ein Commit beendet wurde)
      tr.Rollback()
      ' Any exception from any insert or from Commit lands here and rolls back all inserts of this
      ' call. The exception details are discarded, so the caller only sees False.
      rc = False
    End Try

    ' True means all ten copies were committed; cnnDbWork stays open either way.
    Return rc


  End Function

End Class
