' Moves forestry survey data between the main database connections (DBConnection1 to
' DBConnection3) and the user work database on UserDBConnection1. Results are kept in the shared
' DataSet dsIROM and in public module fields that other code reads. Most lookups either fill a
' named dsIROM table or open the shared reader, copy the first row into a field or the return
' value, and then clear the table or close the reader so the next call starts empty. writeaufnahme
' and writeFlur rebuild the Flurstueck work tables for one plot through command-builder adapters,
' and copyresModellBaum copies model trees back to ResModellbaum. proofLos checks the lots of a
' cut, with help from guetefolge, and collects FEHLER and HINWEIS lines in writestr. Caught errors
' are shown in a message box and not rethrown, so callers learn of failure only through return
' values.
Imports System.Data.OleDb
Imports System.IO

Imports Holzernte.clsDB

''' <summary>
''' The functions share the module-wide strsql, sqlCommand and reader. One call must therefore not
''' start while another still holds that reader open. On the normal path each function closes the
''' reader before returning.
''' </summary>
Module Lib_IROM
    ''' <summary>
    ''' Shared by every function here, each under its own table name. The lookup functions clear
    ''' their table in Finally, and the work-table functions clear theirs at the start, so rows from
    ''' an earlier call do not pile up under the same name.
    ''' </summary>
    Public dsIROM As New DataSet
    ''' <summary>
    ''' Kept at module level after getwaldorte fills the Waldorte table with it, so the adapter
    ''' outlives that call.
    ''' </summary>
    Dim daWaldort As OleDb.OleDbDataAdapter
    Public blnstamm As Boolean
    ''' <summary>
    ''' Set by seekstandard: "ID &lt;first column&gt;", with " Status &lt;second column&gt;"
    ''' appended when the second column is not null. It becomes "" when the query returns no row.
    ''' </summary>
    Public strstandard As String
    Public strKluppDatei As String
    ''' <summary>
    ''' Filled by readini from the first row of IniM0Buendelungsprojekt. strINIjahr is later pasted
    ''' unquoted into the M1HiebID query of writeaufnahme, so it must hold a plain number.
    ''' strINIIROMINFO is "" when IROMINFOID is null.
    ''' </summary>
    Public strINIADRID, strINIFLDEF, strINIjahr, strINIBPNR, strINIIROMINFO As String
    ''' <summary>
    ''' intpbIDFHerkunft and intpbIDFBL are set by readFAHerkunft, and readForstamt may overwrite
    ''' intpbIDFHerkunft. intpbIDWBL is set by readForstamt, which falls back to intpbIDFBL when
    ''' IDBL is null.
    ''' </summary>
    Public intpbHieb, intpbBA, intpbIDFHerkunft, intpbIDFBL, intpbIDWBL As Integer
    ''' <summary>
    ''' strwhere is rebuilt by writeaufnahme for the MobiPro query. strpbIDFStaat becomes "D" when
    ''' the forest office has no IDStaat. strpbIDWStaat falls back to strpbIDFStaat.
    ''' </summary>
    Public strwhere, strpbIDFStaat, strpbIDWStaat As String
    Public strseek As String
    Public blnDatei, blnOffeneKlupp As Boolean
    Public blnkeinSatz, blnsave, blncellupd, blnlist, blnAusbl As Boolean
    Public singEinKZ As Single
    ''' <summary>
    ''' writestr accumulates the whole proofLos report, and guetefolge appends to it as well. strba
    ''' collects the messages of the lot currently being checked and is reset for each lot.
    ''' </summary>
    Public writestr, strba As String
    ''' <summary>
    ''' Long location labels, paired field by field with the abbreviations in the next line.
    ''' getwaldorte fills all of them. readForstamt overwrites Revier, Distrikt and Abteilung, so
    ''' whichever of the two runs last decides those values.
    ''' </summary>
    Public strlKreis, strlRevier, strlDistrikt, strlAbt, strlUabt, strlBestand, strlAind As String
    ''' <summary>
    ''' Abbreviations matching the long labels above. writeworkWaldOrte stores the seven long labels
    ''' first and these seven second, in the same order.
    ''' </summary>
    Public strkKreis, strkRevier, strkDistrikt, strkAbt, strkUabt, strkBestand, strkAind As String
    Public strDelDate As String
    ''' <summary>
    ''' readForstamt sets strRegion to "West" when WestOst is null. It sets strFWJM to "1" when
    ''' FwjBeginn is null, because the Integer 1 is converted to String on assignment.
    ''' </summary>
    Public strRegion, strFWJM As String
    ''' <summary>
    ''' All set by readForstamt from the first IniWald row. Each becomes "" when its column is null,
    ''' so they are never Nothing after a successful call.
    ''' </summary>
    Public strlFA, strkFA, strlFB, strkFB, strlBK, strkBK, strlUFL, strkUFL As String
    Public strlBehandlg, strkBehandlg As String

    ''' <summary>
    ''' Returns True when at least one active sortiment (INAKT = intFalse) has WZSortKZ = 1 but
    ''' WZKombiSatzID = 0, and it shows the count in a critical message box. For example, three such
    ''' rows give "insgesamt 3" and True. On no match or on error it returns False.
    ''' </summary>
    Public Function seekWZoPa() As Boolean
        seekWZoPa = False
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()

            strsql = " SELECT Vor4Sortimente.INAKT, Vor4Sortimente.WZSortKZ, Vor4Sortimente.BaID, Vor4Sortimente.WZUsed, " _
                   & "Vor4Sortimente.IDSortiment, Vor4Sortimente.WZKombiSatzID FROM Vor4Sortimente WHERE " _
                   & "((Vor4Sortimente.INAKT= " & intFalse & ") AND (Vor4Sortimente.WZSortKZ= 1 ) AND " _
                   & "(Vor4Sortimente.WZKombiSatzID=0))"

            Dim da As New OleDb.OleDbDataAdapter(strsql, DBConnection1)
            ' Fill creates SortWZoPA on the first call and reuses its schema on later calls.
            da.Fill(dsIROM, "SortWZoPA")
            If dsIROM.Tables("SortWZoPA").Rows.Count > 0 Then
                seekWZoPa = True
                strmessage = " Es gibt insgesamt " & dsIROM.Tables("SortWZoPA").Rows.Count.ToString _
                    & " WZ-Sortiment(e) für das/die kein Partner-Sortiment angelegt wurde." & vbNewLine _
                            & " Kluppen-Datenbestände für Werteziffer-Sortimente können somit nicht verarbeitet werden!"
                MsgBox(strmessage, MsgBoxStyle.Critical)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Clearing keeps the schema but drops the rows. Without this, the next call's Fill
            ' would append to the old rows and the count in the message would grow with every
            ' call.
            dsIROM.Tables("SortWZoPA").Clear()
        End Try
    End Function

    ''' <summary>
    ''' Returns True and shows a critical message when an active sortiment with WZSortKZ = intTrue
    ''' has no row in Vor5Holzpreise. It returns False when every such sortiment is priced or when
    ''' the query fails.
    ''' </summary>
    Public Function seekWZPreis() As Boolean
        seekWZPreis = False
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            'Abfrage ob alle WZ-Sortimente einen Preis haben

            strsql = "SELECT Vor4Sortimente.IDSortiment, Vor4Sortimente.WZSortKZ, Vor4Sortimente.INAKT, Vor5Holzpreise.IDPreis" _
                    & " FROM Vor4Sortimente " _
                    & " LEFT JOIN Vor5Holzpreise ON Vor4Sortimente.IDSortiment = Vor5Holzpreise.IDSortiment" _
                    & " WHERE ((Vor4Sortimente.WZSortKZ= " & intTrue & ") AND (Vor4Sortimente.INAKT= " _
                         & intFalse & ") AND (Vor5Holzpreise.IDPreis Is Null))"
            Dim da As New OleDb.OleDbDataAdapter(strsql, DBConnection1)
            ' The SortWZPreis table is cleared in Finally, so the row count always reflects this
            ' query alone.
            da.Fill(dsIROM, "SortWZPreis")
            If dsIROM.Tables("SortWZPreis").Rows.Count > 0 Then
                seekWZPreis = True
                strmessage = "     Es gibt insgesamt " & dsIROM.Tables("SortWZPreis").Rows.Count.ToString _
                            & " WZ-Sortiment(e) für das/die kein Preis angelegt wurde." & vbNewLine _
                            & " Kluppen-Datenbestände für Werteziffer-Sortimente können somit nicht verarbeitet werden!"
                MsgBox(strmessage, MsgBoxStyle.Critical)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dsIROM.Tables("SortWZPreis").Clear()
        End Try

    End Function

    ''' <summary>
    ''' Runs the caller's SQL and uses only its first row, which needs at least two columns. The
    ''' text result goes to strstandard and the Boolean result tells whether a row existed. If the
    ''' query fails, the message is shown and the function returns False without touching
    ''' strstandard.
    ''' </summary>
    Public Function seekstandard(ByVal strsql As String) As Boolean
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                ' Example: a first row of (17, "offen") gives "ID 17 Status offen", while (17,
                ' NULL) gives just "ID 17".
                strstandard = "ID " & reader.GetValue(0).ToString
                If Not IsDBNull(reader.GetValue(1)) Then
                    strstandard = strstandard & " Status " & reader.GetValue(1).ToString
                End If
                seekstandard = True
            Else
                seekstandard = False
                strstandard = ""
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closes the shared reader on every path, so later functions can open it again on
            ' DBConnection1.
            reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' Loads the project settings from the first row of IniM0Buendelungsprojekt into the strINI
    ''' fields. When the table is empty it asks the user to create the data and leaves those fields
    ''' unchanged.
    ''' </summary>
    Public Function readini() As Boolean
        readini = False
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = "SELECT IDAdr, IDDEFAULT, Jahr, BPNr, Bemerkung, IROMINFOID FROM IniM0Buendelungsprojekt"
            Dim da As New OleDb.OleDbDataAdapter(strsql, DBConnection1)
            da.Fill(dsIROM, "IniBP")
            If dsIROM.Tables("IniBP").Rows.Count = 0 Then
                strmessage = " Es wurden noch keine Initialisierungsdaten für das Bündelungsprojekt angelegt. " _
                            & "Bitte legen Sie diese Daten unter Verwaltung - Initialisierung an."
                MsgBox(strmessage, MsgBoxStyle.Critical)
            Else
                ' Only IROMINFOID is checked for DBNull. A null in Jahr, IDAdr, IDDEFAULT or BPNr
                ' fails the conversion to String and ends in the Catch, leaving the earlier fields
                ' already assigned.
                strINIjahr = dsIROM.Tables("IniBP").Rows(0).Item("Jahr")
                strINIADRID = dsIROM.Tables("IniBP").Rows(0).Item("IDAdr")
                strINIFLDEF = dsIROM.Tables("IniBP").Rows(0).Item("IDDEFAULT")
                strINIBPNR = dsIROM.Tables("IniBP").Rows(0).Item("BPNr")
                If dsIROM.Tables("IniBP").Rows(0).Item("IROMINFOID") Is System.DBNull.Value Then
                    strINIIROMINFO = ""
                Else
                    strINIIROMINFO = dsIROM.Tables("IniBP").Rows(0).Item("IROMINFOID")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dsIROM.Tables("IniBP").Clear()
        End Try
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, converted to Integer, and 0 when there is no row.
    ''' A null value fails that conversion, which shows a message and also yields 0, so callers
    ''' cannot tell "no row" from an error.
    ''' </summary>
    Public Function readstandard(ByVal strsql As String) As Integer
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                readstandard = reader.GetValue(0)
            Else
                readstandard = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            reader.Close()
        End Try
    End Function

    ''' <summary>
    ''' strseek is inserted as the WHERE condition. The function returns the IDHieb of the first row
    ''' in Jahr, IDHerkunft, IDFBNummer, Hieb, Variante order, and -1 when nothing matches or the
    ''' query fails. For example, "IDHerkunft = 5 AND IDFBNummer = 12" matching Hieb 1 and Hieb 2
    ''' returns the IDHieb of Hieb 1.
    ''' </summary>
    Public Function seekhieb(ByVal strseek As String) As Integer
        seekhieb = -1
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = "SELECT Jahr, IDHerkunft, IDFBNummer, Hieb, Variante, IDHieb  FROM M1HiebID WHERE(" _
                    & strseek & ") ORDER BY Jahr, IDHerkunft, IDFBNummer,  Hieb, Variante "
            Dim da As New OleDb.OleDbDataAdapter(strsql, DBConnection1)
            da.Fill(dsIROM, "M1HiebSeek")
            If dsIROM.Tables("M1HiebSeek").Rows.Count > 0 Then
                seekhieb = dsIROM.Tables("M1HiebSeek").Rows(0).Item("IDHieb")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dsIROM.Tables("M1HiebSeek").Clear()
        End Try
        strseek = Nothing
    End Function

    ''' <summary>
    ''' Rebuilds the user-database work tables Flurstueck, FlurstueckTA and FlurstueckBA for the
    ''' plot (intadr, intflurst). Each table is emptied, the plot data from the Vor tables is copied
    ''' into it, and the result is written back through its adapter. A passed inthieb selects that
    ''' cut directly, and a passed intMP restricts the MobiPro lookup. The function returns False
    ''' after any error.
    ''' </summary>
    Public Function writeaufnahme(ByVal intadr As Integer, ByVal intflurst As Integer, _
            Optional ByVal inthieb As Integer = 0, Optional ByVal intMP As Integer = 0) As Boolean
        'MP = MobiPro Nummer wird bei der normalen Aufnahme mitgegeben
        'inthieb wird bei der Flächenverarbeitung mitgegeben
        writeaufnahme = True
        Dim daXY As OleDb.OleDbDataAdapter
        Dim daTA As OleDb.OleDbDataAdapter
        Dim daBA As OleDb.OleDbDataAdapter
        Dim dr As DataRow
        Dim dt As DataTable
        Dim dtTA As DataTable
        Dim drTA As DataRow
        Dim drBA As DataRow
        ' Remembers the species of the previous M2BaKollInfo row, so that only the first
        ' collective of each species fills the species row.
        Dim intba As Integer = 0
        Try
            If UserDBConnection1.State = ConnectionState.Closed Then UserDBConnection1.Open()
            ' Clearing the in-memory tables stops rows from a previous plot from being sent again
            ' by the Update calls below.
            If dsIROM.Tables.Contains("Flurstueck") Then dsIROM.Tables("Flurstueck").Clear()
            If dsIROM.Tables.Contains("FlurstueckBA") Then dsIROM.Tables("FlurstueckBA").Clear()
            If dsIROM.Tables.Contains("FlurstueckTA") Then dsIROM.Tables("FlurstueckTA").Clear()

            'Flurstueck Kopfdaten
            strsql = strDelete & " FROM Flurstueck "
            ' Runs the statement built from strDelete against the work table before it is read.
            ' The following Fill therefore mainly supplies the column schema that NewRow copies.
            sqlCommand = New OleDbCommand(strsql, UserDBConnection1)
            sqlCommand.ExecuteNonQuery()
            strsql = "SELECT IDADR, IDFlurst, IDMobiPro, IDHB, IDBP, Status, WOKZ, IDStaat, Kreis, Revier, " _
                   & "Distrikt, Abteilung, Unterabt, Bestand, Altersindex, KoOrdrechts, KoOrdlinks, KarteNr, " _
                   & "TOP25, ZustFBH, ZustFBG, Aufdat, Bearbeiter, Betrstatus, Betrdauer, WBName, " _
                   & "WBVorname, Ort, Flaeche, FlaecheWald, Schutzgebiet, Waldfunktion, Befahrbarkeit, " _
                   & "Hangneigung, Befempf, NNHoehe, RGAbstand, Rueckeentf, Wegestruktur,Bemerkung, Vorratha, " _
                   & "Mischart, Bestandart, Bestandaufbau, Schlussgrad, Schaedenpz, Abschlagpz, DLpz, ErhebungsArtID, " _
                   & "IDHieb, Hieb, PEFCNr, FSCNr " _
                   & "FROM Flurstueck"
            daXY = New OleDbDataAdapter(strsql, UserDBConnection1)
            ' The command builder derives the INSERT command that daXY.Update uses for the head
            ' row added below.
            Dim cbXY As New OleDbCommandBuilder(daXY)
            daXY.Fill(dsIROM, "Flurstueck")

            'Flurstueck - Baumartenanteil
            strsql = strDelete & " FROM FlurstueckBA "
            sqlCommand = New OleDbCommand(strsql, UserDBConnection1)
            sqlCommand.ExecuteNonQuery()
            strsql = "SELECT IDADR, IDFlurst, IDBa, BAName, BaumartPZ, Bemerkung, " _
                & "HoehenArtID, Hoehenart, mHoehe_m, Hoehenstufe, Schaetzart, mBHD_cmmR, Aushieb, " _
                & "EinheitAushieb, IDGQual, Verteilungsbreite, XholzBHD_cmmR, XholzAnteil_pz, " _
                & "XholzLaenge_m, KbruchAnt_pz FROM FlurstueckBA"
            daBA = New OleDbDataAdapter(strsql, UserDBConnection1)
            ' AddWithKey loads the table's primary key. Rows.Find in the M2BaKollInfo loop passes
            ' three values {intadr, intflurst, IDBa}, so the key must consist of those columns in
            ' that order.
            daBA.MissingSchemaAction = MissingSchemaAction.AddWithKey
            ' Gives daBA insert and update commands. Rows first written from VorFlurstueckBA and
            ' then changed in the collective loop are saved as updates on the second daBA.Update.
            Dim cbBa As New OleDbCommandBuilder(daBA)
            daBA.Fill(dsIROM, "FlurstueckBA")
            'Flurstueck - Teilarbeit
            strsql = strDelete & " FROM FlurstueckTA "
            sqlCommand = New OleDbCommand(strsql, UserDBConnection1)
            sqlCommand.ExecuteNonQuery()
            strsql = "SELECT IDADR, IDFlurst,Teilarbeit, Aufwand, Bemerkung FROM FlurstueckTA"
            daTA = New OleDbDataAdapter(strsql, UserDBConnection1)
            Dim cbTA As New OleDbCommandBuilder(daTA)
            daTA.Fill(dsIROM, "FlurstueckTA")

            'Anfügen aller Flurstücks-Kopfdaten
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            ' The RIGHT JOIN chain keeps the VorFlurstueck row even when a lookup id has no match
            ' in a Def1 table; that text column is then null. Lookup texts come from the fixed
            ' Germ column, while writeFlur uses strSprache instead.
            strsql = "SELECT VorFlurstueck.IDADR, VorFlurstueck.IDFlurst, VorFlurstueck.WOKZ, VorFlurstueck.IDStaat, " _
               & "VorFlurstueck.Kreis, VorFlurstueck.Revier, VorFlurstueck.Distrikt, VorFlurstueck.Abteilung, " _
               & "VorFlurstueck.Unterabt, VorFlurstueck.Bestand, VorFlurstueck.Altersindex, VorFlurstueck.KoOrdrechts, " _
               & "VorFlurstueck.KoOrdlinks, VorFlurstueck.KarteNr, VorFlurstueck.TOP25, VorFlurstueck.ZustFBH, " _
               & "VorFlurstueck.ZustFBG, VorFlurstueck.Aufdat, VorFlurstueck.Bearbeiter, " _
               & "Def1Betrstat.Germ AS BetrStatus, VorFlurstueck.Betrdauer, VorAdressen.WBName, " _
               & "VorAdressen.WBVorname, VorAdressen.Ort, VorFlurstueck.Flaeche, VorFlurstueck.FlaecheWald, " _
               & "Def1Schutzgebiet.Germ AS Schutzgebiet, Def1Waldfunktion.Germ AS Waldfunktion, " _
               & "Def1Befahr.Germ AS Befahrbarkeit, VorFlurstueck.Hangneigung, VorFlurstueck.Befempf, VorFlurstueck.NNHoehe, " _
               & "VorFlurstueck.RGAbstand, VorFlurstueck.Rueckeentf, VorFlurstueck.Wegestruktur, VorFlurstueck.Bemerkung, " _
               & "VorFlurstueck.Vorratha, Def1Mischart.Germ AS Mischart, Def1Bestart.Germ AS Bestandart, " _
               & "Def1Bestaufb.Germ AS Bestandaufbau, Def1Schlussgrad.Germ AS Schlusssgrad, VorFlurstueck.Schaedenpz, " _
               & "VorFlurstueck.Abschlagpz, VorFlurstueck.DLpz, VorAdressen.PEFCNr, VorAdressen.FSCNr " _
               & " FROM VorAdressen RIGHT JOIN (Def1Waldfunktion RIGHT JOIN (Def1Schutzgebiet " _
               & "RIGHT JOIN (Def1Schlussgrad RIGHT JOIN (Def1Mischart RIGHT JOIN (Def1Betrstat RIGHT JOIN " _
               & "(Def1Bestaufb RIGHT JOIN (Def1Bestart RIGHT JOIN (Def1Befahr RIGHT JOIN VorFlurstueck " _
               & "ON Def1Befahr.IDBefahr = VorFlurstueck.IDBefahr) ON Def1Bestart.IDBestart = VorFlurstueck.IDBestart) " _
               & "ON Def1Bestaufb.IDBestauf = VorFlurstueck.IDBestauf) ON Def1Betrstat.IDBetrstat = " _
               & "VorFlurstueck.Betrstatus) ON Def1Mischart.IDMisch = VorFlurstueck.IDMisch) ON " _
                & "Def1Schlussgrad.IDSchluss = VorFlurstueck.IDSchluss) ON Def1Schutzgebiet.IDSchutz = " _
                & "VorFlurstueck.IDSchutz) ON Def1Waldfunktion.IDWaldf = VorFlurstueck.IDWaldf) ON " _
                & "VorAdressen.IDADR = VorFlurstueck.IDADR WHERE (((VorFlurstueck.IDADR)= " _
                & intadr & ") AND ((VorFlurstueck.IDFlurst)=" & intflurst & "))"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                ' Values are copied by position, so the column order of the SELECT must match
                ' these indices. The alias Schlusssgrad is never read by name.
                dt = dsIROM.Tables("Flurstueck")
                dr = dt.NewRow
                dr.Item("IDADR") = reader.GetValue(0)
                dr.Item("IDFlurst") = reader.GetValue(1)
                dr.Item("WOKZ") = reader.GetValue(2)
                dr.Item("IDStaat") = reader.GetValue(3)
                dr.Item("Kreis") = reader.GetValue(4)
                dr.Item("Revier") = reader.GetValue(5)
                dr.Item("Distrikt") = reader.GetValue(6)
                dr.Item("Abteilung") = reader.GetValue(7)
                dr.Item("Unterabt") = reader.GetValue(8)
                dr.Item("Bestand") = reader.GetValue(9)
                dr.Item("Altersindex") = reader.GetValue(10)
                dr.Item("KoOrdrechts") = reader.GetValue(11)
                dr.Item("KoOrdlinks") = reader.GetValue(12)
                dr.Item("KarteNr") = reader.GetValue(13)
                dr.Item("TOP25") = reader.GetValue(14)
                dr.Item("ZustFBH") = reader.GetValue(15)
                dr.Item("ZustFBG") = reader.GetValue(16)
                dr.Item("Aufdat") = reader.GetValue(17)
                dr.Item("Bearbeiter") = reader.GetValue(18)
                dr.Item("Betrstatus") = reader.GetValue(19)
                dr.Item("Betrdauer") = reader.GetValue(20)
                dr.Item("WBName") = reader.GetValue(21)
                dr.Item("WBVorname") = reader.GetValue(22)
                dr.Item("Ort") = reader.GetValue(23)
                dr.Item("Flaeche") = reader.GetValue(24)
                dr.Item("FlaecheWald") = reader.GetValue(25)
                dr.Item("Schutzgebiet") = reader.GetValue(26)
                dr.Item("Waldfunktion") = reader.GetValue(27)
                dr.Item("Befahrbarkeit") = reader.GetValue(28)
                dr.Item("Hangneigung") = reader.GetValue(29)
                dr.Item("Befempf") = reader.GetValue(30)
                dr.Item("NNHoehe") = reader.GetValue(31)
                dr.Item("RGAbstand") = reader.GetValue(32)
                dr.Item("Rueckeentf") = reader.GetValue(33)
                dr.Item("Wegestruktur") = reader.GetValue(34)
                dr.Item("Bemerkung") = reader.GetValue(35)
                dr.Item("Vorratha") = reader.GetValue(36)
                dr.Item("Mischart") = reader.GetValue(37)
                dr.Item("Bestandart") = reader.GetValue(38)
                dr.Item("Bestandaufbau") = reader.GetValue(39)
                dr.Item("Schlussgrad") = reader.GetValue(40)
                dr.Item("Schaedenpz") = reader.GetValue(41)
                dr.Item("Abschlagpz") = reader.GetValue(42)
                dr.Item("DLpz") = reader.GetValue(43)
                dr.Item("PEFCNr") = reader.GetValue(44)
                dr.Item("FSCNr") = reader.GetValue(45)

                ' The shared reader must be closed before it is reassigned to the next query on
                ' DBConnection1.
                reader.Close()

                ' With intMP = 0 any MobiPro entry of the plot qualifies. The descending order on
                ' IDMobiPr makes the highest number the first row, so rows 7 and 4 give IDMobiPro
                ' 7.
                If intMP = 0 Then
                    'wenn keine Mobi-Pro-Nr. mitgegeben wurde
                    strwhere = "WHERE(((MnMobiProFlur.IDADR) = " & intadr & ") And ((MnMobiProFlur.IDFlurst) = " & intflurst & ")) "
                Else
                    strwhere = "WHERE(((MnMobiProFlur.IDMobiPr) = " & intMP & ") And ((MnMobiProFlur.IDADR) = " & intadr & ") And ((MnMobiProFlur.IDFlurst) = " & intflurst & ")) "
                End If
                strsql = "SELECT MnMobiProFlur.IDMobiPr, Def1Mobistat." & strSprache & " AS MobiStat" _
                       & " FROM Def1Mobistat INNER JOIN MnMobiProFlur ON Def1Mobistat.IDMobi = MnMobiProFlur.IDMobiStat " _
                       & strwhere & "ORDER BY MnMobiProFlur.IDMobiPr DESC"
                sqlCommand = New OleDbCommand(strsql, DBConnection1)
                reader = sqlCommand.ExecuteReader
                If reader.HasRows Then
                    reader.Read()
                    dr.Item("IDMobiPro") = reader.GetValue(0)
                    dr.Item("Status") = reader.GetValue(1)
                Else
                    ' Plots without a MobiPro entry get IDMobiPro 0 and a null Status instead of
                    ' leaving the columns unset.
                    dr.Item("IDMobiPro") = 0
                    dr.Item("Status") = System.DBNull.Value
                End If
                reader.Close()
                ' Without a given cut, all cuts of the plot in the configured year strINIjahr are
                ' read, newest Datenstand first. With a given cut, exactly that IDHieb is read.
                If inthieb = 0 Then
                    strsql = "SELECT Jahr, IDHerkunft, IDFBNummer, IDHiebsblock, M2_ErhebungsartID, Hieb, IDHieb, Datenstand " _
                        & "FROM M1HiebID WHERE (((Jahr)= " & strINIjahr & ") AND" _
                        & " ((IDHerkunft)=" & intadr & ") AND ((IDFBNummer)=" & intflurst & ")) ORDER BY Datenstand DESC"
                Else
                    strsql = "SELECT Jahr, IDHerkunft, IDFBNummer, IDHiebsblock, M2_ErhebungsartID, Hieb, IDHieb, Datenstand " _
                        & "FROM M1HiebID WHERE (IDHieb = " & inthieb & ")"
                End If
                sqlCommand = New OleDbCommand(strsql, DBConnection1)
                reader = sqlCommand.ExecuteReader
                If reader.HasRows Then
                    i = 0
                    ' Only the first row is used. On a second row the user is warned once and the
                    ' loop ends, so the newest assignment wins.
                    Do While reader.Read
                        If i = 0 Then
                            dr.Item("IDHB") = reader.GetValue(3)
                            dr.Item("ErhebungsArtID") = reader.GetValue(4)
                            dr.Item("Hieb") = reader.GetValue(5)
                            dr.Item("IDHieb") = reader.GetValue(6)
                            ' inthieb takes the found cut, so the M2BaKollInfo query at the end of
                            ' the function reads the collectives of this cut.
                            inthieb = reader.GetValue(6)
                        Else
                                MsgBox("        Es gibt mehr als einen Hieb zum Flurstück ! " & vbNewLine _
                                & "Das Aufnahme-Formular gibt die jüngsten Zuordnungen wieder!")
                                Exit Do
                        End If
                        i = 1
                    Loop
                Else
                    ' With no cut found, the cut fields are set to 0. inthieb keeps its passed
                    ' value, so with 0 the collective query finds no rows.
                    dr.Item("IDHB") = 0
                    dr.Item("ErhebungsArtID") = System.DBNull.Value
                    dr.Item("Hieb") = 0
                    dr.Item("IDHieb") = 0
                End If
                reader.Close()
                'Breitenklasse eines Durchforstungshiebes zu Flurstück anfügen:
                If dr.Item("IDHB") Is System.DBNull.Value Then
                    dr.Item("IDBP") = 0
                ElseIf CInt(dr.Item("IDHB")) = 0 Then
                    dr.Item("IDBP") = 0
                Else
                    strsql = "SELECT IDHiebsblock, BPIDHieb FROM MnHiebsblockID " _
                        & "WHERE IDHiebsblock = " & dr.Item("IDHB").ToString
                    sqlCommand = New OleDbCommand(strsql, DBConnection1)
                    reader = sqlCommand.ExecuteReader
                    If reader.HasRows Then
                        reader.Read()
                        ' Takes BPIDHieb of the block, or 0 when MnHiebsblockID has no row for it.
                        dr.Item("IDBP") = reader.GetValue(1)
                    Else
                        dr.Item("IDBP") = 0
                    End If
                    reader.Close()
                End If

                ' The head row is added only when VorFlurstueck had the plot; otherwise Flurstueck
                ' stays empty and the Update writes nothing.
                dt.Rows.Add(dr)
            Else
                reader.Close()
            End If
            ' Inserts the new head row into the user database and then marks every row unchanged.
            daXY.Update(dsIROM, "Flurstueck")
            dsIROM.Tables("Flurstueck").AcceptChanges()

            'Flurstueck - Teilarbeit aus VorFlurstueck
            'wird aus der Tabelle Def1Teilarbeit in die Aufnahmedatei eingefügt, wenn sie nicht dort
            'im Vordatenmanagement vorhanden sind.
            'Wenn für die Teilarbeit im Vordatenmanagement kein Aufwand angegeben ist, muss dieser trotzdem übernommen
            'werden, da sich der Druck an dieser Stelle auftut
            strsql = "SELECT VorFlurstueckTA.IDADR, VorFlurstueckTA.IDFlurst, VorFlurstueckTA.IDTA, " _
                & "VorFlurstueckTA.Aufwand, VorFlurstueckTA.Bemerkung, Def1Teilarbeit.Germ AS Teilarbeit " _
                & "FROM Def1Teilarbeit INNER JOIN VorFlurstueckTA ON Def1Teilarbeit.IDTA = VorFlurstueckTA.IDTA " _
                & "WHERE (((VorFlurstueckTA.IDADR)= " & intadr & ") AND ((VorFlurstueckTA.IDFlurst)= " _
                & intflurst & "))"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            ' Plot-specific work items are copied with their text. The IDTA column is read but not
            ' stored in the work table.
            If reader.HasRows Then
                Do While reader.Read
                    dtTA = dsIROM.Tables("FlurstueckTA")
                    drTA = dtTA.NewRow
                    drTA.Item("IDADR") = reader.GetValue(0)
                    drTA.Item("IDFlurst") = reader.GetValue(1)
                    drTA.Item("Aufwand") = reader.GetValue(3)
                    drTA.Item("Bemerkung") = reader.GetValue(4)
                    drTA.Item("Teilarbeit") = reader.GetValue(5)
                    dtTA.Rows.Add(drTA)
                Loop
            Else
                ' The shared reader is closed before it is reused for the fallback list.
                reader.Close()
                ' When the plot has no work items of its own, every Def1Teilarbeit entry with IROM
                ' = intTrue is added in Germ order. These template rows have IDADR 0, IDFlurst 0
                ' and Aufwand 0.
                strsql = "SELECT Germ AS Teilarbeit, IROM FROM Def1Teilarbeit" _
                    & " WHERE(((IROM) = " & intTrue & ")) ORDER BY Germ"
                sqlCommand = New OleDbCommand(strsql, DBConnection1)
                reader = sqlCommand.ExecuteReader
                If reader.HasRows Then
                    Do While reader.Read
                        dtTA = dsIROM.Tables("FlurstueckTA")
                        drTA = dtTA.NewRow
                        drTA.Item("IDADR") = 0
                        drTA.Item("IDFlurst") = 0
                        drTA.Item("Aufwand") = 0
                        drTA.Item("Bemerkung") = Nothing
                        drTA.Item("Teilarbeit") = reader.GetValue(0)
                        dtTA.Rows.Add(drTA)
                    Loop
                End If
            End If
            reader.Close()
            ' Writes the work-item rows and leaves them unchanged in memory.
            daTA.Update(dsIROM, "FlurstueckTA")
            dsIROM.Tables("FlurstueckTA").AcceptChanges()

            ' Species shares of the plot, in IDBa order. These rows are written first, so the
            ' collective loop below can find and extend them by key.
            strsql = "SELECT VorFlurstueckBA.IDADR, VorFlurstueckBA.IDFlurst, VorFlurstueckBA.IDBa, " _
                & "Def1BaZuordnung.Germ AS BAName, VorFlurstueckBA.BaumartPZ, VorFlurstueckBA.Bemerkung " _
                & "FROM Def1BaZuordnung INNER JOIN VorFlurstueckBA ON Def1BaZuordnung.IDBa = VorFlurstueckBA.IDBa " _
                & "WHERE (((VorFlurstueckBA.IDADR)= " & intadr & ") AND " _
                & "((VorFlurstueckBA.IDFlurst)= " & intflurst & "))" _
                & "ORDER BY VorFlurstueckBA.IDBa"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                Do While reader.Read
                    drBA = dsIROM.Tables("FlurstueckBA").NewRow
                    drBA.Item("IDADR") = reader.GetValue(0)
                    drBA.Item("IDFlurst") = reader.GetValue(1)
                    drBA.Item("IDBA") = reader.GetValue(2)
                    drBA.Item("BAName") = reader.GetValue(3)
                    drBA.Item("BaumartPZ") = reader.GetValue(4)
                    drBA.Item("Bemerkung") = reader.GetValue(5)
                    dsIROM.Tables("FlurstueckBA").Rows.Add(drBA)
                Loop
            End If
            reader.Close()
            ' After this Update the species rows are unchanged, so values set in the collective
            ' loop turn them into modified rows that the second Update saves as updates.
            daBA.Update(dsIROM, "FlurstueckBA")
            dsIROM.Tables("FlurstueckBA").AcceptChanges()

            Dim blnInsert As Boolean = False

            ' Collective data of the cut, with lookup texts through RIGHT JOINs and quality ids
            ' through LEFT JOINs to M3GueteIL and M3GueteBHD. Sorting by IDBa and IDKollektiv
            ' keeps each species' collectives adjacent, which the change test on intba relies on.
            strsql = "SELECT M2BaKollInfo.IDHieb, M2BaKollInfo.IDBa, " _
                & "Def1BaZuordnung.Germ AS BAName, M2BaKollInfo.IDKollektiv, M2BaKollInfo.HoehenArtID, DefM2HoehenArt.Germ AS Hoehenart, " _
                & "M2BaKollInfo.mHoehe_m, DefM2ESTHoehenstufe.Germ AS Hoehenstufe, DefM2Schaetzart.Germ AS Schaetzart, M2BaKollInfo.mBHD_cmmR, " _
                & "M2BaKollInfo.Aushieb, DefM2EinheitAushieb.Germ AS EinheitAushieb, DefM2VerteilungsBreite.Germ AS Verteilungsbreite, " _
                & "M2BaKollInfo.M3_XholzBHD_cmmR, M2BaKollInfo.M3_XholzAnteil_pz, M2BaKollInfo.M3_XholzLaenge_m, " _
                & "M2BaKollInfo.M3_KbruchAnt_pz, M3GueteBHD.IDGQual AS StammQual, M3GueteIL.IDGQual AS ILQual FROM " _
                & "(((DefM2VerteilungsBreite RIGHT JOIN (DefM2EinheitAushieb RIGHT JOIN (DefM2Schaetzart RIGHT JOIN " _
                & "(DefM2ESTHoehenstufe RIGHT JOIN (DefM2HoehenArt RIGHT JOIN M2BaKollInfo ON " _
                & "DefM2HoehenArt.IDHoeArt = M2BaKollInfo.HoehenArtID) ON DefM2ESTHoehenstufe.IDHoeEST = M2BaKollInfo.HStufeID) " _
                & "ON DefM2Schaetzart.IDSA = M2BaKollInfo.SchaetzartID) ON DefM2EinheitAushieb.IDEHAus = " _
                & "M2BaKollInfo.EinheitAushiebID) ON DefM2VerteilungsBreite.IDVB = M2BaKollInfo.VerteilungsbreiteID) " _
                & "LEFT JOIN M3GueteIL ON (M2BaKollInfo.IDKollektiv = M3GueteIL.IDKollektiv) AND (M2BaKollInfo.IDBa = " _
                & "M3GueteIL.IDBa) AND (M2BaKollInfo.IDHieb = M3GueteIL.IDHieb)) LEFT JOIN M3GueteBHD ON " _
                & "(M2BaKollInfo.IDKollektiv = M3GueteBHD.IDKollektiv) AND (M2BaKollInfo.IDBa = M3GueteBHD.IDBa) " _
                & "AND (M2BaKollInfo.IDHieb = M3GueteBHD.IDHieb)) LEFT JOIN Def1BaZuordnung ON " _
                & "M2BaKollInfo.IDBa = Def1BaZuordnung.IDBa " _
                & " WHERE (M2BaKollInfo.IDHieb= " & inthieb & ") ORDER BY M2BaKollInfo.IDHieb, M2BaKollInfo.IDBa, M2BaKollInfo.IDKollektiv"

            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                intba = 0
                Do While reader.Read
                    ' A new species id starts a new species row, and further collectives of the
                    ' same species only raise a message. For example, rows (Ba 1, Koll 1), (Ba 1,
                    ' Koll 2), (Ba 3, Koll 1) fill Ba 1 from Koll 1, warn once, and fill Ba 3.
                    If intba <> CInt(reader.Item(1)) Then
                        intba = CInt(reader.Item(1))
                        drBA = dsIROM.Tables("FlurstueckBA").Rows.Find({intadr, intflurst, intba})
                        ' A species that has collectives but no share in VorFlurstueckBA gets a
                        ' new row with BaumartPZ 0.
                        If drBA Is Nothing Then
                            blnInsert = True
                            drBA = dsIROM.Tables("FlurstueckBA").NewRow
                            drBA("IDADR") = intadr
                            drBA("IDFlurst") = intflurst
                            drBA("IDBA") = reader.GetValue(1)
                            drBA("BAName") = reader.GetValue(2)
                            drBA("BaumartPZ") = 0
                            drBA("Bemerkung") = Nothing
                        End If
                        drBA("HoehenartID") = reader.GetValue(4)
                        drBA("Hoehenart") = reader.GetValue(5)
                        drBA("mHoehe_m") = reader.GetValue(6)
                        drBA("Hoehenstufe") = reader.GetValue(7)
                        drBA("Schaetzart") = reader.GetValue(8)
                        drBA("mBHD_cmmR") = reader.GetValue(9)
                        drBA("Aushieb") = reader.GetValue(10)
                        drBA("EinheitAushieb") = reader.GetValue(11)
                        drBA("Verteilungsbreite") = reader.GetValue(12)
                        drBA("XholzBHD_cmmR") = reader.GetValue(13)
                        drBA("XholzAnteil_pz") = reader.GetValue(14)
                        drBA("XholzLaenge_m") = reader.GetValue(15)
                        drBA("KbruchAnt_pz") = reader.GetValue(16)
                        ' The M3GueteBHD quality is preferred. When it is null, the M3GueteIL
                        ' quality is used instead.
                        drBA("IDGQual") = reader.GetValue(17)
                        If reader.IsDBNull(17) Then drBA("IDGQual") = _
                            reader.GetValue(18)
                        ' New rows are added only after all fields are set. Rows found by Find
                        ' were changed in place and are already in the table.
                        If blnInsert Then
                            dsIROM.Tables("FlurstueckBA").Rows.Add(drBA)
                            blnInsert = False
                        End If
                    Else
                        MsgBox("Es gibt mehr als ein Kollektiv zur Baumart des Flurstücks ! " & vbNewLine _
                        & "Das Aufnahme-Formular gibt das erste Kollektiv wieder!")
                    End If
                Loop
            End If
            reader.Close()

            ' Saves both the changed existing species rows and the newly added ones.
            daBA.Update(dsIROM, "FlurstueckBA")
            dsIROM.Tables("FlurstueckBA").AcceptChanges()

        Catch ex As Exception
            MsgBox(ex.Message)
            ' RejectChanges discards only in-memory changes not yet accepted. Rows already written
            ' by an earlier Update in this call stay in the user database.
            dsIROM.Tables("Flurstueck").RejectChanges()
            dsIROM.Tables("FlurstueckTA").RejectChanges()
            dsIROM.Tables("FlurstueckBA").RejectChanges()
            writeaufnahme = False
        End Try
    End Function

    ''' <summary>
    ''' Replaces the contents of Waldorte in the user database with a single row built from the
    ''' fourteen label fields.
    ''' </summary>
    Public Sub writeworkWaldOrte()
        Try
            If UserDBConnection1.State = ConnectionState.Closed Then UserDBConnection1.Open()
            strsql = "DELETE * FROM Waldorte"
            sqlCommand = New OleDbCommand(strsql, UserDBConnection1)
            sqlCommand.ExecuteNonQuery()
            strsql = "INSERT INTO Waldorte ( Kreis, Revier, Distrikt, Abteilung, Unterabt, Bestand, " _
                & " Altersindex, KreisAbk, RevierAbk, DistriktAbk, AbteilungAbk, UnterabtAbk, BestandAbk, " _
                & "IndexAbk )  VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            sqlCommand = New OleDbCommand(strsql, UserDBConnection1)
            ' OleDb binds "?" parameters by position, so this array must follow the column list:
            ' seven long labels, then seven abbreviations. A field that is Nothing is stored as
            ' "".
            For Each strWert As String In New String() {strlKreis, strlRevier, strlDistrikt, strlAbt, strlUabt, _
                    strlBestand, strlAind, strkKreis, strkRevier, strkDistrikt, strkAbt, strkUabt, strkBestand, strkAind}
                sqlCommand.Parameters.AddWithValue("?", If(strWert, ""))
            Next
            sqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns EinKZ of the cut, or 0 when the cut is not found or the query fails. The M1HiebEK
    ''' table is cleared afterwards for the next call.
    ''' </summary>
    Public Function seekEinKZ(ByVal inthieb As Integer) As Integer
        seekEinKZ = 0
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = "SELECT EinKZ FROM M1HiebID WHERE (IDHieb = " & inthieb & ")"
            Dim da As New OleDb.OleDbDataAdapter(strsql, DBConnection1)
            da.Fill(dsIROM, "M1HiebEK")
            If dsIROM.Tables("M1HiebEK").Rows.Count > 0 Then
                seekEinKZ = dsIROM.Tables("M1HiebEK").Rows(0).Item("EinKZ")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dsIROM.Tables("M1HiebEK").Clear()
        End Try
    End Function

    ''' <summary>
    ''' Writes shtEinkz into EinKZ of the cut. The function returns True whenever the statement
    ''' runs, even if no row has that IDHieb, because the affected row count is not checked.
    ''' </summary>
    Public Function setEinKZ(ByVal inthieb As Integer, ByVal shtEinkz As Int16) As Boolean
        setEinKZ = False
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = "UPDATE M1HiebID SET [M1HiebID].[EinKZ]=" & shtEinkz.ToString & _
                " WHERE [M1HiebID].[IDHieb]=" & inthieb.ToString & " ;"
            Dim cmd As New OleDbCommand(strsql, DBConnection1)
            cmd.ExecuteNonQuery()
            setEinKZ = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one head row for the plot into the work table Flurstueck, including owner address and
    ''' bank data. With first = True the table is emptied beforehand, so successive calls with first
    ''' = False collect several plots. The MobiPro, block and collective fields get defaults, and
    ''' IDHieb is set to inthiebid.
    ''' </summary>
    Public Function writeFlur(ByVal intadr As Integer, ByVal intflurst As Integer, _
            ByVal inthiebid As Integer, ByVal first As Boolean) As Boolean
        'wenn der erste Aufruf dann kein Datenbestand vorhanden 
        writeFlur = True
        Dim daXY As OleDb.OleDbDataAdapter
        Dim dr As DataRow = Nothing
        Try
            If UserDBConnection1.State = ConnectionState.Closed Then UserDBConnection1.Open()
            ' Only the in-memory rows are cleared. When first is False, Fill reloads the rows
            ' already stored, and they stay unchanged, so Update inserts just the new row.
            If dsIROM.Tables.Contains("Flurstueck") Then dsIROM.Tables("Flurstueck").Clear()

            'Flurstueck Kopfdaten
            If first Then
                strsql = "DELETE * FROM Flurstueck "
                sqlCommand = New OleDbCommand(strsql, UserDBConnection1)
                sqlCommand.ExecuteNonQuery()
            End If
            strsql = "SELECT IDADR, IDFlurst, IDMobiPro, IDHB, IDBP, Status, WOKZ, IDStaat, Kreis, Revier, " _
                & "Distrikt, Abteilung, Unterabt, Bestand, Altersindex, KoOrdrechts, KoOrdlinks, KarteNr, " _
                & "TOP25, ZustFBH, ZustFBG, Aufdat, Bearbeiter, Betrstatus, Betrdauer, Flaeche, FlaecheWald, Schutzgebiet, Waldfunktion, " _
                & "Befahrbarkeit, Hangneigung, Befempf, NNHoehe, RGAbstand, Rueckeentf, Wegestruktur,Bemerkung, Vorratha, " _
                & "Mischart, Bestandart, Bestandaufbau, Schlussgrad, Schaedenpz, Abschlagpz, DLpz, ErhebungsArtID, " _
                & "IDHieb, Hieb, PEFCNr, FSCNr, Anrede, WBName, WBVorname, Branche, Strasse, Staat, PLZ, Ort, Teilort, " _
                & "HAF, MWSTPz, BLZ, Bank, KontoNr " _
                & " FROM Flurstueck"
            daXY = New OleDbDataAdapter(strsql, UserDBConnection1)
            Dim cbXY As New OleDbCommandBuilder(daXY)
            daXY.Fill(dsIROM, "Flurstueck")

            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            ' Lookup texts use the strSprache column. The VAT rate comes from Def1MWSTSatz, and
            ' VorAdressen.IDStaat, BName and BKto are written into Staat, Bank and KontoNr.
            strsql = "SELECT VorFlurstueck.IDADR, VorFlurstueck.IDFlurst, VorFlurstueck.WOKZ, VorFlurstueck.IDStaat, " _
                & "VorFlurstueck.Kreis, VorFlurstueck.Revier, VorFlurstueck.Distrikt, VorFlurstueck.Abteilung, " _
                & "VorFlurstueck.Unterabt, VorFlurstueck.Bestand, VorFlurstueck.Altersindex, VorFlurstueck.KoOrdrechts, " _
                & "VorFlurstueck.KoOrdlinks, VorFlurstueck.KarteNr, VorFlurstueck.TOP25, VorFlurstueck.ZustFBH, " _
                & "VorFlurstueck.ZustFBG, VorFlurstueck.Aufdat, VorFlurstueck.Bearbeiter, " _
                & "Def1Betrstat." & strSprache & " AS BetrStatus, VorFlurstueck.Betrdauer, " _
                & " VorFlurstueck.Flaeche, VorFlurstueck.FlaecheWald, " _
                & "Def1Schutzgebiet." & strSprache & " AS Schutzgebiet, Def1Waldfunktion." & strSprache & " AS Waldfunktion, " _
                & "Def1Befahr." & strSprache & " AS Befahrbarkeit, VorFlurstueck.Hangneigung, " _
                & "VorFlurstueck.Befempf, VorFlurstueck.NNHoehe, " _
                & "VorFlurstueck.RGAbstand, VorFlurstueck.Rueckeentf, VorFlurstueck.Wegestruktur, VorFlurstueck.Bemerkung, " _
                & "VorFlurstueck.Vorratha, Def1Mischart." & strSprache & " AS Mischart, Def1Bestart." & strSprache & " AS Bestandart, " _
                & "Def1Bestaufb." & strSprache & " AS Bestandaufbau, Def1Schlussgrad." & strSprache & " AS Schlusssgrad, VorFlurstueck.Schaedenpz, " _
                & "VorFlurstueck.Abschlagpz, VorFlurstueck.DLpz, VorAdressen.PEFCNr, VorAdressen.FSCNr, " _
                & "VorAdressen.Anrede,VorAdressen.WBName, VorAdressen.WBVorname, VorAdressen.Branche," _
                & "VorAdressen.Strasse, VorAdressen.IDStaat, VorAdressen.PLZ, VorAdressen.Ort, VorAdressen.Teilort, VorAdressen.HAF, " _
                & "Def1MWSTSatz.Prozentsatz AS MWSTPZ, VorAdressen.BLZ, VorAdressen.BName, VorAdressen.BKto " _
                & " FROM (Def1MWSTSatz RIGHT JOIN VorAdressen ON Def1MWSTSatz.IDMWST = VorAdressen.MwStID) " _
                & "RIGHT JOIN (Def1Waldfunktion RIGHT JOIN (Def1Schutzgebiet " _
                & "RIGHT JOIN (Def1Schlussgrad RIGHT JOIN (Def1Mischart RIGHT JOIN (Def1Betrstat RIGHT JOIN " _
               & "(Def1Bestaufb RIGHT JOIN (Def1Bestart RIGHT JOIN (Def1Befahr RIGHT JOIN VorFlurstueck " _
               & "ON Def1Befahr.IDBefahr = VorFlurstueck.IDBefahr) ON Def1Bestart.IDBestart = VorFlurstueck.IDBestart) " _
               & "ON Def1Bestaufb.IDBestauf = VorFlurstueck.IDBestauf) ON Def1Betrstat.IDBetrstat = " _
               & "VorFlurstueck.Betrstatus) ON Def1Mischart.IDMisch = VorFlurstueck.IDMisch) ON " _
                & "Def1Schlussgrad.IDSchluss = VorFlurstueck.IDSchluss) ON Def1Schutzgebiet.IDSchutz = " _
                & "VorFlurstueck.IDSchutz) ON Def1Waldfunktion.IDWaldf = VorFlurstueck.IDWaldf) ON " _
                & "VorAdressen.IDADR = VorFlurstueck.IDADR WHERE (((VorFlurstueck.IDADR)= " _
                & intadr & ") AND ((VorFlurstueck.IDFlurst)=" & intflurst & "))"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                ' As in writeaufnahme, the columns are copied by position in the SELECT order.
                dr = dsIROM.Tables("Flurstueck").NewRow
                dr.Item("IDADR") = reader.GetValue(0)
                dr.Item("IDFlurst") = reader.GetValue(1)
                dr.Item("WOKZ") = reader.GetValue(2)
                dr.Item("IDStaat") = reader.GetValue(3)
                dr.Item("Kreis") = reader.GetValue(4)
                dr.Item("Revier") = reader.GetValue(5)
                dr.Item("Distrikt") = reader.GetValue(6)
                dr.Item("Abteilung") = reader.GetValue(7)
                dr.Item("Unterabt") = reader.GetValue(8)
                dr.Item("Bestand") = reader.GetValue(9)
                dr.Item("Altersindex") = reader.GetValue(10)
                dr.Item("KoOrdrechts") = reader.GetValue(11)
                dr.Item("KoOrdlinks") = reader.GetValue(12)
                dr.Item("KarteNr") = reader.GetValue(13)
                dr.Item("TOP25") = reader.GetValue(14)
                dr.Item("ZustFBH") = reader.GetValue(15)
                dr.Item("ZustFBG") = reader.GetValue(16)
                dr.Item("Aufdat") = reader.GetValue(17)
                dr.Item("Bearbeiter") = reader.GetValue(18)
                dr.Item("Betrstatus") = reader.GetValue(19)
                dr.Item("Betrdauer") = reader.GetValue(20)
                dr.Item("Flaeche") = reader.GetValue(21)
                dr.Item("FlaecheWald") = reader.GetValue(22)
                dr.Item("Schutzgebiet") = reader.GetValue(23)
                dr.Item("Waldfunktion") = reader.GetValue(24)
                dr.Item("Befahrbarkeit") = reader.GetValue(25)
                dr.Item("Hangneigung") = reader.GetValue(26)
                dr.Item("Befempf") = reader.GetValue(27)
                dr.Item("NNHoehe") = reader.GetValue(28)
                dr.Item("RGAbstand") = reader.GetValue(29)
                dr.Item("Rueckeentf") = reader.GetValue(30)
                dr.Item("Wegestruktur") = reader.GetValue(31)
                dr.Item("Bemerkung") = reader.GetValue(32)
                dr.Item("Vorratha") = reader.GetValue(33)
                dr.Item("Mischart") = reader.GetValue(34)
                dr.Item("Bestandart") = reader.GetValue(35)
                dr.Item("Bestandaufbau") = reader.GetValue(36)
                dr.Item("Schlussgrad") = reader.GetValue(37)
                dr.Item("Schaedenpz") = reader.GetValue(38)
                dr.Item("Abschlagpz") = reader.GetValue(39)
                dr.Item("DLpz") = reader.GetValue(40)
                dr.Item("PEFCNr") = reader.GetValue(41)
                dr.Item("FSCNr") = reader.GetValue(42)
                dr.Item("Anrede") = reader.GetValue(43)
                dr.Item("WBName") = reader.GetValue(44)
                dr.Item("WBVorname") = reader.GetValue(45)
                dr.Item("Branche") = reader.GetValue(46)
                dr.Item("Strasse") = reader.GetValue(47)
                dr.Item("Staat") = reader.GetValue(48)
                dr.Item("PLZ") = reader.GetValue(49)
                dr.Item("Ort") = reader.GetValue(50)
                dr.Item("Teilort") = reader.GetValue(51)
                dr.Item("HAF") = reader.GetValue(52)
                dr.Item("MWSTPz") = reader.GetValue(53)
                dr.Item("BLZ") = reader.GetValue(54)
                dr.Item("Bank") = reader.GetValue(55)
                dr.Item("KontoNr") = reader.GetValue(56)
                reader.Close()
                ' No MobiPro, block or collective lookup is done here, so these fields receive
                ' fixed defaults and only IDHieb carries the given cut.
                dr.Item("IDMobiPro") = 0
                dr.Item("Status") = System.DBNull.Value
                dr.Item("IDHB") = 0
                dr.Item("ErhebungsArtID") = System.DBNull.Value
                dr.Item("Hieb") = 0
                dr.Item("IDHieb") = inthiebid
                dr.Item("IDBP") = 0
                dsIROM.Tables("Flurstueck").Rows.Add(dr)
            Else
                reader.Close()
            End If
            ' Inserts the added row and marks every row of the table unchanged.
            daXY.Update(dsIROM, "Flurstueck")
            dsIROM.Tables("Flurstueck").AcceptChanges()

        Catch ex As Exception
            MsgBox(ex.Message)
            dsIROM.Tables("Flurstueck").RejectChanges()
            writeFlur = False
        End Try
    End Function

    ''' <summary>
    ''' Copies the M3Modellbaum rows of a cut from the user database into ResModellbaum on
    ''' DBConnection1. Rows already stored for the cut are loaded and kept, so the copy adds rows
    ''' rather than replacing them; delModellbaum removes rows by IDHieb.
    ''' </summary>
    Public Function copyresModellBaum(ByVal inthieb As Integer) As Boolean
        Dim dr As DataRow
        Try
            copyresModellBaum = True
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            If UserDBConnection1.State = ConnectionState.Closed Then UserDBConnection1.Open()
            If dsIROM.Tables.Contains("ResModellBaum") Then dsIROM.Tables("ResModellBaum").Clear()
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDModellbaum, M2_Bhd_cmmR, M2_Anzahl, M2_Hoehe_m, M2_SL_m, M2_VolDerb_EfmmR, " _
                & " M2_VolDerb_EfmoR, M2_VolVorrat_Vfm, M2_D7_cmmR, M2_VolBaum_EfmmR, M3_Azopf_cm, M3_HoeheAZopf_m, " _
                & " M3_HoeheDerbholz_m, M3_VolAzopf_EfmmR, M3_VolAzopf_EfmoR, M3_GueteIL, M3_BaumNr, M3_Xlang, " _
                & " M3_XholzLaenge_m, M3_Kronenbruch, M3_Guete_1, M3_Laenge_1, M3_Guete_2, M3_Laenge_2, M3_Guete_3, " _
                & " M3_KronenNutzungsGrad, M2_Formigkeitszahl, IDBP, Messhoehe_m, BHDAbrundenID, FStufeID " _
                & " FROM ResModellbaum " _
                & " WHERE (IDHieb = " & inthieb & ")"
            Dim da As New OleDbDataAdapter(strsql, DBConnection1)
            Dim cb As New OleDbCommandBuilder(da)
            ' The Fill gives the table its schema and the builder's insert command. Only rows
            ' added below are inserted by da.Update.
            da.Fill(dsIROM, "ResModellBaum")

            ' The M3Modellbaum column Id is written to IDModellbaum; the other columns keep their
            ' names and positions.
            strsql = "SELECT IDHieb, IDBa, IDKollektiv, Id, M2_Bhd_cmmR, M2_Anzahl, M2_Hoehe_m, M2_SL_m, M2_VolDerb_EfmmR, " _
                & " M2_VolDerb_EfmoR, M2_VolVorrat_Vfm, M2_D7_cmmR, M2_VolBaum_EfmmR, M3_Azopf_cm, M3_HoeheAZopf_m, " _
                & " M3_HoeheDerbholz_m, M3_VolAzopf_EfmmR, M3_VolAzopf_EfmoR, M3_GueteIL, M3_BaumNr, M3_Xlang, " _
                & " M3_XholzLaenge_m, M3_Kronenbruch, M3_Guete_1, M3_Laenge_1, M3_Guete_2, M3_Laenge_2, M3_Guete_3, " _
                & " M3_KronenNutzungsGrad, M2_Formigkeitszahl, IDBP, Messhoehe_m, BHDAbrundenID, FstufeID " _
                & " FROM M3Modellbaum " _
                & " WHERE (IDHieb = " & inthieb & ")"
            sqlCommand = New OleDbCommand(strsql, UserDBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                Do While reader.Read
                    dr = dsIROM.Tables("ResModellBaum").NewRow
                    ' Null source values are skipped, so those columns keep the new row's default,
                    ' which is DBNull unless the column defines another default.
                    If Not reader.IsDBNull(0) Then dr.Item("IDHieb") = reader.GetValue(0)
                    If Not reader.IsDBNull(1) Then dr.Item("IDBa") = reader.GetValue(1)
                    If Not reader.IsDBNull(2) Then dr.Item("IDKollektiv") = reader.GetValue(2)
                    If Not reader.IsDBNull(3) Then dr.Item("IDModellbaum") = reader.GetValue(3)
                    If Not reader.IsDBNull(4) Then dr.Item("M2_Bhd_cmmR") = reader.GetValue(4)
                    If Not reader.IsDBNull(5) Then dr.Item("M2_Anzahl") = reader.GetValue(5)
                    If Not reader.IsDBNull(6) Then dr.Item("M2_Hoehe_m") = reader.GetValue(6)
                    If Not reader.IsDBNull(7) Then dr.Item("M2_SL_m") = reader.GetValue(7)
                    If Not reader.IsDBNull(8) Then dr.Item("M2_VolDerb_EfmmR") = reader.GetValue(8)
                    If Not reader.IsDBNull(9) Then dr.Item("M2_VolDerb_EfmoR") = reader.GetValue(9)
                    If Not reader.IsDBNull(10) Then dr.Item("M2_VolVorrat_Vfm") = reader.GetValue(10)
                    If Not reader.IsDBNull(11) Then dr.Item("M2_D7_cmmR") = reader.GetValue(11)
                    If Not reader.IsDBNull(12) Then dr.Item("M2_VolBaum_EfmmR") = reader.GetValue(12)
                    If Not reader.IsDBNull(13) Then dr.Item("M3_Azopf_cm") = reader.GetValue(13)
                    If Not reader.IsDBNull(14) Then dr.Item("M3_HoeheAZopf_m") = reader.GetValue(14)
                    If Not reader.IsDBNull(15) Then dr.Item("M3_HoeheDerbholz_m") = reader.GetValue(15)
                    If Not reader.IsDBNull(16) Then dr.Item("M3_VolAzopf_EfmmR") = reader.GetValue(16)
                    If Not reader.IsDBNull(17) Then dr.Item("M3_VolAzopf_EfmoR") = reader.GetValue(17)
                    If Not reader.IsDBNull(18) Then dr.Item("M3_GueteIL") = reader.GetValue(18)
                    If Not reader.IsDBNull(19) Then dr.Item("M3_BaumNr") = reader.GetValue(19)
                    If Not reader.IsDBNull(20) Then dr.Item("M3_Xlang") = reader.GetValue(20)
                    If Not reader.IsDBNull(21) Then dr.Item("M3_XholzLaenge_m") = reader.GetValue(21)
                    If Not reader.IsDBNull(22) Then dr.Item("M3_Kronenbruch") = reader.GetValue(22)
                    If Not reader.IsDBNull(23) Then dr.Item("M3_Guete_1") = reader.GetValue(23)
                    If Not reader.IsDBNull(24) Then dr.Item("M3_Laenge_1") = reader.GetValue(24)
                    If Not reader.IsDBNull(25) Then dr.Item("M3_Guete_2") = reader.GetValue(25)
                    If Not reader.IsDBNull(26) Then dr.Item("M3_Laenge_2") = reader.GetValue(26)
                    If Not reader.IsDBNull(27) Then dr.Item("M3_Guete_3") = reader.GetValue(27)
                    If Not reader.IsDBNull(28) Then dr.Item("M3_KronenNutzungsGrad") = reader.GetValue(28)
                    If Not reader.IsDBNull(29) Then dr.Item("M2_Formigkeitszahl") = reader.GetValue(29)
                    If Not reader.IsDBNull(30) Then dr.Item("IDBP") = reader.GetValue(30)
                    If Not reader.IsDBNull(31) Then dr.Item("MessHoehe_m") = reader.GetValue(31)
                    If Not reader.IsDBNull(32) Then dr.Item("BHDAbrundenID") = reader.GetValue(32)
                    If Not reader.IsDBNull(33) Then dr.Item("FstufeID") = reader.GetValue(33)

                    dsIROM.Tables("ResModellBaum").Rows.Add(dr)
                Loop
            End If
            reader.Close()
            ' Inserts the copied rows, then marks every row of the table unchanged.
            da.Update(dsIROM, "ResModellBaum")
            dsIROM.Tables("ResModellBaum").AcceptChanges()
        Catch ex As Exception
            copyresModellBaum = False
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs the statement built from strDelete on the ResModellbaum rows of the given cut. It
    ''' returns False only when that statement fails.
    ''' </summary>
    Public Function delModellbaum(ByVal inthieb As Integer) As Boolean
        'wird als Backup-Funktion benötigt, wenn die C4-Daten aus IROM wieder in 
        'die Holzernte kopiert werden
        Try
            delModellbaum = True
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = strDelete & " FROM ResModellbaum " _
                    & " WHERE (IDHieb =  " & inthieb & ")"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            sqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
            delModellbaum = False
        End Try
    End Function

    ''' <summary>
    ''' Checks the lots of a cut and writes a report into writestr. Any FEHLER line sets the result
    ''' to False, while HINWEIS lines leave it unchanged. Outer readers run on DBConnection1 and
    ''' inner readers on DBConnection2, so two readers are open at once; guetefolge uses
    ''' DBConnection3.
    ''' </summary>
    Public Function proofLos(ByVal inthieb As Integer) As Boolean
        Dim blnInsert, blnEn As Boolean
        ' Index 0 is never used. blnBa is indexed by HKSSorteID, so an id above 4 raises an
        ' exception that ends the check with False. blnZopfangabe marks the IL-B, IL-K and IL-W
        ' flags for sorting 2.
        Dim blnBa(4), blnZopfangabe(3) As Boolean
        Dim i, intdef As Integer
        Dim readEN As OleDb.OleDbDataReader
        proofLos = True
        writestr = "Fehlerliste: Lose " & vbNewLine
        Try
            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            If DBConnection2.State = ConnectionState.Closed Then DBConnection2.Open()
            ' intdef becomes the smallest positive vonDM_cm in Def1KlasseHKS. If no row matches,
            ' it stays 0 and the minimum-diameter hint for sorting 1 cannot fire.
            strsql = "SELECT IDHKSKL, vonDM_cm  FROM Def1KlasseHKS WHERE vonDM_cm  > 0 ORDER By vonDM_cm "
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                intdef = reader.GetValue(1)
            End If
            reader.Close()
            strsql = "SELECT IDHieb, M4_Energieholzflag, M4_OptimierungsartID, M4_SortierungsartID " _
                & " FROM M1HiebID WHERE IDHieb  = " & inthieb
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                ' blnEn keeps the energy-wood flag for the per-collective checks further down.
                blnEn = reader.GetValue(1)
                If reader.GetValue(1) Then
                    'Energieholzsortiment nach KMP
                    strsql = "SELECT IDHieb, IDBAGr, Sum(DerbholzNutz_pz) as SumDerb, Sum(ReisigNutz_pz) as SumReisig " _
                        & " FROM M4EnergieHolzNutzung " _
                        & " GROUP BY IDHieb, IDBaGr HAVING(M4EnergieHolzNutzung.IDHieb = " & inthieb _
                        & ") ORDER BY IDHieb, IDBaGr "
                    sqlCommand = New OleDbCommand(strsql, DBConnection2)
                    readEN = sqlCommand.ExecuteReader
                    If readEN.HasRows Then
                        Do While readEN.Read
                            ' The sums are held in Integer variables, so fractional percentages
                            ' are rounded on assignment. For example, 100.4 becomes 100 and
                            ' passes, while 60 plus 50 gives 110 and is reported.
                            Dim dblsumderb, dblsumreisig As Integer
                            dblsumderb = 0
                            dblsumreisig = 0
                            If Not IsDBNull(readEN.GetValue(2)) Then
                                dblsumderb = readEN.GetValue(2)
                            End If
                            If Not IsDBNull(readEN.GetValue(3)) Then
                                dblsumreisig = readEN.GetValue(3)
                            End If
                            If dblsumderb > 100 Or dblsumreisig > 100 Then
                                'Abfrage, ob Derbholz und Reisig größer als 100%
                                writestr = writestr + "FEHLER: Energieholz-Nutzung > 100 % bei Baumartengruppe " + readEN.GetValue(1).ToString
                                proofLos = False
                            End If
                        Loop
                    Else
                        'Wenn keine Daten eingegeben sind
                        writestr = writestr & "FEHLER: Keine Angabe für Energieholz bei Hieb-ID:  " & inthieb
                        proofLos = False
                    End If
                    readEN.Close()
                Else
                    'im Durchschnitt nach KMP
                    strsql = "SELECT IDHieb FROM M4Los WHERE IDHieb  = " & inthieb
                    sqlCommand = New OleDbCommand(strsql, DBConnection2)
                    readEN = sqlCommand.ExecuteReader
                    If Not readEN.HasRows Then
                        writestr = writestr & "FEHLER: Keine Lose angelegt und keine Energieholz-Angaben gemacht!"
                        proofLos = False
                    End If
                    readEN.Close()
                End If
            End If
            reader.Close()
            ' Runs once per species and collective of the cut. Column 3, M3_AzopfMin_cmmR, is the
            ' processing top diameter that the hints below compare against.
            strsql = "SELECT IDHieb, M2BaKollInfo.IDBa, IDKollektiv, M3_AzopfMin_cmmR, M3_AzopfMax_cmmR,  " & strSprache _
                    & " AS Baumart FROM  Def1BaZuordnung INNER JOIN M2BaKollInfo ON Def1BaZuordnung.IDBa = " _
                    & "M2BaKollInfo.IDBa  WHERE (IDHieb = " & inthieb & ")  ORDER BY M2BaKollInfo.IDBa, IDKollektiv "
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                Do While reader.Read
                    ' The flags, the last NbLb value in i and blnInsert are reset for each
                    ' collective, so the closing checks judge only that collective's lots.
                    blnBa(1) = False
                    blnBa(2) = False
                    blnBa(3) = False
                    blnBa(4) = False
                    blnZopfangabe(1) = False
                    blnZopfangabe(2) = False
                    blnZopfangabe(3) = False
                    i = 0
                    blnInsert = False
                    ' Lots with IDLosNr >= 0 of this species and collective. The checks below read
                    ' the columns by position: 5 HKSSorteID, 9 NaechstAbschnittGute, 11 to 13 the
                    ' IL-B, IL-K and IL-W flags, 14 and 15 minimum and maximum length, 21
                    ' EinheitMengeID, 25 to 28 middle and top diameters, 29 Entrindet, 35 and 36
                    ' the volume limits, 38 Baumart, 39 NbLb, 40 and 41 foot diameters.
                    strsql = "SELECT IDHieb, M4Los.IDBa, IDKollektiv, IDLosNr, Sortiment, " _
                        & " HKSSorteID, Prioritaet, GueteVonID, GueteBisID, NaechstAbschnittGute, Klammerstamm, " _
                        & "Baumfallende, " _
                        & " KranBaum, KranWipfel, LaengeMin_m, LaengeMax_m, ZugBezgrID, ZugabeWert, ZugabeEinheit, " _
                        & " ZugabeMin_cm, LaengeRund_m, EinheitMengeID, BHDMin_cm, BHDMax_cm, " _
                        & " DmDzmRind, DmMin_cm, DmMax_cm, DzMin_cm, DzMax_cm, Entrindet, " _
                        & " Mittenring, Vermessen, Abgelaengt, Gesetzt, Abgelegt, MengeMin, MengeMax, IDSortiment, " _
                        & strSprache & " AS Baumart, NbLb, DfMin_cm, DfMax_cm " _
                        & " FROM  Def1BaZuordnung INNER JOIN M4Los ON Def1BaZuordnung.IDBa = " _
                        & "M4Los.IDBa  WHERE (IDHieb = " & inthieb & ") and (M4Los.IDBa = " & reader.GetValue(1).ToString & ") " _
                        & "AND (IDKollektiv = " & reader.GetValue(2).ToString & ") AND IDLosnr >= 0 "
                    strsql = strsql & " ORDER BY M4Los.IDBa, IDKollektiv, IDLosNr "
                    sqlCommand = New OleDbCommand(strsql, DBConnection2)
                    Dim read As OleDb.OleDbDataReader
                    read = sqlCommand.ExecuteReader
                    If read.HasRows Then
                        Do While read.Read
                            blnInsert = True
                            strba = ""
                            ' i keeps NbLb of the last lot read. The Laubholz hint after the loop
                            ' therefore depends on that lot only.
                            i = read.GetValue(39)
                            blnBa(read.GetValue(5)) = True
                            If CInt(read.GetValue(5)) = 2 Then
                                If read.GetValue(11) Then 'Abfrage, ob IL-B
                                    blnZopfangabe(1) = True
                                End If
                                If read.GetValue(12) Then 'Abfrage, ob IL-K
                                    blnZopfangabe(2) = True
                                End If
                                If read.GetValue(13) Then 'Abfrage, ob IL-W
                                    blnZopfangabe(3) = True
                                End If
                            End If
                            ' A minimum length of 0 or less is an error only when a positive
                            ' maximum length is set.
                            If Not IsDBNull(read.GetValue(15)) Then
                                If CSng(read.GetValue(15)) > 0 Then
                                    If Not IsDBNull(read.GetValue(14)) _
                                         Then
                                        If CSng(read.GetValue(14)) <= 0 Then
                                            strba = strba & "FEHLER: Länge-Minimum <= 0 " & vbNewLine
                                            proofLos = False
                                        End If
                                    End If
                                End If
                            End If
                            If CSng(read.GetValue(14)) > 18 Then
                                strba = strba & "HINWEIS: Länge-Minimum > 18 m " & vbNewLine
                                'Fehlerabfrage Durchmesserangabe
                            End If
                            If Not IsDBNull(read.GetValue(15)) Then
                                ' A maximum of 0 means no upper limit. For example, min 5 and max
                                ' 4 is an error, while min 5 and max 0 passes.
                                If CSng(read.GetValue(15)) > 0 And CSng(read.GetValue(15)) < CSng(read.GetValue(14)) Then

                                    strba = strba & "FEHLER: Länge (Minimum/Maximum) " & vbNewLine
                                    proofLos = False
                                End If
                            End If
                            ' Each diameter pair is checked only when its maximum is above 0. For
                            ' example, DmMin 30 with DmMax 25 is an error, and DmMax 0 skips the
                            ' check.
                            If CInt(read.GetValue(41)) > 0 And CInt(read.GetValue(40)) > CInt(read.GetValue(41)) Then
                                strba = strba & "FEHLER: Fußdurchmesser Maximum < Minimum" & vbCrLf
                                proofLos = False
                            End If
                            If CInt(read.GetValue(26)) > 0 And CInt(read.GetValue(25)) > CInt(read.GetValue(26)) Then
                                strba = strba & "FEHLER: Mittendurchmesser Maximum < Minimum" & vbCrLf
                                proofLos = False
                            End If
                            If CInt(read.GetValue(28)) > 0 And CInt(read.GetValue(27)) > CInt(read.GetValue(28)) Then
                                strba = strba & "FEHLER: Zopfdurchmesser Maximum < Minimum" & vbCrLf
                                proofLos = False
                            End If

                            ' These hints compare top and middle diameters with each other and
                            ' with the collective's processing top from the outer reader. For
                            ' example, with an Azopf of 7, a DzMin of 5 yields the hint that
                            ' processing ends at Azopf.
                            If CInt(read.GetValue(25)) > 0 And CInt(read.GetValue(27)) > CInt(read.GetValue(25)) _
                                 Then strba = strba & "HINWEIS: Zopfdurchmesser Minimum > Mitten-Durchmesser Minimum" & vbCrLf
                            If CInt(read.GetValue(26)) > 0 And CInt(read.GetValue(28)) > CInt(read.GetValue(26)) Then _
                                strba = strba & "HINWEIS: Zopfdurchmesser Maximum > Mitten-Durchmesser Maximum" & vbCrLf
                            If CInt(read.GetValue(25)) > 0 And CInt(read.GetValue(25)) < CInt(reader.GetValue(3)) Then _
                                strba = strba & "HINWEIS: Mittendurchmesser Minimum < Aufarbeitungszopf " & vbNewLine
                            If CInt(read.GetValue(27)) > 0 And CInt(read.GetValue(27)) < CInt(reader.GetValue(3)) Then strba = strba & "HINWEIS: Zopfdurchmesser Minimum < Aufarbeitungszopf " _
                                & vbNewLine & "(Aushaltung nur bis Aufarbeitungszopf)" & vbCrLf

                            If CInt(read.GetValue(26)) > 0 And CInt(read.GetValue(26)) < CInt(reader.GetValue(3)) Then _
                                strba = strba & "HINWEIS: Mittendurchmesser Maximum < Aufarbeitungszopf " & vbNewLine
                            If CInt(read.GetValue(28)) > 0 And CInt(read.GetValue(28)) < CInt(reader.GetValue(3)) Then strba = strba & "HINWEIS: Zopfdurchmesser Maximum < Aufarbeitungszopf " _
                                & vbNewLine & "(Aushaltung nur bis Aufarbeitungszopf)" & vbCrLf

                            ' A sorting-1 lot whose minimum middle diameter lies below intdef only
                            ' gets a hint that quotes that threshold.
                            If CInt(read.GetValue(5)) = 1 And CInt(read.GetValue(25)) < intdef Then strba = strba _
                                & "HINWEIS: Mindest-Mittendurchmesser für STH < " & intdef & vbCrLf

                            ' With NbLb = 2, which the message calls Laubholz, debarking must not
                            ' be set.
                            If CShort(read.GetValue(39)) = 2 And CBool(read.GetValue(29)) Then
                                'Fehlerabfrage, ob Entrindung nicht angegeben
                                strba = strba & "FEHLER: Entrindung für Laubholz" & vbCrLf
                                proofLos = False
                            End If
                            ' A sorting-2 lot needs at least one of the three IL flags. IL-B and
                            ' IL-K together is an error for any lot.
                            If CInt(read.GetValue(5)) = 2 And Not CBool(read.GetValue(11)) And Not CBool(read.GetValue(12)) _
                                    And Not CBool(read.GetValue(13)) Then
                                strba = strba & "FEHLER: Keine IL-Angabe B/K/W" & vbCrLf
                                proofLos = False

                            End If
                            If CBool(read.GetValue(11)) And CBool(read.GetValue(12)) Then
                                strba = strba & "FEHLER: IL-B und IL-K zusammen nicht möglich" & vbCrLf
                                proofLos = False
                            End If
                            If CBool(read.GetValue(11)) And Not CBool(read.GetValue(13)) And CInt(read.GetValue(14)) < 3 Then
                                strba = strba & "HINWEIS: IL-B Länge-Minimum < 3 m" & vbCrLf
                            End If
                            If Not IsDBNull(read.GetValue(15)) Then
                                ' IL-K, or IL-W without IL-B, needs a positive maximum length
                                ' whenever one is stored.
                                If (CBool(read.GetValue(12)) Or (Not CBool(read.GetValue(11)) And CBool(read.GetValue(13)))) _
                                    And CSng(read.GetValue(15)) <= 0 Then
                                    strba = strba & "Fehler: IL-K/W Länge-Maximum <= 0" & vbCrLf
                                    proofLos = False
                                End If
                            End If
                            ' Volume limits need a quantity unit. A null or non-positive
                            ' EinheitMengeID is reported once, and for example MengeMin 10 with
                            ' MengeMax 8 is reported separately.
                            If CSng(read.GetValue(35)) > 0 Or CSng(read.GetValue(36)) > 0 Then
                                If read.GetValue(21) Is System.DBNull.Value Then
                                    strba = strba & "FEHLER: Fehlende Mengeneinheit für Volumenbegrenzung" _
                                        & vbCrLf
                                    proofLos = False
                                ElseIf CSng(read.GetValue(21)) <= 0 Then
                                    strba = strba & "FEHLER: Fehlende Mengeneinheit für Volumenbegrenzung" _
                                        & vbCrLf
                                    proofLos = False
                                End If
                            End If
                            If CSng(read.GetValue(36)) > 0 And CSng(read.GetValue(35)) > CSng(read.GetValue(36)) Then
                                strba = strba & "FEHLER: Minimum > Maximum bei Volumen" & vbCrLf
                                proofLos = False
                            End If
                            ' When a next-section grade is given, guetefolge checks that a lot of
                            ' the same collective covers it. Its result is not used here; it only
                            ' adds a hint to writestr.
                            If Not read.GetValue(9) Is System.DBNull.Value Then
                                If CInt(read.GetValue(9)) > 0 Then
                                    guetefolge(read.GetValue(0), read.GetValue(1), read.GetValue(2),
                                        read.GetValue(9))
                                End If
                            End If

                            ' Per-lot messages are written under a header with the species,
                            ' collective and lot number, and only when there is at least one
                            ' message.
                            If Not strba = "" Then
                                writestr = writestr + vbNewLine + "Baumart : " + _
                                    read.GetValue(38).ToString + vbNewLine + "Kollektiv : " + read.GetValue(2).ToString _
                                    + vbNewLine + "LosNr : " + read.GetValue(3).ToString + vbNewLine + strba
                            End If
                        Loop
                    End If
                    read.Close()
                    ' Without the energy flag, a collective that has sortings 1 and 2 but no
                    ' sorting 3 and no IL-W flag gets the hint that top pieces go to NV-Derbholz.
                    If blnEn = False Then
                        If blnBa(1) = True And blnBa(2) = True And blnBa(3) = False And blnZopfangabe(3) = False Then
                            writestr = writestr & _
                            "HINWEIS: Die Aushaltung von Wipfelstücken ist nicht berücksichtigt " & vbNewLine _
                            & "         Der Wipfel fällt in das NV-Derbholz. " & vbNewLine _
                            & "            (IL-Angaben B/K/W nachprüfen )" & vbNewLine
                        End If
                    End If
                    If i = 2 AndAlso blnBa(2) = True And blnBa(3) = True And blnZopfangabe(3) = True Then
                        writestr = writestr & "HINWEIS: Bei Laubholz kann im Kronenbereich   " _
                            & vbNewLine & "    nur IL oder IS ausgehalten werden " & vbNewLine
                    End If
                    ' Without the energy flag, a collective with no lots at all is an error. The
                    ' message names the species from the outer reader's column 5.
                    If blnInsert = False And blnEn = False Then
                        writestr = writestr + vbNewLine + "FEHLER: Keine Lose zu Baumart - Kollektiv : " _
                        + reader.GetValue(5).ToString + " " + reader.GetValue(2).ToString + " angelegt" + vbCrLf
                        proofLos = False
                    End If
                Loop
            End If
            reader.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Cleans up the outer reader and DBConnection2 so a later call can reopen them.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
            If DBConnection2.State = ConnectionState.Open Then DBConnection2.Close()
            proofLos = False
        End Try
    End Function

    ''' <summary>
    ''' Looks for a lot in the same cut, species and collective whose grade range
    ''' GuetevonID..GueteBisID contains intnextguete. It returns True when such a lot exists and
    ''' otherwise appends a hint to writestr. For example, a next grade of 3 is covered by a lot
    ''' ranging from 2 to 4. The calling lot is not excluded, so its own range can satisfy the
    ''' check.
    ''' </summary>
    Public Function guetefolge(ByVal inthieb As Integer, ByVal intba As Integer, _
        ByVal intkoll As Integer, ByVal intnextguete As Integer) As Boolean
        Dim readLos As OleDb.OleDbDataReader = Nothing
        Try
            If DBConnection3.State = ConnectionState.Closed Then DBConnection3.Open()
            If intnextguete > 0 Then
                strsql = "SELECT IDHieb, IDBa, IDKollektiv, IDLosNr, GuetevonID, GueteBisID, NaechstAbschnittGute " _
                    & " FROM M4Los " _
                    & " WHERE ((IDHieb = " & inthieb & ") AND (IDBa = " & intba _
                    & ") AND (IDKollektiv = " & intkoll _
                    & ") AND (GuetevonID <= " & intnextguete _
                    & ") AND (GueteBisID >= " & intnextguete & "))"
                sqlCommand = New OleDbCommand(strsql, DBConnection3)
                readLos = sqlCommand.ExecuteReader
                If readLos.HasRows Then
                    guetefolge = True
                Else
                    writestr = writestr & "HINWEIS: Nächster Abschnitt soll in Güte " & _
                        intnextguete & " fallen  " & vbNewLine & _
                        " aber es gibt kein Folge-Los mit dieser Güte! " & vbNewLine
                    guetefolge = False
                End If
            End If
            readLos.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' DBConnection3 is closed after every call and reopened at the start of the next.
            If DBConnection3.State = ConnectionState.Open Then DBConnection3.Close()
        End Try
    End Function

    ''' <summary>
    ''' Deletes the files in strELDATExportPath whose 8 characters starting 19 positions before the
    ''' end of the full path compare below strdeldate. For a 40-character path that is Substring(21,
    ''' 8). The comparison is a string comparison, so both sides must use the same fixed-width digit
    ''' format for the order to hold.
    ''' </summary>
    Public Sub clearELDAT(ByVal strdeldate As String)
        Try
            If Not System.IO.Directory.Exists(strELDATExportPath) Then
                strmessage = "Das angegebene Verzeichnis  " & strELDATExportPath & "  existiert nicht!" _
                    & vbNewLine & " Bitte prüfen Sie die IROMINI.xml - Einstellungen und Ihre Verzeichnisse! "
                msgbres = MsgBox(strmessage, MsgBoxStyle.Information, "Achtung")
            Else
                Dim strFile As String
                Dim intlen As Integer
                ' Loop trough files 
                For Each strFile In System.IO.Directory.GetFiles(strELDATExportPath)
                    intlen = strFile.Length
                    ' A path shorter than 19 characters makes Substring throw, which ends the loop
                    ' through the Catch.
                    If strFile.Substring(intlen - 19, 8) < strdeldate Then
                        System.IO.File.Delete(strFile)
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the forest office of an origin on DBConnection2 into intpbIDFHerkunft, strpbIDFStaat
    ''' and intpbIDFBL, and returns True when a row exists. Nulls become 0 or "D".
    ''' </summary>
    Public Function readFAHerkunft(ByVal intIDHerkunft As Integer) As Boolean
        Try
            readFAHerkunft = False
            If DBConnection2.State = ConnectionState.Closed Then DBConnection2.Open()
            If dsIROM.Tables.Contains("Def1Forstamt") Then dsIROM.Tables("Def1Forstamt").Clear()

            strsql = "SELECT Def1Forstamt.IDHerkunft, Def1Forstamt.IDStaat, Def1Forstamt.IDBL, " _
                & "Def1Forstamt.IDForstamt, Def1Forstamt.ForstamtName, Def1Staat." & strSprache & ", " _
                & "Def1Bundesland." & strSprache _
                & " FROM (Def1Forstamt LEFT JOIN Def1Bundesland ON Def1Forstamt.IDBL = Def1Bundesland.IDBL) " _
                & "LEFT JOIN Def1Staat ON Def1Forstamt.IDStaat = Def1Staat.IDStaat " _
                & "WHERE (Def1Forstamt.IDHerkunft = " & intIDHerkunft & ")"
            sqlCommand = New OleDbCommand(strsql, DBConnection2)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                reader.Read()
                intpbIDFHerkunft = IIf(reader.IsDBNull(0), 0, reader.GetValue(0))
                ' GetString requires IDStaat to be a text column; the DBNull test before it
                ' prevents a cast error on empty values.
                strpbIDFStaat = If(reader.IsDBNull(1), "D", reader.GetString(1))
                intpbIDFBL = IIf(reader.IsDBNull(2), 0, reader.GetValue(2))
                readFAHerkunft = True
            End If
            reader.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' DBConnection2 is closed even on success, so a caller that uses that connection has
            ' to reopen it.
            If DBConnection2.State = ConnectionState.Open Then DBConnection2.Close()
        End Try
    End Function

    ''' <summary>
    ''' Fills the fourteen location label fields from the first row of IniM1Waldorte, or from
    ''' DefM0Waldorte when that table is empty. It returns False when both are empty and leaves the
    ''' fields unchanged in that case.
    ''' </summary>
    Public Function getwaldorte() As Boolean
        Try
            getwaldorte = False
            If dsIROM.Tables.Contains("Waldorte") Then dsIROM.Tables("Waldorte").Clear()

            If DBConnection1.State = ConnectionState.Closed Then DBConnection1.Open()
            strsql = "SELECT Kreis, Revier, Distrikt, Abteilung,Unterabt, Bestand,Altersindex, KreisAbk, " _
                & "RevierAbk, DistriktAbk, AbteilungAbk, UnterabtAbk, BestandAbk, IndexAbk, IDWA " _
                & "FROM IniM1Waldorte"
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            reader = sqlCommand.ExecuteReader
            If reader.HasRows Then
                getwaldorte = True
            Else
                ' The shared reader is closed before the fallback query reuses sqlCommand.
                reader.Close()
                strsql = "SELECT Kreis, Revier, Distrikt, Abteilung,Unterabt, Bestand,Altersindex, " _
                    & "KreisAbk, RevierAbk, DistriktAbk, AbteilungAbk, UnterabtAbk, BestandAbk, IndexAbk, IDWA " _
                    & "FROM DefM0Waldorte"
                sqlCommand = New OleDbCommand(strsql, DBConnection1)
                reader = sqlCommand.ExecuteReader
                If reader.HasRows Then
                    getwaldorte = True
                Else
                    reader.Close()
                    Exit Function
                End If
            End If
            ' Only the first row is read. The DBNull values are not checked, so each column must
            ' hold text for the String assignment to succeed.
            reader.Read()
            strlKreis = reader.GetValue(0)
            strlRevier = reader.GetValue(1)
            strlDistrikt = reader.GetValue(2)
            strlAbt = reader.GetValue(3)
            strlUabt = reader.GetValue(4)
            strlBestand = reader.GetValue(5)
            strlAind = reader.GetValue(6)
            strkKreis = reader.GetValue(7)
            strkRevier = reader.GetValue(8)
            strkDistrikt = reader.GetValue(9)
            strkAbt = reader.GetValue(10)
            strkUabt = reader.GetValue(11)
            strkBestand = reader.GetValue(12)
            strkAind = reader.GetValue(13)
            reader.Close()
            ' strsql still holds whichever query returned rows, so the Waldorte table in dsIROM
            ' reloads the same source through the module-level daWaldort.
            daWaldort = New OleDbDataAdapter(strsql, DBConnection1)
            daWaldort.Fill(dsIROM, "Waldorte")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the location settings from IniM1Forstamt. When that table is empty, it uses
    ''' Def1LaenderSpez for the state strpbIDFStaat and the federal state intpbIDFBL, so those
    ''' values must already be set. The first row then fills the region, fiscal-year start and label
    ''' fields, with "" for nulls.
    ''' </summary>
    Public Function readForstamt() As Boolean
        Try
            Dim dainiwald As New OleDb.OleDbDataAdapter
            ' The wait cursor is reset in Finally, which also runs on the early Exit Function.
            Cursor.Current = Cursors.WaitCursor
            readForstamt = True
            If dsIROM.Tables.Contains("IniWald") Then dsIROM.Tables("IniWald").Clear()


            strsql = "SELECT IDHerkunft, IDStaat, IDBL, WestOst, FwjBeginn, FAName, Forstamt, Forstbetrieb, " _
                & "Betriebsklasse, Revier, Distrikt, Abteilung, BehandEinheit, Unterflaeche, ForstamtAbk, " _
                & "ForstbetriebAbk, BetriebsklasseAbk, RevierAbk, DistriktAbk, AbteilungAbk, BehandEinheitAbk, UnterflaecheAbk " _
                & "FROM IniM1Forstamt "
            sqlCommand = New OleDbCommand(strsql, DBConnection1)
            dainiwald = New OleDb.OleDbDataAdapter(strsql, DBConnection1)
            dainiwald.Fill(dsIROM, "IniWald")
            If dsIROM.Tables("IniWald").Rows.Count = 0 Then
                strsql = "SELECT " _
                    & "IDStaat, IDBL, Forstamt, Forstbetrieb, " _
                    & "Betriebsklasse, Revier, Distrikt, Abteilung, BehandEinheit, Unterflaeche, ForstamtAbk, " _
                    & "ForstbetriebAbk, BetriebsklasseAbk, RevierAbk, DistriktAbk, AbteilungAbk, " _
                    & "BehandEinheitAbk, UnterflaecheAbk FROM Def1LaenderSpez WHERE IDStaat = ?" _
                    & " AND IDBL = " & intpbIDFBL
                Dim daw As New OleDb.OleDbDataAdapter(strsql, DBConnection1)
                ' The state is passed as a positional parameter, and "" takes its place when
                ' strpbIDFStaat is Nothing. The federal state id is numeric and pasted into the
                ' text.
                daw.SelectCommand.Parameters.AddWithValue("@IDStaat", If(strpbIDFStaat, ""))
                daw.Fill(dsIROM, "IniWald")
            End If
            ' When neither table yields a row, the function returns False and leaves every
            ' location field unchanged.
            If dsIROM.Tables("IniWald").Rows.Count = 0 Then
                readForstamt = False
                Exit Function
            End If
            If Not IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("IDHerkunft")) Then
                intpbIDFHerkunft = dsIROM.Tables("IniWald").Rows(0).Item("IDHerkunft")
                ' Refreshes strpbIDFStaat and intpbIDFBL from Def1Forstamt for this origin, before
                ' the fallbacks below read them.
                readFAHerkunft(intpbIDFHerkunft)
            End If
            If Not IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("IDStaat")) Then
                strpbIDWStaat = dsIROM.Tables("IniWald").Rows(0).Item("IDStaat")
            Else
                ' A null state or federal state here falls back to the forest office values.
                strpbIDWStaat = strpbIDFStaat
            End If
            If Not IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("IDBL")) Then
                intpbIDWBL = dsIROM.Tables("IniWald").Rows(0).Item("IDBL")
            Else
                intpbIDWBL = intpbIDFBL
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("WestOst")) Then
                strRegion = "West"
            Else
                strRegion = dsIROM.Tables("IniWald").Rows(0).Item("WestOst").ToString
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("FwjBeginn")) Then
                strFWJM = 1
            Else
                strFWJM = dsIROM.Tables("IniWald").Rows(0).Item("FwjBeginn").ToString
            End If
            'FORSTAMT
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("Forstamt")) Then
                strlFA = ""
            Else
                strlFA = dsIROM.Tables("IniWald").Rows(0).Item("Forstamt")
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("ForstamtAbk")) Then
                strkFA = ""
            Else
                strkFA = dsIROM.Tables("IniWald").Rows(0).Item("ForstamtAbk")
            End If
            'FORSTBETRIEB
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("Forstbetrieb")) Then
                strlFB = ""
            Else
                strlFB = dsIROM.Tables("IniWald").Rows(0).Item("Forstbetrieb")
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("ForstbetriebAbk")) Then
                strkFB = ""
            Else
                strkFB = dsIROM.Tables("IniWald").Rows(0).Item("ForstbetriebAbk")
            End If
            'BETRIEBSKLASSE
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("Betriebsklasse")) Then
                strlBK = ""
            Else
                strlBK = dsIROM.Tables("IniWald").Rows(0).Item("Betriebsklasse")
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("BetriebsklasseAbk")) Then
                strkBK = ""
            Else
                strkBK = dsIROM.Tables("IniWald").Rows(0).Item("BetriebsklasseAbk")
            End If
            'REVIER
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("Revier")) Then
                ' These labels overwrite the Revier values set by getwaldorte, and the same holds
                ' for Distrikt and Abteilung below.
                strlRevier = ""
            Else
                strlRevier = dsIROM.Tables("IniWald").Rows(0).Item("Revier")
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("RevierAbk")) Then
                strkRevier = ""
            Else
                strkRevier = dsIROM.Tables("IniWald").Rows(0).Item("RevierAbk")
            End If
            'DISTRIKT
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("Distrikt")) Then
                strlDistrikt = ""
            Else
                strlDistrikt = dsIROM.Tables("IniWald").Rows(0).Item("Distrikt")
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("DistriktAbk")) Then
                strkDistrikt = ""
            Else
                strkDistrikt = dsIROM.Tables("IniWald").Rows(0).Item("DistriktAbk")
            End If
            'ABTEILUNG
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("Abteilung")) Then
                strlAbt = ""
            Else
                strlAbt = dsIROM.Tables("IniWald").Rows(0).Item("Abteilung")
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("AbteilungAbk")) Then
                strkAbt = ""
            Else
                strkAbt = dsIROM.Tables("IniWald").Rows(0).Item("AbteilungAbk")
            End If
            'BEHAND EINHEIT
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("BehandEinheit")) Then
                strlBehandlg = ""
            Else
                strlBehandlg = dsIROM.Tables("IniWald").Rows(0).Item("BehandEinheit")
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("BehandEinheitAbk")) Then
                strkBehandlg = ""
            Else
                strkBehandlg = dsIROM.Tables("IniWald").Rows(0).Item("BehandEinheitAbk")
            End If
            'UNTERFLÄCHE
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("Unterflaeche")) Then
                strlUFL = ""
            Else
                strlUFL = dsIROM.Tables("IniWald").Rows(0).Item("Unterflaeche")
            End If
            If IsDBNull(dsIROM.Tables("IniWald").Rows(0).Item("UnterflaecheAbk")) Then
                strkUFL = ""
            Else
                strkUFL = dsIROM.Tables("IniWald").Rows(0).Item("UnterflaecheAbk")
            End If
            readForstamt = True
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MsgBox(ex.Message)
            readForstamt = False
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

End Module
