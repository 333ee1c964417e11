' Reads summed results and per-task cost parameters through two shared OleDb connections into
' variables the caller passes ByRef. The first three Subs sum values for one key of IDHieb, IDBa
' and IDKollektiv: model-tree volumes and biomass, then ResSorterloes volumes and revenues. The
' last three fill an EST, SeilTarifKSV or SeilTarifWIND object from the M6Teilarbeit row for one
' IDHieb and the Teilarbeit ID the object already carries. Every Sub opens its connection if it is
' closed, binds positional ? parameters in query order, reads the row, and closes the reader but
' leaves the connection open. An output is written only from a non-null column, so when no row
' matches or a value is null the caller's earlier value remains.
Imports System
Imports System.Math
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb


Partial Public Class clsDB


#Region "res"

    ''' <summary>
    ''' Totals the model trees of one Hieb, Ba and Kollektiv key and weights each per-tree value by
    ''' its M2_Anzahl, so each sum covers every tree a row represents. Example: rows with Anzahl 3
    ''' and 2 and M2_VolDerb_EfmmR 0.5 and 0.8 give AnzBaeume 5 and SumVolDerb_EfmmR 3*0.5+2*0.8 =
    ''' 3.1. SumFormigkeitsZahl is a weighted total, not a mean; dividing it by AnzBaeume gives the
    ''' mean. Outputs are only assigned, never reset, so callers must zero them first if no match
    ''' should yield zero.
    ''' </summary>
    Public Shared Sub ReadResBaKollAusM2Modellbaum(ByVal AktuellerKey As clsGlobal.stcKeyKollektiv, ByRef AnzBaeume As Integer, ByRef SumVolDerb_EfmmR As Single, ByRef SumVolDerb_EfmoR As Single, ByRef SumVolVorrat_Vfm As Single, ByRef SumVolBaum_EfmmR As Single, _
                ByRef SumBiomasse_kg As Single, _
                ByRef SumBiomasseKompartimente_kg As clsGlobal.stcBiomasseKompartimente, _
                ByRef SumFormigkeitsZahl As Single)

        'Anzahl Bäume aus M2ModellBaum

        Dim strSelect As String
        ' The reader and command are created on each call; only the connection is shared with
        ' other methods.
        Dim SQLReader As Data.OleDb.OleDbDataReader
        Dim cmdDBCommand As New System.Data.OleDb.OleDbCommand
        Dim objSqlParameter As New System.Data.OleDb.OleDbParameter

        ' The query groups on exactly the three key columns and keeps only the requested key in
        ' HAVING, so it returns at most one row.
        strSelect = "SELECT Sum(M2_Anzahl) AS AnzBaeume, " & _
                    " Sum(M2_VolDerb_EfmmR * M2_Anzahl) AS SumVolDerb_EfmmR, " & _
                    " Sum(M2_VolDerb_EfmoR * M2_Anzahl) AS SumVolDerb_EfmoR,  " & _
                    " Sum(M2_VolVorrat_Vfm * M2_Anzahl) AS SumVolVorrat_Vfm, " & _
                    " Sum(M2_VolBaum_EfmmR * M2_Anzahl) AS SumVolBaum_EfmmR, " & _
                    " Sum(M2_Biomasse_kg * M2_Anzahl) AS SumBiomasse_kg, " & _
                    " Sum(M2_FormigkeitsZahl * M2_Anzahl) AS SumFormigkeitsZahl " & _
                    " FROM M2ModellBaum " & _
                    " GROUP BY IDHieb, M2ModellBaum.IDBa, M2ModellBaum.IDKollektiv " & _
                    " HAVING (((IDHieb)= ?) AND ((IDBa)= ?) AND ((IDKollektiv)= ?));"

        ' With flagDBVersion82andHigher set, the query inserts nine compartment sums before
        ' SumFormigkeitsZahl, which moves that column from index 6 to index 15. The reader branch
        ' below must test the same flag so each index matches its column.
        If flagDBVersion82andHigher Then
            strSelect = "SELECT Sum(M2_Anzahl) AS AnzBaeume, " & _
                                " Sum(M2_VolDerb_EfmmR * M2_Anzahl) AS SumVolDerb_EfmmR, " & _
                                " Sum(M2_VolDerb_EfmoR * M2_Anzahl) AS SumVolDerb_EfmoR,  " & _
                                " Sum(M2_VolVorrat_Vfm * M2_Anzahl) AS SumVolVorrat_Vfm, " & _
                                " Sum(M2_VolBaum_EfmmR * M2_Anzahl) AS SumVolBaum_EfmmR, " & _
                                " Sum(M2_Biomasse_kg * M2_Anzahl) AS SumBiomasse_kg, " & _
                                " Sum(M2_BiomasseKompartimente_kg * M2_Anzahl) AS SumBiomasseKompartimente_kg, " & _
                                " Sum(M2_BiomasseStock_kg * M2_Anzahl) AS SumBiomasseStock_kg, " & _
                                " Sum(M2_BiomasseStockrinde_kg * M2_Anzahl) AS SumBiomasseStockrinde_kg, " & _
                                " Sum(M2_BiomasseStockMitRinde_kg * M2_Anzahl) AS SumBiomasseStockMitRinde_kg, " & _
                                " Sum(M2_BiomasseDerbGesamt_kg * M2_Anzahl) AS SumBiomasseDerbGesamt_kg, " & _
                                " Sum(M2_BiomasseRindeDerbGesamt_kg * M2_Anzahl) AS SumBiomasseRindeDerbGesamt_kg, " & _
                                " Sum(M2_BiomasseDerbGesamtMitRinde_kg * M2_Anzahl) AS SumBiomasseDerbGesamtMitRinde_kg, " & _
                                " Sum(M2_BiomasseNichtDerbMitRinde_kg * M2_Anzahl) AS SumBiomasseNichtDerbMitRinde_kg, " & _
                                " Sum(M2_BiomasseNadeln_kg * M2_Anzahl) AS SumBiomasseNadeln_kg, " & _
                                " Sum(M2_FormigkeitsZahl * M2_Anzahl) AS SumFormigkeitsZahl " & _
                                " FROM M2ModellBaum " & _
                                " GROUP BY IDHieb, M2ModellBaum.IDBa, M2ModellBaum.IDKollektiv " & _
                                " HAVING (((IDHieb)= ?) AND ((IDBa)= ?) AND ((IDKollektiv)= ?));"
        End If

        ' This Sub reads from cnnDbWork, while the other Subs here read from cnnDbHieb. It opens
        ' the connection on demand and leaves it open after the call.
        If cnnDbWork.State = ConnectionState.Closed Then cnnDbWork.Open()
        cmdDBCommand.Connection = cnnDbWork
        ' OleDb binds ? placeholders by the order in which parameters are added, not by their
        ' names, so the Adds must keep the order IDHieb, IDBa, IDKollektiv used in the HAVING
        ' clause.
        cmdDBCommand.CommandText = strSelect

        'Parameters
        objSqlParameter = cmdDBCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        ' SourceColumn matters only when a data adapter maps columns; for this ExecuteReader call
        ' only the Value is sent.
        objSqlParameter.SourceColumn = "IDHieb"
        objSqlParameter.Value = AktuellerKey.IdHieb

        objSqlParameter = cmdDBCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        objSqlParameter.SourceColumn = "IDBa"
        objSqlParameter.Value = AktuellerKey.IdBa

        objSqlParameter = cmdDBCommand.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        objSqlParameter.SourceColumn = "IDKollektiv"
        objSqlParameter.Value = AktuellerKey.IdKollektiv

        SQLReader = cmdDBCommand.ExecuteReader()

        ' If no group matches there are no rows, and every ByRef output keeps the value the caller
        ' passed in.
        If SQLReader.HasRows = True Then
            While SQLReader.Read = True
                ' Without the flag, only the seven plain sums are copied and the compartment
                ' structure is left untouched.
                If Not flagDBVersion82andHigher Then
                    ' GetValue returns the provider's numeric type for the sum, and assignment
                    ' converts it to the Integer or Single output, so a fractional Anzahl total is
                    ' rounded into AnzBaeume.
                    If Not SQLReader.IsDBNull(0) Then AnzBaeume = SQLReader.GetValue(0)
                    If Not SQLReader.IsDBNull(1) Then SumVolDerb_EfmmR = SQLReader.GetValue(1)
                    If Not SQLReader.IsDBNull(2) Then SumVolDerb_EfmoR = SQLReader.GetValue(2)
                    If Not SQLReader.IsDBNull(3) Then SumVolVorrat_Vfm = SQLReader.GetValue(3)
                    If Not SQLReader.IsDBNull(4) Then SumVolBaum_EfmmR = SQLReader.GetValue(4)
                    If Not SQLReader.IsDBNull(5) Then SumBiomasse_kg = SQLReader.GetValue(5)
                    If Not SQLReader.IsDBNull(6) Then SumFormigkeitsZahl = SQLReader.GetValue(6)
                Else
                    If Not SQLReader.IsDBNull(0) Then AnzBaeume = SQLReader.GetValue(0)
                    If Not SQLReader.IsDBNull(1) Then SumVolDerb_EfmmR = SQLReader.GetValue(1)
                    If Not SQLReader.IsDBNull(2) Then SumVolDerb_EfmoR = SQLReader.GetValue(2)
                    If Not SQLReader.IsDBNull(3) Then SumVolVorrat_Vfm = SQLReader.GetValue(3)
                    If Not SQLReader.IsDBNull(4) Then SumVolBaum_EfmmR = SQLReader.GetValue(4)
                    If Not SQLReader.IsDBNull(5) Then SumBiomasse_kg = SQLReader.GetValue(5)
                    ' These fields are written through the ByRef structure, so the caller's
                    ' SumBiomasseKompartimente_kg receives them; a null sum leaves its field
                    ' unchanged.
                    If Not SQLReader.IsDBNull(6) Then SumBiomasseKompartimente_kg.BiomasseKompartimenteGesamt_kg = SQLReader.GetValue(6)
                    If Not SQLReader.IsDBNull(7) Then SumBiomasseKompartimente_kg.BiomasseStock_kg = SQLReader.GetValue(7)
                    If Not SQLReader.IsDBNull(8) Then SumBiomasseKompartimente_kg.BiomasseStockrinde = SQLReader.GetValue(8)
                    If Not SQLReader.IsDBNull(9) Then SumBiomasseKompartimente_kg.BiomasseStockMitRinde = SQLReader.GetValue(9)
                    If Not SQLReader.IsDBNull(10) Then SumBiomasseKompartimente_kg.BiomasseDerbGesamt_kg = SQLReader.GetValue(10)
                    If Not SQLReader.IsDBNull(11) Then SumBiomasseKompartimente_kg.BiomasseRindeDerbGesamt_kg = SQLReader.GetValue(11)
                    If Not SQLReader.IsDBNull(12) Then SumBiomasseKompartimente_kg.BiomasseDerbGesamtMitRinde_kg = SQLReader.GetValue(12)
                    If Not SQLReader.IsDBNull(13) Then SumBiomasseKompartimente_kg.BiomasseNichtDerbMitRinde_kg = SQLReader.GetValue(13)
                    If Not SQLReader.IsDBNull(14) Then SumBiomasseKompartimente_kg.BiomasseNadeln_kg = SQLReader.GetValue(14)
                    ' At index 15 here, the same value as index 6 in the branch above, because of
                    ' the inserted compartment columns.
                    If Not SQLReader.IsDBNull(15) Then SumFormigkeitsZahl = SQLReader.GetValue(15)

                End If
            End While
        End If

        'close reader
        If Not SQLReader Is Nothing Then
            ' Only the reader is closed; the connection stays open for the next query.
            If SQLReader.IsClosed = False Then SQLReader.Close()
            SQLReader = Nothing
        End If

        If Not objSqlParameter Is Nothing Then
            objSqlParameter = Nothing
        End If

        If Not cmdDBCommand Is Nothing Then
            cmdDBCommand = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Sums the EfmoR and EfmmR volumes in ResSorterloes for one key, restricted by shtTyp to one
    ''' band of IDLosNr values. For whole-number lot numbers the four bands do not overlap:
    ''' positive, -3 to -1, -4 and -5, -6 and -7. Values of -8 and below, and zero, fall in none of
    ''' them.
    ''' </summary>
    Public Shared Sub ReadSumVolAusResSortErloes(ByVal shtTyp As Short, ByVal AktuellerKey As clsGlobal.stcKeyKollektiv, ByRef SumVol_EfmoR As Single, ByRef SumVol_EfmmR As Single)
        'shtTyp = 1 > Baum und Loskriterium
        'shtTyp = 2 > Loskriterium 
        'shtTyp = 3 > Durchforstung
        'shtTyp = 4 > Endbestand
        Dim strSelect As String = String.Empty
        Dim SQLReader As Data.OleDb.OleDbDataReader
        Dim cmdDBCommand As New System.Data.OleDb.OleDbCommand
        Dim objSqlParameter As New System.Data.OleDb.OleDbParameter
        ' Only 1 to 4 are handled; any other value keeps strSelect as String.Empty, so
        ' ExecuteReader gets no command text to run.
        Select Case shtTyp

            Case 1

                ' Positive IDLosNr only; zero and all negative lot numbers are left out.
                strSelect = "SELECT Sum(ResSorterloes.Vol_EfmoR) AS [SumVol_EfmoR], Sum(ResSorterloes.Vol_EfmmR) AS [SumVol_EfmmR]" &
                            " FROM ResSorterloes HAVING (((ResSorterloes.IDHieb)= ? ) AND ((ResSorterloes.IDBa)= ? )" &
                            "  AND     ((ResSorterloes.IDKollektiv)= ? ) AND ((ResSorterloes.IDLosNr) > 0));"
            Case 2

                ' Greater than -4 and less than 0 selects -3, -2 and -1 when lot numbers are
                ' whole.
                strSelect = "SELECT Sum(ResSorterloes.Vol_EfmoR) AS [SumVol_EfmoR], Sum(ResSorterloes.Vol_EfmmR) AS [SumVol_EfmmR] " &
                                        " FROM ResSorterloes WHERE ((((ResSorterloes.IDLosNr)>-4) And ((ResSorterloes.IDLosNr)<0))) " &
                                        " HAVING (((ResSorterloes.IDHieb)= ? ) AND ((ResSorterloes.IDBa)= ? ) AND ((ResSorterloes.IDKollektiv)= ? ));"
            Case 3

                ' Exactly the lot numbers -4 and -5.
                strSelect = "SELECT Sum(ResSorterloes.Vol_EfmoR) AS [SumVol_EfmoR], Sum(ResSorterloes.Vol_EfmmR) AS [SumVol_EfmmR] " &
                                        " FROM ResSorterloes WHERE ((((ResSorterloes.IDLosNr)= -4) OR ((ResSorterloes.IDLosNr)= -5))) " &
                                        " HAVING (((ResSorterloes.IDHieb)= ? ) AND ((ResSorterloes.IDBa)= ? ) AND ((ResSorterloes.IDKollektiv)= ? ));"

            Case 4

                ' Exactly the lot numbers -6 and -7.
                strSelect = "SELECT Sum(ResSorterloes.Vol_EfmoR) AS [SumVol_EfmoR], Sum(ResSorterloes.Vol_EfmmR) AS [SumVol_EfmmR] " &
                                        " FROM ResSorterloes  WHERE ((((ResSorterloes.IDLosNr)= -6) OR ((ResSorterloes.IDLosNr)= -7))) " &
                                        " HAVING (((ResSorterloes.IDHieb)= ? ) AND ((ResSorterloes.IDBa)= ? ) AND ((ResSorterloes.IDKollektiv)= ? ));"

        End Select

        ' Like the methods below, this reads from cnnDbHieb, which is opened on demand and left
        ' open.
        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        cmdDBCommand.Connection = cnnDbHieb
        cmdDBCommand.CommandText = strSelect

        'Parameters
        objSqlParameter = cmdDBCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        ' Binding is by position, so the Add order IDHieb, IDBa, IDKollektiv must match the order
        ' of the ? marks.
        objSqlParameter.SourceColumn = "IDHieb"
        objSqlParameter.Value = AktuellerKey.IdHieb

        objSqlParameter = cmdDBCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        objSqlParameter.SourceColumn = "IDBa"
        objSqlParameter.Value = AktuellerKey.IdBa

        objSqlParameter = cmdDBCommand.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        objSqlParameter.SourceColumn = "IDKollektiv"
        objSqlParameter.Value = AktuellerKey.IdKollektiv

        SQLReader = cmdDBCommand.ExecuteReader()

        If SQLReader.HasRows = True Then

            'hier darf nur 1 Datensatz gefunden werden
            While SQLReader.Read

                ' When a sum is null, for instance because no row fell in the band, the IsDBNull
                ' check leaves the caller's value as it was.
                If Not SQLReader.IsDBNull(0) Then SumVol_EfmoR = SQLReader.GetValue(0)
                If Not SQLReader.IsDBNull(1) Then SumVol_EfmmR = SQLReader.GetValue(1)

            End While

        End If

        'close reader
        If Not SQLReader Is Nothing Then
            If SQLReader.IsClosed = False Then SQLReader.Close()
            SQLReader = Nothing
        End If

        If Not objSqlParameter Is Nothing Then
            objSqlParameter = Nothing
        End If

        If Not cmdDBCommand Is Nothing Then
            cmdDBCommand = Nothing
        End If


    End Sub
    ''' <summary>
    ''' Sums gross revenue, VAT, discount and net revenue in ResSorterloes for one key, splitting
    ''' the rows by IDLosNr at -4. Case 1 takes IDLosNr above -4 and case 2 takes -4 and below, so
    ''' for whole-number lot numbers each row counts in exactly one case. Example: a row with
    ''' IDLosNr -5 counts in case 2 here and in case 3 of ReadSumVolAusResSortErloes.
    ''' </summary>
    Public Shared Sub ReadSumErloesAusResSortErloes(ByVal shtTyp As Short, ByVal AktuellerKey As clsGlobal.stcKeyKollektiv, ByRef SumBruttoErloes As Single, ByRef SumMwSt As Single, ByRef SumSkonto As Single, ByRef SumNettoErloes As Single)
        'shtTyp = 1 > Baum und Loskriterium
        'shtTyp = 2 > Seile
        Dim strSelect As String = String.Empty
        Dim SQLReader As Data.OleDb.OleDbDataReader
        Dim cmdDBCommand As New System.Data.OleDb.OleDbCommand
        Dim objSqlParameter As New System.Data.OleDb.OleDbParameter
        ' Only 1 and 2 are handled; any other value leaves strSelect empty and there is no query
        ' to execute.
        Select Case shtTyp

            Case 1

                ' This band also includes the negative lots -3 to -1, so it is wider than volume
                ' case 1, which takes only positive lots.
                strSelect = "SELECT Sum(BruttoErloes) AS [SumBruttoErloes], Sum(MwSt_Euro) AS [SumMwSt], Sum(Skonto) AS [SumSkonto], Sum(NettoErloes) AS [SumNettoErloes]" &
                            " FROM ResSorterloes WHERE (((IDHieb)= ? ) AND ((IDBa)= ? ) AND ((IDKollektiv)= ? ) " &
                            " AND ((IDLosNr)>-4));"

            Case 2

                ' Covers the lots that volume cases 3 and 4 split between them, together with any
                ' lot below -7.
                strSelect = "SELECT Sum(BruttoErloes) AS [SumBruttoErloes], Sum(MwSt_Euro) AS [SumMwSt], Sum(Skonto) AS [SumSkonto], Sum(NettoErloes) AS [SumNettoErloes]" &
                                        " FROM ResSorterloes WHERE (((IDHieb)= ? ) AND ((IDBa)= ? ) AND ((IDKollektiv)= ? ) " &
                                        " AND ((IDLosNr)<-3));"

        End Select

        If cnnDbHieb.State = ConnectionState.Closed Then cnnDbHieb.Open()
        cmdDBCommand.Connection = cnnDbHieb
        cmdDBCommand.CommandText = strSelect

        'Parameters
        objSqlParameter = cmdDBCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        objSqlParameter.SourceColumn = "IDHieb"
        objSqlParameter.Value = AktuellerKey.IdHieb

        objSqlParameter = cmdDBCommand.Parameters.Add("@IDBa", OleDbType.SmallInt)
        objSqlParameter.SourceColumn = "IDBa"
        objSqlParameter.Value = AktuellerKey.IdBa

        objSqlParameter = cmdDBCommand.Parameters.Add("@IDKollektiv", OleDbType.SmallInt)
        objSqlParameter.SourceColumn = "IDKollektiv"
        objSqlParameter.Value = AktuellerKey.IdKollektiv

        SQLReader = cmdDBCommand.ExecuteReader()

        ' The key filters sit in WHERE with no GROUP BY, so the aggregate comes back as a single
        ' row even when nothing matches.
        If SQLReader.HasRows = True Then

            'hier darf nur 1 Datensatz gefunden werden
            While SQLReader.Read

                ' Each output is assigned only from a non-null sum; a key with no matching rows
                ' leaves all four unchanged.
                If Not SQLReader.IsDBNull(0) Then SumBruttoErloes = SQLReader.GetValue(0)
                If Not SQLReader.IsDBNull(1) Then SumMwSt = SQLReader.GetValue(1)
                If Not SQLReader.IsDBNull(2) Then SumSkonto = SQLReader.GetValue(2)
                If Not SQLReader.IsDBNull(3) Then SumNettoErloes = SQLReader.GetValue(3)

            End While

        End If

        'close reader
        If Not SQLReader Is Nothing Then
            If SQLReader.IsClosed = False Then SQLReader.Close()
            SQLReader = Nothing
        End If

        If Not objSqlParameter Is Nothing Then
            objSqlParameter = Nothing
        End If

        If Not cmdDBCommand Is Nothing Then
            cmdDBCommand = Nothing
        End If


    End Sub

#End Region


    ''' <summary>
    ''' Fills oEST with the tool, wage, bark-removal and VAT parameters stored in M6Teilarbeit for
    ''' one Hieb. The Teilarbeit ID comes from oEST, so oEST.Teilarbeit must be set before the call.
    ''' If no row matches, oEST keeps all its prior values.
    ''' </summary>
    Public Shared Sub ReadM6TeilarbeitEST(ByVal intHiebID As Integer, ByRef oEST As clsKosten.EST)
        'Parameter für Motorsägenkosten
        Dim strSelect As String
        Dim SQLReader As Data.OleDb.OleDbDataReader
        Dim cmdDBCommand As New System.Data.OleDb.OleDbCommand
        Dim objSqlParameter As New System.Data.OleDb.OleDbParameter

        Dim intIDTeilarbeit As Short

        ' The key comes from the object being filled, so the lookup and the target always refer to
        ' the same Teilarbeit.
        intIDTeilarbeit = oEST.Teilarbeit.ID

        ' ORDER BY BaID means that, when several rows share IDHieb and IDTeilarbeit, the row with
        ' the lowest BaID is the one read below.
        strSelect = "SELECT ESTSeilZeitWerkzeug_EURh, " &
                    " ESTSeilGarantieLohn_EURh, " &
                    " ESTSeilVerdienstGrenze_EURh, " &
                    " ESTSeilGfaktArbeiter_CtMin, " &
                    " ESTSeilGfaktMS_CtMin, " &
                    " ESTSeilZeitgrad_pz, " &
                    " ESTSockellohn_EURh, " &
                    " ESTZuschlagA_pz, " &
                    " ESTVorliefEntfIL_m, " &
                    " ESTVorliefEntfIS_m, " &
                    " ESTStosslaengeIS_m, " &
                    " ESTEntrindetManuell, " &
                    " ESTEntrindAbKlasseID, " &
                    " ESTEntrindimSaft_pz, " &
                    " ESTEntrindausserSaft_pz, " &
                    " ESTEntrindnachtraeglich_pz, " &
                    " ESTZuschlagSth_pz, " &
                    " LNK_pz, " &
                    " Rotte, " &
                    " ZeitESTLohn_EURh, " &
                    " ZeitESTMSSatz_EURh, " &
                    " MwSt, " &
                    " MwSt_pz FROM M6Teilarbeit" &
                    " WHERE (IDHieb = ?  AND IDTeilarbeit = ? ) " &
                    "ORDER BY BaID;"

        ' cnnDbHieb is opened on demand and left open after the call.
        If cnnDbHieb.State = ConnectionState.Closed Then
            cnnDbHieb.Open()
        End If

        cmdDBCommand.Connection = cnnDbHieb
        cmdDBCommand.CommandText = strSelect

        'Parameters
        objSqlParameter = cmdDBCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        ' Binding is by position: IDHieb, then IDTeilarbeit, matching the order of the ? marks in
        ' the WHERE clause.
        objSqlParameter.SourceColumn = "IDHieb"
        objSqlParameter.Value = intHiebID

        objSqlParameter = cmdDBCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        objSqlParameter.SourceColumn = "IDTeilarbeit"
        objSqlParameter.Value = intIDTeilarbeit

        SQLReader = cmdDBCommand.ExecuteReader

        ' Only the first row is read; any further rows are ignored.
        If SQLReader.HasRows = True Then

            'Daten aus RecordSet übernehmen:
            SQLReader.Read()

            ' The typed getters do not convert. GetFloat needs a Single column, GetInt16 a 16-bit
            ' integer column and GetBoolean a yes/no column; otherwise the read throws an
            ' InvalidCastException.
            With oEST

                'EST
                If Not SQLReader.IsDBNull(0) Then .Werkzeug_EURh = SQLReader.GetFloat(0)
                If Not SQLReader.IsDBNull(1) Then .GarantieLohn_EURh = SQLReader.GetFloat(1)
                If Not SQLReader.IsDBNull(2) Then .VerdienstGrenze_EURh = SQLReader.GetFloat(2)
                If Not SQLReader.IsDBNull(3) Then .GeldFaktorArbeiter_CtMin = SQLReader.GetFloat(3)
                If Not SQLReader.IsDBNull(4) Then .GeldFaktorMotorsaege_CtMin = SQLReader.GetFloat(4)
                If Not SQLReader.IsDBNull(5) Then .Zeitgrad_pz = SQLReader.GetFloat(5)
                If Not SQLReader.IsDBNull(6) Then .Sockellohn_EURh = SQLReader.GetFloat(6)
                If Not SQLReader.IsDBNull(7) Then .ZuschlagA_pz = SQLReader.GetFloat(7)
                If Not SQLReader.IsDBNull(8) Then .VorliefEntfIL_m = SQLReader.GetFloat(8)
                If Not SQLReader.IsDBNull(9) Then .VorliefEntfIS_m = SQLReader.GetFloat(9)
                If Not SQLReader.IsDBNull(10) Then .StosslaengeIS_m = SQLReader.GetFloat(10)
                If Not SQLReader.IsDBNull(11) Then .EntrindManuell = SQLReader.GetBoolean(11)
                ' The class number is read as Int16, widened and stored as text, so a stored 3
                ' becomes "3".
                If Not SQLReader.IsDBNull(12) Then .EntrindAbKlasse = CStr(CInt(SQLReader.GetInt16(12)))
                If Not SQLReader.IsDBNull(13) Then .EntrindImSaft_pz = SQLReader.GetInt16(13)
                If Not SQLReader.IsDBNull(14) Then .EntrindAusserSaft_pz = SQLReader.GetInt16(14)
                If Not SQLReader.IsDBNull(15) Then .EntrindNachtraeglich_pz = SQLReader.GetInt16(15)
                If Not SQLReader.IsDBNull(16) Then .ZuschlagSth_pz = SQLReader.GetFloat(16)
                If Not SQLReader.IsDBNull(17) Then .LohnNebenKosten_pz = SQLReader.GetFloat(17)
                If Not SQLReader.IsDBNull(18) Then .Gruppengroesse = SQLReader.GetInt16(18)
                If Not SQLReader.IsDBNull(19) Then .Lohn_EURh = SQLReader.GetFloat(19)
                If Not SQLReader.IsDBNull(20) Then .MSSatz_EURh = SQLReader.GetFloat(20)

                'MwSt
                If Not SQLReader.IsDBNull(21) Then .MwSteuerID = SQLReader.GetBoolean(21)
                ' The MwSt column is read as a Boolean into MwSteuerID, and MwSt_pz supplies the
                ' rate.
                If Not SQLReader.IsDBNull(22) Then .MwSteuer_pz = SQLReader.GetFloat(22)

            End With

        End If

        'close reader
        If Not SQLReader Is Nothing Then
            If SQLReader.IsClosed = False Then
                SQLReader.Close()
            End If
            SQLReader = Nothing
        End If

        If Not cmdDBCommand Is Nothing Then
            cmdDBCommand = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Fills oKSV from the M6Teilarbeit row for one Hieb and oKSV.Teilarbeit.ID. The first six
    ''' columns are the same EST fields that ReadM6TeilarbeitEST reads; the rest add machine rate,
    ''' surcharge, tariff ID, wage add-on, group size and VAT. There is no ORDER BY, so the first
    ''' row the provider returns is used; with no match oKSV keeps its prior values.
    ''' </summary>
    Public Shared Sub ReadM6TeilarbeitSeilKSV(ByVal intHiebID As Integer, ByRef oKSV As clsKosten.SeilTarifKSV)
        'Parameter für Motorsägenkosten
        Dim strSelect As String
        Dim SQLReader As Data.OleDb.OleDbDataReader
        Dim cmdDBCommand As New System.Data.OleDb.OleDbCommand
        Dim objSqlParameter As New System.Data.OleDb.OleDbParameter

        Dim intIDTeilarbeit As Short

        intIDTeilarbeit = oKSV.Teilarbeit.ID

        'alle nötigen Seiltarifparameter 
        strSelect = "SELECT ESTSeilZeitWerkzeug_EURh, " &
                    " ESTSeilGarantieLohn_EURh, " &
                    " ESTSeilVerdienstGrenze_EURh, " &
                    " ESTSeilGfaktArbeiter_CtMin, " &
                    " ESTSeilGfaktMS_CtMin, " &
                    " ESTSeilZeitgrad_pz, " &
                    " SeilZeitMietsatz_EURMAS, " &
                    " SeilZuschlagAodArb, " &
                    " SeilTarifID, " &
                    " LNK_pz, " &
                    " Rotte, " &
                    " MwSt, " &
                    " MwSt_pz FROM M6Teilarbeit" &
                    " WHERE (IDHieb = ?  AND IDTeilarbeit = ? ) " &
                    ";"

        If cnnDbHieb.State = ConnectionState.Closed Then
            cnnDbHieb.Open()
        End If

        cmdDBCommand.Connection = cnnDbHieb
        cmdDBCommand.CommandText = strSelect

        'Parameters
        objSqlParameter = cmdDBCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        objSqlParameter.SourceColumn = "IDHieb"
        objSqlParameter.Value = intHiebID

        objSqlParameter = cmdDBCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        objSqlParameter.SourceColumn = "IDTeilarbeit"
        objSqlParameter.Value = intIDTeilarbeit

        SQLReader = cmdDBCommand.ExecuteReader

        If SQLReader.HasRows = True Then

            'Daten aus RecordSet übernehmen:
            SQLReader.Read()

            ' As in ReadM6TeilarbeitEST, each typed getter requires the stored column type to
            ' match exactly.
            With oKSV

                'EST
                If Not SQLReader.IsDBNull(0) Then .Werkzeug_EURh = SQLReader.GetFloat(0)
                If Not SQLReader.IsDBNull(1) Then .GarantieLohn_EURh = SQLReader.GetFloat(1)
                If Not SQLReader.IsDBNull(2) Then .VerdienstGrenze_EURh = SQLReader.GetFloat(2)
                If Not SQLReader.IsDBNull(3) Then .GeldFaktorArbeiter_CtMin = SQLReader.GetFloat(3)
                If Not SQLReader.IsDBNull(4) Then .GeldFaktorMotorsaege_CtMin = SQLReader.GetFloat(4)
                If Not SQLReader.IsDBNull(5) Then .Zeitgrad_pz = SQLReader.GetFloat(5)

                If Not SQLReader.IsDBNull(6) Then .MietsatzMaschine_EURpMas = SQLReader.GetFloat(6)
                ' SeilZuschlagAodArb goes to ZuschlagA_pz here, whereas ReadM6TeilarbeitSeilWIND
                ' stores the same column in ZuschlagArbeiter_MinproBaum.
                If Not SQLReader.IsDBNull(7) Then .ZuschlagA_pz = SQLReader.GetFloat(7)
                If Not SQLReader.IsDBNull(8) Then .TarifID = SQLReader.GetInt16(8)
                If Not SQLReader.IsDBNull(9) Then .LohnNebenKosten_pz = SQLReader.GetFloat(9)
                ' Index 10 is Rotte here; the WIND method reads SeilZuschlagBodMS at that index
                ' and does not read Rotte.
                If Not SQLReader.IsDBNull(10) Then .Gruppengroesse = SQLReader.GetInt16(10)
                If Not SQLReader.IsDBNull(11) Then .MwSteuerID = SQLReader.GetBoolean(11)
                If Not SQLReader.IsDBNull(12) Then .MwSteuer_pz = SQLReader.GetFloat(12)

            End With

        End If

        'close reader
        If Not SQLReader Is Nothing Then
            If SQLReader.IsClosed = False Then
                SQLReader.Close()
            End If
            SQLReader = Nothing
        End If

        If Not cmdDBCommand Is Nothing Then
            cmdDBCommand = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Fills oWIND from the M6Teilarbeit row for IDHieb and oWIND.Teilarbeit.ID, using the same
    ''' first ten columns as ReadM6TeilarbeitSeilKSV. It then adds SeilZuschlagBodMS and
    ''' SeilKorrFakt and leaves out Rotte, so the indices from 10 onward differ from the KSV method.
    ''' If no row matches, oWIND keeps its prior values, although the fallback below is still
    ''' skipped in that case.
    ''' </summary>
    Public Shared Sub ReadM6TeilarbeitSeilWIND(ByVal intHiebID As Integer, ByRef oWIND As clsKosten.SeilTarifWIND)
        'Parameter für Motorsägenkosten
        Dim strSelect As String
        Dim SQLReader As Data.OleDb.OleDbDataReader
        Dim cmdDBCommand As New System.Data.OleDb.OleDbCommand
        Dim objSqlParameter As New System.Data.OleDb.OleDbParameter

        Dim intIDTeilarbeit As Short

        intIDTeilarbeit = oWIND.Teilarbeit.ID

        'alle nötigen Seiltarifparameter 
        strSelect = "SELECT ESTSeilZeitWerkzeug_EURh, " &
                    " ESTSeilGarantieLohn_EURh, " &
                    " ESTSeilVerdienstGrenze_EURh, " &
                    " ESTSeilGfaktArbeiter_CtMin, " &
                    " ESTSeilGfaktMS_CtMin, " &
                    " ESTSeilZeitgrad_pz, " &
                    " SeilZeitMietsatz_EURMAS, " &
                    " SeilZuschlagAodArb, " &
                    " SeilTarifID, " &
                    " LNK_pz, " &
                    " SeilZuschlagBodMS, " &
                    " SeilKorrFakt, " &
                    " MwSt, " &
                    " MwSt_pz FROM M6Teilarbeit" &
                    " WHERE (IDHieb = ?  AND IDTeilarbeit = ? ); "

        If cnnDbHieb.State = ConnectionState.Closed Then
            cnnDbHieb.Open()
        End If

        cmdDBCommand.Connection = cnnDbHieb
        cmdDBCommand.CommandText = strSelect

        'Parameters
        objSqlParameter = cmdDBCommand.Parameters.Add("@IDHieb", OleDbType.Integer)
        objSqlParameter.SourceColumn = "IDHieb"
        objSqlParameter.Value = intHiebID

        objSqlParameter = cmdDBCommand.Parameters.Add("@IDTeilarbeit", OleDbType.SmallInt)
        objSqlParameter.SourceColumn = "IDTeilarbeit"
        objSqlParameter.Value = intIDTeilarbeit

        SQLReader = cmdDBCommand.ExecuteReader

        If SQLReader.HasRows = True Then

            'Daten aus RecordSet übernehmen:
            SQLReader.Read()

            With oWIND

                'EST
                If Not SQLReader.IsDBNull(0) Then .Werkzeug_EURh = SQLReader.GetFloat(0)
                If Not SQLReader.IsDBNull(1) Then .GarantieLohn_EURh = SQLReader.GetFloat(1)
                If Not SQLReader.IsDBNull(2) Then .VerdienstGrenze_EURh = SQLReader.GetFloat(2)
                If Not SQLReader.IsDBNull(3) Then .GeldFaktorArbeiter_CtMin = SQLReader.GetFloat(3)
                If Not SQLReader.IsDBNull(4) Then .GeldFaktorMotorsaege_CtMin = SQLReader.GetFloat(4)
                If Not SQLReader.IsDBNull(5) Then .Zeitgrad_pz = SQLReader.GetFloat(5)

                If Not SQLReader.IsDBNull(6) Then .MietsatzMaschine_EURpMas = SQLReader.GetFloat(6)
                ' The same surcharge column that the KSV method puts in ZuschlagA_pz is stored
                ' here in a per-tree field.
                If Not SQLReader.IsDBNull(7) Then .ZuschlagArbeiter_MinproBaum = SQLReader.GetFloat(7)
                If Not SQLReader.IsDBNull(8) Then .TarifID = SQLReader.GetInt16(8)
                If Not SQLReader.IsDBNull(9) Then .LohnNebenKosten_pz = SQLReader.GetFloat(9)
                ' SeilZuschlagBodMS goes to ZuschlagMotorsaege_MinproBaum; the column exists only
                ' in this method's query.
                If Not SQLReader.IsDBNull(10) Then .ZuschlagMotorsaege_MinproBaum = SQLReader.GetFloat(10)
                If Not SQLReader.IsDBNull(11) Then .KorrFaktSchlepper = SQLReader.GetFloat(11)
                ' This check runs whether or not the column was null, so a stored zero or negative
                ' value ends up as 1. A null column has the same result when the field already
                ' held zero or less. Example: SeilKorrFakt 0 gives 1, while 0.8 stays 0.8.
                If .KorrFaktSchlepper <= 0 Then .KorrFaktSchlepper = 1

                'MwSt
                If Not SQLReader.IsDBNull(12) Then .MwSteuerID = SQLReader.GetBoolean(12)
                ' MwSt and MwSt_pz sit at indices 12 and 13 here, one position later than in the
                ' KSV method because of the extra columns.
                If Not SQLReader.IsDBNull(13) Then .MwSteuer_pz = SQLReader.GetFloat(13)


            End With

        End If

        'close reader
        If Not SQLReader Is Nothing Then
            If SQLReader.IsClosed = False Then
                SQLReader.Close()
            End If
            SQLReader = Nothing
        End If

        If Not cmdDBCommand Is Nothing Then
            cmdDBCommand = Nothing
        End If

    End Sub


End Class
