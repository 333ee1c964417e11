' Plans how the remaining stem of a model tree is cut into order pieces of the highest total
' value, and books the chosen pieces onto lot lists. FnGetAuftragsListe builds the order table for
' a key: length, allowance, diameter and quality limits, and a value per cubic metre.
' OptimierungBaum then takes per-centimetre diameter and quality from BaumDatenOpti and the
' reachable cut heights from FnGetAuftragLaengenArray and FnGetSchnittPositionen, and runs a
' backward dynamic programme over those heights. It walks the best chain from the current height
' upward and passes each piece to SortimentOptiAufStapel, which fills lot volumes and may close a
' lot. Closing a lot deletes its order rows through LosAuftragEntfernen, and that deletion is what
' keeps later passes from choosing them again.
Imports System.Data.OleDb
Imports System.Text

Module modOptimierung

    ''' <summary>
    ''' Runs in two phases. A backward pass finds, for each base height in cm, the best value
    ''' reachable by stacking order pieces upward from there. A forward pass then follows the chosen
    ''' orders from the current height, books each piece and moves obaum.HoeheAkt past it. The walk
    ''' stops at the first height with no chosen order, when the order row is gone, or when booking
    ''' closes a lot; the height reached is returned through sngHoeheAkt_m.
    ''' </summary>
    Public Sub OptimierungBaum(ByVal Key As clsGlobal.stcKeyKollektiv, _
                                ByRef obaum As clsGlobal.ModellBaum, _
                                ByRef tblOptiAuftrag As System.Data.DataTable, _
                                ByRef arlSortenstueckListe As ArrayList, _
                                ByRef arlSchnittstueckListe As ArrayList, _
                                ByRef sngHoeheAkt_m As Single, _
                                ByRef slLosVolumenAkt As SortedList, _
                                ByRef tblLosListe As DataTable, _
                                ByRef arlModellM3 As ArrayList, _
                                ByRef FlagLosGeloescht As Boolean)

        ' Maps a piece's base height in cm to the order ID that starts the best chain there. Keys
        ' are stored and looked up as Integer because a Hashtable treats a boxed Short and a boxed
        ' Integer of equal value as different keys.
        Dim hsAuftrag As System.Collections.Hashtable = New Collections.Hashtable
        Dim arrLaenge() As Integer

        Dim i, p As Integer
        Dim akt As Integer
        Dim anf As Integer
        Dim ende As Integer

        Dim shtDuProCm_mmoR() As Short = Nothing
        Dim shtGueteProCm() As Short = Nothing
        ' Both arrays are indexed by height in cm from the ground; entries below the first quality
        ' section stay 0.
        BaumDatenOpti(obaum, shtDuProCm_mmoR, shtGueteProCm)

        Dim shtHoeheAkt_cm As Short = obaum.HoeheAkt * 100
        ' Nothing is planned above the end of the last quality section, and this height bounds
        ' every array below.
        Dim shtHoeheSend_cm As Short = obaum.Abschnitt(obaum.AnzahlGueteAbschnitte - 1).HoeheEnde * 100

        arrLaenge = FnGetAuftragLaengenArray(tblOptiAuftrag)
        ' arrSchnitt(0) stays 0 and entries from 1 upward hold the reachable heights in ascending
        ' order, so the loop below visits them from the top down.
        Dim arrSchnitt() As Integer = FnGetSchnittPositionen(arrLaenge, shtHoeheAkt_cm, shtHoeheSend_cm)

        Dim intBetragOpt, intWert As Single
        Dim shtZugabe_cm As Short
        Dim shtHoehe_cm, shtLaenge_cm As Short
        Dim sngBetrag() As Single
        Dim lngAuftrag() As Long
        Dim lngID, lngLosNr As Integer

        ' sngBetrag(h) holds the best value of pieces stacked from height h upward; heights no
        ' chain starts from stay 0, so a chain may end at any height.
        ReDim lngAuftrag(shtHoeheSend_cm)
        ReDim sngBetrag(shtHoeheSend_cm)

        Dim shtDuPos_mmoR, shtDmmin, shtDmmax, shtDzmin, shtDzmax As Short
        Dim dtr As DataRow
        Dim lngZeit1 As Long
        Dim shtIDHieb, shtIDBa, shtIDLos, shtLos As Short
        Dim strFilter, strSort As String
        Dim rowaTree() As DataRow

        ' Going from the highest cut position down makes sure sngBetrag at the top of a candidate
        ' piece is final before it is added to the piece's own value.
        For anf = arrSchnitt.GetLength(0) - 1 To 0 Step -1
            shtHoehe_cm = arrSchnitt(anf)
            lngZeit1 = lngZeit1 + 1

            ' Because tops are visited from high to low, the longer of two pieces with the same
            ' base is evaluated first, and the strict comparison below keeps it when a shorter one
            ' only equals its value.
            For p = arrLaenge.Length - 1 To 0 Step -1

                strFilter = "Laenge_cm = " & arrLaenge(p).ToString & " and Wert > 0 and IDHieb = " & Key.IdHieb.ToString & " and IDBa = " & Key.IdBa.ToString & " and IDKollektiv = " & Key.IdKollektiv.ToString
                strSort = "Wert DESC, GueteBisID ASC, DmMin_mm ASC, DzMin_mm ASC"
                ' OriginalRows returns unchanged rows and the original versions of deleted ones,
                ' but not rows that are only Added; the highest value comes first, then the lowest
                ' quality ceiling and the smallest diameter limits.
                rowaTree = tblOptiAuftrag.Select(strFilter, strSort, DataViewRowState.OriginalRows)

                akt = arrLaenge(p)

                ' The piece spans from shtHoehe_cm - akt up to shtHoehe_cm and must not reach
                ' below the current height.
                If akt <= (shtHoehe_cm - shtHoeheAkt_cm) Then
                    Dim shtGuete, shtDdu, shtMEMaxGuete, shtMEMaxDz As Short
                    Dim intBetragM3, intBetragOM3 As Single
                    Dim countTree As Long


                    For Each dtr In rowaTree
                        countTree = countTree + 1


                        ' Rows deleted because their lot was closed are skipped here.
                        If dtr.RowState <> DataRowState.Deleted Then
                            shtZugabe_cm = dtr("Zugabe_cm")

                            ' Quality is sampled every 10 cm from 1 cm above the base to the top
                            ' minus the allowance, and the top point is checked on the next line
                            ' because the step can skip it. Example: a 410 cm piece from 600 to
                            ' 1010 with a 10 cm allowance gives samples at 601, 611 … 991, then
                            ' 1000.
                            shtMEMaxGuete = 0
                            For intHoehe As Short = shtHoehe_cm - akt + 1 To (shtHoehe_cm - shtZugabe_cm) Step 10 'von Anfang - laenge+1 bis Anfang-zugabe
                                If shtGueteProCm(intHoehe) > shtMEMaxGuete Then shtMEMaxGuete = shtGueteProCm(intHoehe)
                            Next
                            If shtGueteProCm(shtHoehe_cm - shtZugabe_cm) > shtMEMaxGuete Then shtMEMaxGuete = shtGueteProCm(shtHoehe_cm - shtZugabe_cm) ' + die Position selbst dazu
                            ' The worst quality ID on the piece must not exceed the order's
                            ' GueteBisID.
                            If shtMEMaxGuete <= CShort(dtr("GueteBisID")) Then
                                ' shtDdu is the diameter at the top of the net length, that is,
                                ' the top height minus the allowance.
                                shtGuete = shtHoehe_cm - shtZugabe_cm
                                shtDdu = shtDuProCm_mmoR(shtGuete)

                                intBetragOpt = (akt - shtZugabe_cm) * 0.5 + 0.5
                                ' The other diameter is read half the net length below that point.
                                ' For the 410 cm piece with top 1010 and allowance 10, this is
                                ' 1000 - Int(200.5) = 800 cm.
                                shtGuete = shtHoehe_cm - shtZugabe_cm - Int((akt - shtZugabe_cm) * 0.5 + 0.5)
                                Dim shtDDu_mmoR As Single
                                shtDDu_mmoR = shtDuProCm_mmoR(shtGuete)

                                ' A null limit leaves the value from the previous row in place.
                                If Not IsDBNull(dtr("DmMin_mm")) Then shtDmmin = dtr("DmMin_mm")
                                If Not IsDBNull(dtr("DmMax_mm")) Then shtDmmax = dtr("DmMax_mm")
                                If Not IsDBNull(dtr("DzMin_mm")) Then shtDzmin = dtr("DzMin_mm")
                                If Not IsDBNull(dtr("DzMax_mm")) Then shtDzmax = dtr("DzMax_mm")

                                ' The middle diameter must lie within DmMin_mm..DmMax_mm and the
                                ' top diameter within DzMin_mm..DzMax_mm, all in mm.
                                If shtDDu_mmoR >= shtDmmin And shtDDu_mmoR <= shtDmmax And (shtDdu >= shtDzmin And shtDdu <= shtDzmax) Then

                                    shtDDu_mmoR = shtDDu_mmoR * 0.1F
                                    ' The squared diameter in cm times pi/4/10000 gives m², and
                                    ' times the net length in m gives m³. Example: 300 mm and 400
                                    ' cm net length give 30 cm, 0.0707 m² and 0.283 m³; with Wert
                                    ' 80 the piece scores about 22.6.
                                    intBetragM3 = shtDDu_mmoR * (shtDDu_mmoR) * CSng((Math.PI / 4) / 10000) * (akt - shtZugabe_cm) * 0.01

                                    intWert = dtr("Wert")
                                    intBetragM3 = intBetragM3 * intWert

                                    ' The piece plus the best chain above its top replaces the
                                    ' stored best for its base only when it is strictly greater.
                                    If intBetragM3 + sngBetrag(shtHoehe_cm) > sngBetrag(shtHoehe_cm - akt) Then

                                        sngBetrag(shtHoehe_cm - akt) = intBetragM3 + sngBetrag(shtHoehe_cm)
                                        lngAuftrag(shtHoehe_cm - akt) = CInt(dtr("ID"))

                                        'hsAuftrag
                                        If hsAuftrag.ContainsKey(CInt(shtHoehe_cm - akt)) Then
                                            hsAuftrag.Remove(CInt(shtHoehe_cm - akt))
                                            hsAuftrag.Add(CInt(shtHoehe_cm - akt), CInt(dtr("ID")))
                                        Else
                                            hsAuftrag.Add(CInt(shtHoehe_cm - akt), CInt(dtr("ID")))
                                        End If

                                    End If
                                End If
                            End If

                        End If
                    Next
                End If
            Next
        Next

        ' From here shtHoehe_cm tracks the top of the last booked piece and feeds obaum.HoeheAkt.
        shtHoehe_cm = shtHoeheAkt_cm

        ' p jumps by a whole piece each step, so only bases on the chosen chain are visited; the
        ' first base without an entry ends the walk.
        For p = shtHoeheAkt_cm To shtHoeheSend_cm
            If hsAuftrag.ContainsKey(CInt(p)) Then
                Dim sb As StringBuilder = New StringBuilder
                sb.Append("ID = " & hsAuftrag(p).ToString)
                sb.Append(" and ")
                sb.Append("IDHieb = " & Key.IdHieb.ToString)
                sb.Append(" and ")
                sb.Append("IDBa = " & Key.IdBa.ToString)
                sb.Append(" and ")
                sb.Append("IDKollektiv = " & Key.IdKollektiv.ToString)
                strFilter = sb.ToString
                strSort = "Wert DESC, GueteBisID ASC, DmMin_mm ASC, DzMin_mm ASC"
                ' Default Select returns only current rows, so an order deleted when its lot
                ' closed yields no row.
                rowaTree = tblOptiAuftrag.Select(strFilter, strSort)

                ' Without the order there is no length to move on by, so the chain ends here.
                If rowaTree.Length = 0 Then
                    Exit For
                Else
                    Dim shtGuete, i1 As Short
                    Dim sngLaengeTei_m As Single
                    Dim intHoehe As Short
                    Dim shtZugabeSumme_cm As Short
                    Dim drLos As DataRow
                    Dim stcSortiment As clsGlobal.stcSortiment



                    shtLaenge_cm = CType(rowaTree(0).Item("Laenge_cm"), Short)
                    shtZugabe_cm = CType(rowaTree(0).Item("Zugabe_cm"), Short)

                    shtHoehe_cm += shtLaenge_cm

                    ' Uses the same 10 cm sampling as the backward pass, here to record the worst
                    ' quality on the piece, which is then raised to at least the order's
                    ' GueteVonID.
                    shtGuete = 0
                    For intHoehe = p + 1 To p + shtLaenge_cm - shtZugabe_cm Step 10 'von Anfang - laenge+1 bis Anfang-zugabe
                        If shtGueteProCm(intHoehe) > shtGuete Then shtGuete = shtGueteProCm(intHoehe)
                    Next
                    If shtGueteProCm(p + shtLaenge_cm - shtZugabe_cm) > shtGuete Then shtGuete = shtGueteProCm(p + shtLaenge_cm - shtZugabe_cm)

                    If shtGuete < CType(rowaTree(0).Item("GueteVonID"), Short) Then shtGuete = CType(rowaTree(0).Item("GueteVonID"), Short)

                    ' The net length in m excludes the allowance, e.g. (410 - 10) * 0.01 = 4.0.
                    sngLaengeTei_m = (shtLaenge_cm - shtZugabe_cm) * 0.01
                    shtLos = CType(rowaTree(0).Item("IDLosNr"), Short)
                    i1 = p + Int(0.5 * (shtLaenge_cm - shtZugabe_cm) + 0.5)
                    Dim shtminDoR As Short = p + shtLaenge_cm - shtZugabe_cm

                    drLos = FnGetLosRowAusTable(tblLosListe, Key, shtLos)
                    stcSortiment = New clsGlobal.stcSortiment
                    ' SetSortiment fills the assortment from net length, quality, lot row and
                    ' tree. The fields set after it add the optimiser's values, with DzoR
                    ' converted from mm to cm at the net top.
                    modM4.SetSortiment(sngLaengeTei_m, shtGuete, drLos, obaum, stcSortiment)

                    stcSortiment.OptiWert = CType(rowaTree(0).Item("Wert"), Single)
                    stcSortiment.KurzHolz = True
                    stcSortiment.DzoR = shtDuProCm_mmoR(p + shtLaenge_cm - shtZugabe_cm) * 0.1
                    stcSortiment.Zugabe_cm = shtZugabe_cm

                    ' Passing False for FlagKronenstueck lets this piece merge with the previous
                    ' cut piece when the lot is a Klammerstamm lot.
                    SortimentOptiAufStapel(Key, drLos, stcSortiment, obaum, arlSortenstueckListe, arlSchnittstueckListe, slLosVolumenAkt, tblLosListe, rowaTree, tblOptiAuftrag, arlModellM3, False, FlagLosGeloescht)
                    stcSortiment = Nothing
                    ' When booking closes a lot, the walk ends here without the height update
                    ' below.
                    If FlagLosGeloescht = True Then Exit For
                End If

                ' Together with the loop's own increment, this moves p to the top of the piece,
                ' which is the base of the next one.
                p = p + shtLaenge_cm - 1
                obaum.HoeheAkt = shtHoehe_cm * 0.01

            Else
                Exit For
            End If

        Next

        sngHoeheAkt_m = obaum.HoeheAkt
        hsAuftrag.Clear()
        hsAuftrag = Nothing


    End Sub

    ''' <summary>
    ''' Collects the distinct Laenge_cm values of all non-deleted order rows in ascending order. The
    ''' Hashtable only removes duplicates and enumerates in no fixed order, hence the sort; an empty
    ''' table gives an empty array.
    ''' </summary>
    Private Function FnGetAuftragLaengenArray(ByRef tblOptiAuftrag As System.Data.DataTable) As Integer()
        Dim hs As Collections.Hashtable
        hs = New Collections.Hashtable
        Dim drAuftrag As DataRow
        Dim i, intLaenge As Integer

        Dim arrLaenge() As Integer
        Dim enum1 As Collections.IDictionaryEnumerator
        Dim de As Collections.DictionaryEntry

        ReDim arrLaenge(0)
        For Each drAuftrag In tblOptiAuftrag.Rows
            If drAuftrag.RowState <> DataRowState.Deleted Then
                intLaenge = drAuftrag("Laenge_cm")
                If Not hs.ContainsKey(intLaenge) Then
                    hs.Add(intLaenge, intLaenge)
                End If
            End If
        Next

        ReDim arrLaenge(hs.Count - 1)
        enum1 = hs.GetEnumerator
        While enum1.MoveNext
            de = enum1.Current
            arrLaenge(i) = de.Value
            i = i + 1
        End While

        Array.Sort(arrLaenge)
        FnGetAuftragLaengenArray = arrLaenge

    End Function

    ''' <summary>
    ''' Marks every height reachable from the start by summing order lengths without passing the
    ''' end, and returns these heights in ascending order after a slot 0 that stays 0. Example:
    ''' start 0, end 1000 and lengths 300 and 400 give {0, 300, 400, 600, 700, 800, 900, 1000}.
    ''' </summary>
    Public Function FnGetSchnittPositionen(ByVal arrLaenge() As Integer, _
                                            ByVal shtHoeheAnfang_cm As Short, _
                                            ByVal shtHoeheEnde_cm As Short) As Integer()

        Dim arrSchnitt(0) As Integer
        Dim sht As Short
        ' arrLauf(h) = 1 marks height h in cm as reachable; the start itself is marked first.
        Dim arrLauf(shtHoeheEnde_cm) As Short
        Dim i As Integer
        Dim intLaengeStck As Integer
        Dim intPos As Integer
        'zuerst diese 
        arrLauf(shtHoeheAnfang_cm) = 1

        ' The single ascending scan works because lengths are positive: each new mark lies above i
        ' and is reached later in the same pass. sht counts each height once and so gives the
        ' result size.
        For i = shtHoeheAnfang_cm To shtHoeheEnde_cm
            If arrLauf(i) = 1 Then
                For intLaengeStck = 0 To arrLaenge.Length - 1
                    If i + arrLaenge(intLaengeStck) <= shtHoeheEnde_cm Then
                        If arrLauf(i + arrLaenge(intLaengeStck)) = 0 Then
                            arrLauf(i + arrLaenge(intLaengeStck)) = 1
                            sht = sht + 1
                        End If
                    End If
                Next
            End If
        Next

        ReDim arrSchnitt(sht)

        ' The start height itself is not a cut position and is left out.
        For i = shtHoeheAnfang_cm + 1 To shtHoeheEnde_cm
            If arrLauf(i) = 1 Then
                intPos = intPos + 1
                arrSchnitt(intPos) = i
            End If
        Next

        FnGetSchnittPositionen = arrSchnitt

    End Function

    ''' <summary>
    ''' Reads the M5LosWertAuftrag layout, leaves out the rows already stored for the Hieb (they stay
    ''' in the table), appends one order row per length and lot value, and writes the new rows back
    ''' through the adapter.
    ''' </summary>
    Public Function FnGetAuftragsListe(ByVal AktuellerKey As clsGlobal.stcKeyKollektiv, ByVal shtHiebOptimierungsArtID As Short) As System.Data.DataTable
        ' shtHiebOptimierungsArtID picks the source. Case 1 derives orders from lot value classes
        ' and the lot's length range, cases 2 and 3 build one order per stored lot value row, and
        ' any other value returns the empty table with the layout only. Order IDs count from 1 on
        ' every call.
        Dim tblLosWert, tblLosWertNachHKS As System.Data.DataTable
        Dim drloswert As DataRow
        tblLosWert = Nothing
        tblLosWertNachHKS = Nothing

        Dim drOpti As System.Data.DataRow = Nothing
        Dim dt As System.Data.DataTable = New DataTable


        Dim shtLoswertLaenge, shtLaengeAkt, shtLaengeMin, shtLaengeMax, shtLaengeRund As Short
        Dim lgZaehler, i As Integer
        Dim shtGueteVon, shtGueteBis, shtMMin, shtMMax, shtDMin, shtDMax, shtIDLos As Short
        Dim sngWert_EURoFm, sngLMin_cm, sngLMax_cm, sngLRund_cm, sngLaengeAktTei_cm, sngZugabe_cm As Single
        Dim shtAnzahlAuftraege As Short
        Dim bolPruefeLaengeNachMindestlaenge As Boolean


        Dim DeleteCommand As OleDbParameter = New OleDbParameter
        Dim strSQL As String = "SELECT * FROM M5LosWertAuftrag WHERE IDHieb = ? ;"
        Dim Command As OleDbCommand = New OleDbCommand(strSQL, clsGlobal.cnnDbWork)
        Dim da As OleDbDataAdapter = New OleDbDataAdapter(Command)
        ' The command builder generates the insert command that da.Update uses for the rows added
        ' below.
        Dim builder As OleDbCommandBuilder = New OleDbCommandBuilder(da)


        If clsGlobal.cnnDbWork.State = ConnectionState.Closed Then clsGlobal.cnnDbWork.Open()

        ' Despite its variable name, this parameter binds the IDHieb filter of the SELECT.
        DeleteCommand = Command.Parameters.Add("@IDHieb", OleDbType.Integer)
        DeleteCommand.SourceColumn = "IDHieb"
        DeleteCommand.Value = AktuellerKey.IdHieb
        dt = New DataTable
        da.Fill(dt)
        ' After Fill gives dt its columns, Clear leaves only the rows built below, all in Added
        ' state, which is what da.Update inserts.
        dt.Clear()


        Select Case shtHiebOptimierungsArtID

            Case 1

                Dim tblLosHKS As DataTable = Nothing
                clsDB.ReadM4Los(AktuellerKey, tblLosHKS)
                clsDB.ReadLosWertnachHKS(AktuellerKey, tblLosWertNachHKS)

                lgZaehler = 1


                For intLauf As Integer = 0 To tblLosWertNachHKS.Rows.Count - 1

                    bolPruefeLaengeNachMindestlaenge = True

                    drloswert = tblLosWertNachHKS.Rows(intLauf)
                    ' With FlagDPreis set, the price DPreis applies and the diameter class check
                    ' below is bypassed.
                    Dim bolFlagDPreis As Boolean = (CType(drloswert.Item("FlagDPreis"), Short))
                    ' A DmMax_cm of 0 is read as open and becomes 999 before the class check.
                    If Not drloswert.IsNull("DmMax_cm") Then If CInt(drloswert("DmMax_cm")) = 0 Then drloswert("DmMax_cm") = 999

                    ' Without the flag, the class VonDM_cm..BisDm_cm must lie inside
                    ' DmMin_cm..DmMax_cm; other rows produce no orders.
                    If bolFlagDPreis = True OrElse (CInt(drloswert("VonDM_cm")) >= CInt(drloswert("DmMin_cm")) And CInt(drloswert("BisDm_cm")) <= CInt(drloswert("DmMax_cm"))) Then

                        shtGueteVon = CType(drloswert("IDGuete"), Short)
                        shtIDLos = CType(drloswert("IDLosNr"), Short)

                        Dim bolDWert As Boolean
                        Dim drHKS As DataRow = clsDB.FnGetLosRow(AktuellerKey, shtIDLos)
                        Dim shtLosDmMin, shtLosDmMax As Short
                        ' Lot limits are in cm and become mm here; a lot maximum of 0 or less
                        ' means no upper limit.
                        shtLosDmMin = CInt(drHKS.Item("DmMin_cm")) * 10
                        shtLosDmMax = CInt(drHKS.Item("DmMax_cm")) * 10
                        If shtLosDmMax <= 0 Then shtLosDmMax = 9999
                        shtDMin = CInt(drHKS.Item("DzMin_cm")) * 10
                        shtDMax = CInt(drHKS.Item("DzMax_cm")) * 10


                        If bolFlagDPreis = True Then '-> Erlösvariable übernehmen
                            sngWert_EURoFm = CType(drloswert.Item("DPreis"), Single)
                            shtMMin = 0
                            shtMMax = 0
                            If shtLosDmMin > shtMMin Then shtMMin = shtLosDmMin
                            ' Adding 9 mm lets the upper bound cover the whole last centimetre,
                            ' e.g. 40 cm becomes 409 mm.
                            If shtLosDmMax > 0 Then shtMMax = shtLosDmMax + 9
                        Else
                            ' Class bounds in cm become mm and are clamped to the lot's range. A
                            ' class whose lower bound ends up above its own upper bound or above
                            ' the lot maximum builds no order, through
                            ' bolPruefeLaengeNachMindestlaenge.
                            shtMMin = CType(drloswert.Item("VonDm_cm"), Short) * 10
                            shtMMax = CType(drloswert.Item("BisDm_cm"), Short) * 10 + 9
                            sngWert_EURoFm = CType(drloswert.Item("Preis"), Single)
                            If shtMMin < shtLosDmMin Then shtMMin = shtLosDmMin
                            If shtMMin > shtMMax Then bolPruefeLaengeNachMindestlaenge = False
                            If shtMMin > shtLosDmMax Then bolPruefeLaengeNachMindestlaenge = False
                            If shtMMax > shtLosDmMax Then shtMMax = shtLosDmMax + 9

                        End If

                        ' With no middle minimum, the lot's top minimum is used. Every minimum is
                        ' raised to clsGlobal.sngDerbholzgrenze_cmmR in mm, and a maximum of 0 or
                        ' less becomes 9999.
                        If shtMMin = 0 And shtDMin > 0 Then shtMMin = shtDMin
                        If shtMMin < clsGlobal.sngDerbholzgrenze_cmmR * 10 Then shtMMin = clsGlobal.sngDerbholzgrenze_cmmR * 10
                        If shtMMax <= 0 Then shtMMax = 9999
                        If shtDMin < clsGlobal.sngDerbholzgrenze_cmmR * 10 Then shtDMin = clsGlobal.sngDerbholzgrenze_cmmR * 10
                        If shtDMax <= 0 Then shtDMax = 9999


                        'für klammerstück die ganze Palette anbieten
                        shtGueteVon = shtGueteVon
                        shtGueteBis = shtGueteVon
                        ' Quality -1 stands for the lot's whole range: GueteVonID to GueteBisID,
                        ' or GueteVonID alone when GueteBisID is null.
                        If shtGueteVon = -1 Then
                            shtGueteVon = CType(drHKS.Item("GueteVonID"), Short)
                            If Not IsDBNull(drHKS.Item("GueteBisID")) Then
                                shtGueteBis = CType(drHKS.Item("GueteBisID"), Short)
                            Else
                                shtGueteBis = shtGueteVon

                            End If
                        End If

                        sngLMin_cm = CType(drHKS.Item("LaengeMin_m"), Single) * 100
                        sngLMax_cm = CType(drHKS.Item("LaengeMax_m"), Single) * 100
                        sngLRund_cm = CType(drHKS.Item("LaengeRund_m"), Single) * 100


                        ' Counts lengths from minimum to maximum in LaengeRund steps. Example: 3 m
                        ' to 5 m in 0.5 m steps gives (500 - 300) / 50 + 1 = 5 orders at 300, 350,
                        ' 400, 450 and 500 cm; equal bounds give one order and a maximum below the
                        ' minimum gives none.
                        If sngLMax_cm > sngLMin_cm Then
                            shtAnzahlAuftraege = (sngLMax_cm - sngLMin_cm) / sngLRund_cm + 1
                        ElseIf sngLMax_cm = sngLMin_cm Then
                            shtAnzahlAuftraege = 1
                        Else
                            shtAnzahlAuftraege = 0
                        End If

                        If shtAnzahlAuftraege > 0 And bolPruefeLaengeNachMindestlaenge = True Then
                            For shtLaufende As Short = 1 To shtAnzahlAuftraege
                                sngLaengeAktTei_cm = sngLMin_cm + ((shtLaufende - 1) * sngLRund_cm)

                                ' The allowance comes from the lot row for this length in m and is
                                ' converted to cm.
                                sngZugabe_cm = modM4.FnLaengenZugabe_m(drHKS, sngLaengeAktTei_cm * 0.01) * 100
                                shtLaengeAkt = CType(sngLaengeAktTei_cm, Short)

                                drOpti = dt.NewRow
                                drOpti("ID") = lgZaehler
                                drOpti("IdHieb") = AktuellerKey.IdHieb
                                drOpti("IdBa") = AktuellerKey.IdBa
                                drOpti("IdKollektiv") = AktuellerKey.IdKollektiv
                                drOpti("IdLosNr") = shtIDLos
                                ' The stored length is gross, nominal plus allowance rounded to
                                ' whole cm; for example 400 + 12.4 gives 412 here and 12 for
                                ' Zugabe_cm.
                                drOpti("Laenge_cm") = Int(shtLaengeAkt + sngZugabe_cm + 0.5)
                                drOpti("Zugabe_cm") = Int(sngZugabe_cm + 0.5)
                                drOpti("DmMin_mm") = shtMMin ' -> nur bei Fixmaß Dm gültig
                                drOpti("DmMax_mm") = shtMMax
                                drOpti("DzMin_mm") = shtDMin
                                drOpti("DzMax_mm") = shtDMax
                                drOpti("GueteVonID") = shtGueteVon
                                drOpti("GueteBisID") = shtGueteBis
                                drOpti("Wert") = sngWert_EURoFm

                                dt.Rows.Add(drOpti)
                                lgZaehler = lgZaehler + 1


                            Next


                        End If

                    End If
                Next

                ' With the adapter's default AcceptChanges after the update, the inserted rows
                ' become Unchanged, which the OriginalRows selection in OptimierungBaum needs in
                ' order to see them.
                da.Update(dt)


            Case 2, 3 ' protokoll

                clsDB.ReadM5LosWert(AktuellerKey, tblLosWert)
                'WERTADAPTER

                lgZaehler = 1
                ' Builds one order per stored lot value row, taking its length, Dmin_mm..Dmax_mm
                ' range and WertOptimierung unchanged.
                For intLauf As Integer = 0 To CType(tblLosWert.Rows.Count - 1, Integer)

                    drloswert = tblLosWert.Rows(intLauf)

                    shtGueteVon = CType(drloswert.Item("IDGuete"), Short)
                    shtIDLos = CType(drloswert.Item("IDLosNr"), Short)
                    shtLoswertLaenge = CType(drloswert.Item("Laenge_cm"), Short)
                    shtLaengeAkt = shtLoswertLaenge
                    shtMMin = CType(drloswert.Item("Dmin_mm"), Short)
                    shtMMax = CType(drloswert.Item("Dmax_mm"), Short)
                    sngWert_EURoFm = CType(drloswert.Item("WertOptimierung"), Single)

                    ' Applies the same floor and open-maximum rules as case 1.
                    If shtMMin < clsGlobal.sngDerbholzgrenze_cmmR * 10 Then shtMMin = clsGlobal.sngDerbholzgrenze_cmmR * 10
                    If shtMMax <= 0 Then shtMMax = 9999

                    'für klammerstück die ganze Palette anbieten
                    Dim shtGueteVonSort As Short = shtGueteVon
                    shtGueteBis = shtGueteVon
                    Dim drHKS As DataRow = clsDB.FnGetLosRow(AktuellerKey, shtIDLos)
                    ' shtGueteVonSort carries the widened lower quality, while shtGueteVon stays
                    ' -1 for the FnGetOptiDuArtID lookup below.
                    If shtGueteVon = -1 Then
                        shtGueteVonSort = CType(drHKS.Item("GueteVonID"), Short)
                        If Not IsDBNull(drHKS.Item("GueteBisID")) Then
                            shtGueteBis = CType(drHKS.Item("GueteBisID"), Short)
                        Else
                            shtGueteBis = shtGueteVonSort

                        End If
                    End If

                    Dim shtLosDmMin As Short = CInt(drHKS.Item("DmMin_cm")) * 10
                    Dim shtLosDmMax As Short = CInt(drHKS.Item("DmMax_cm")) * 10
                    shtDMin = CInt(drHKS.Item("DzMin_cm")) * 10
                    shtDMax = CInt(drHKS.Item("DzMax_cm")) * 10
                    ' Lot limits in cm become mm, with the same fallbacks and floor as the row's
                    ' own limits.
                    If shtLosDmMin = 0 And shtDMin > 0 Then shtLosDmMin = shtDMin
                    If shtLosDmMin < clsGlobal.sngDerbholzgrenze_cmmR * 10 Then shtLosDmMin = clsGlobal.sngDerbholzgrenze_cmmR * 10
                    If shtDMin < clsGlobal.sngDerbholzgrenze_cmmR * 10 Then shtDMin = clsGlobal.sngDerbholzgrenze_cmmR * 10
                    If shtLosDmMax <= 0 Then shtLosDmMax = 9999
                    If shtDMax <= 0 Then shtDMax = 9999

                    sngLaengeAktTei_cm = shtLaengeAkt
                    sngZugabe_cm = modM4.FnLaengenZugabe_m(drHKS, sngLaengeAktTei_cm * 0.01) * 100

                    Dim shtDuArtID As Short
                    shtDuArtID = clsDB.FnGetOptiDuArtID(AktuellerKey, shtIDLos, shtGueteVon)

                    drOpti = dt.NewRow
                    drOpti("ID") = lgZaehler
                    drOpti("IdHieb") = AktuellerKey.IdHieb
                    drOpti("IdBa") = AktuellerKey.IdBa
                    drOpti("IdKollektiv") = AktuellerKey.IdKollektiv
                    drOpti("IdLosNr") = shtIDLos
                    drOpti("Laenge_cm") = Int(shtLaengeAkt + sngZugabe_cm + 0.5)
                    drOpti("Zugabe_cm") = Int(sngZugabe_cm + 0.5)
                    ' The type decides which diameter the row's Dmin/Dmax governs. Type 1, which
                    ' is also used for 0, applies it to the top diameter and takes the middle
                    ' range from the lot; type 2 applies it to the middle diameter and takes the
                    ' top range from the lot. Other types leave the four limit columns unset.
                    If shtDuArtID = 0 Then shtDuArtID = 1

                    If shtDuArtID = 1 Then
                        drOpti("DmMin_mm") = shtLosDmMin
                        drOpti("DmMax_mm") = shtLosDmMax
                        drOpti("DzMin_mm") = shtMMin
                        drOpti("DzMax_mm") = shtMMax
                    ElseIf shtDuArtID = 2 Then
                        drOpti("DmMin_mm") = shtMMin
                        drOpti("DmMax_mm") = shtMMax
                        drOpti("DzMin_mm") = shtDMin
                        drOpti("DzMax_mm") = shtDMax
                    End If
                    drOpti("GueteVonID") = shtGueteVonSort
                    drOpti("GueteBisID") = shtGueteBis
                    drOpti("Wert") = sngWert_EURoFm

                    dt.Rows.Add(drOpti)
                    lgZaehler = lgZaehler + 1

                Next
                ' Nothing is written when there were no lot value rows.
                If tblLosWert.Rows.Count > 0 Then


                    da.Update(dt)
                End If


        End Select
        If Not DeleteCommand Is Nothing Then DeleteCommand = Nothing


        FnGetAuftragsListe = dt

    End Function

    ''' <summary>
    ''' Fills one entry per cm, from the base of the first quality section to the end of the last.
    ''' The diameter is the DuOhneRinde_cm value rounded through FnWaldRundung and scaled by 10; the
    ''' quality is that of the section covering the height. With no sections, or an end below the
    ''' start, the arrays are left as passed in.
    ''' </summary>
    Public Sub BaumDatenOpti(ByVal oBaum As clsGlobal.ModellBaum, _
                              ByRef shtDuProCm_mmoR() As Short, _
                              ByRef shtGueteProCm() As Short)

        Dim lngBaumart As Short
        Dim shtGuete, shtEnde_cm, shtAnfang_cm, shtCm, shtDu_mmoR As Short
        Dim sngHoehe_m, sngDu_m, sngDx As Single

        If oBaum.AnzahlGueteAbschnitte <= 0 Then Exit Sub

        shtAnfang_cm = CType(Math.Round(oBaum.Abschnitt(0).HoeheAnfang * 100), Short)
        shtEnde_cm = CType(Math.Round(oBaum.Abschnitt(oBaum.AnzahlGueteAbschnitte - 1).HoeheEnde * 100), Short)

        If shtEnde_cm < shtAnfang_cm Then Exit Sub
        ' The arrays are sized by the end height so that the height in cm is the index.
        ReDim shtDuProCm_mmoR(shtEnde_cm)
        ReDim shtGueteProCm(shtEnde_cm)

        For shtCm = shtAnfang_cm To shtEnde_cm
            lngBaumart = oBaum.Ba
            sngHoehe_m = CType(shtCm * 0.01, Single)
            sngDx = clsGlobal.libSchaft.GetSchaftDx(sngHoehe_m)
            ' The bark type is looked up per species in ghtBARinde, and the result is based on the
            ' stem diameter at this height.
            sngDu_m = clsGlobal.libRinde.DuOhneRinde_cm(CType(clsGlobal.ghtBARinde(lngBaumart), Integer), CType(oBaum.Hoehe, Single), sngHoehe_m, sngDx)
            sngDu_m = clsGlobal.FnWaldRundung(True, sngDu_m, 1)
            shtDu_mmoR = sngDu_m * 10
            shtDuProCm_mmoR(shtCm) = shtDu_mmoR

            Dim sngInterpHoehe_m As Single = CType(shtCm * 0.01, Single)
            shtGuete = FnGetGueteByHoehe(oBaum, sngInterpHoehe_m)

            shtGueteProCm(shtCm) = shtGuete

        Next

    End Sub

    ''' <summary>
    ''' Returns the quality of the first section whose range includes the height, ends included, so
    ''' a height on a boundary belongs to the lower section; it returns 0 when no section matches.
    ''' </summary>
    Private Function FnGetGueteByHoehe(ByRef oBaum As clsGlobal.ModellBaum, ByVal intHoehe_m As Single) As Short

        Dim shtI, shtGuete As Short

        For shtI = 0 To oBaum.AnzahlGueteAbschnitte - 1
            If intHoehe_m <= oBaum.Abschnitt(shtI).HoeheEnde AndAlso intHoehe_m >= oBaum.Abschnitt(shtI).HoeheAnfang Then
                shtGuete = CType(oBaum.Abschnitt(shtI).Guete, Short)
                Exit For
            End If

        Next
        Return shtGuete
    End Function

    ''' <summary>
    ''' Books one piece. It stamps the key and lot attributes on it, charges its volume to the lot,
    ''' and adds it to the assortment list and the cut-piece list. If the lot cannot take the full
    ''' volume, the lot is closed, its orders are deleted, and the tree group may be cut down to the
    ''' trees that still fit.
    ''' </summary>
    Private Sub SortimentOptiAufStapel(ByVal AktuellerKey As clsGlobal.stcKeyKollektiv, _
                                ByRef oLos As DataRow, ByRef oSort As clsGlobal.stcSortiment, ByRef oBaum As clsGlobal.ModellBaum, _
                                ByRef arlSortenstueckListe As ArrayList, ByRef arlSchnittstueckListe As ArrayList, _
                                ByRef slLosVolumenAkt As SortedList, ByRef tblLosListe As DataTable, ByRef rowAuftrag() As DataRow, ByRef tblOptiAuftrag As System.Data.DataTable, _
                                ByRef arlModellM3 As ArrayList, _
                                ByVal FlagKronenstueck As Boolean, _
                                ByRef FlagLosGeloescht As Boolean)
        'oLos: Bezug zu M4LosTable
        'oSort: Sortiment

        Dim intWertRaus, sngWertRein, sngWertVerwendet As Single
        Dim intStueckBaum As Int32
        Dim lngRowID As Integer
        Dim intStangenzahl As Integer
        Dim lngModellBaumID As Integer
        Dim shtLos As Short
        Dim FlagKompl As Boolean = False
        Dim sngAnzahlStammStueck As Single
        Dim arByte() As Byte
        Dim sngAnteilFix, sngAnteilRest As Single
        Dim shtLage As Short
        Dim bolRestloswaechst As Boolean
        Dim ModellBaum As clsGlobal.ModellBaum

        oSort.IdHieb = AktuellerKey.IdHieb
        oSort.IdBa = AktuellerKey.IdBa
        oSort.IdKollektiv = AktuellerKey.IdKollektiv

        If Not IsNothing(oLos) Then
            oSort.LosSorteID = CType(oLos.Item("HKSSorteID"), Short)
            oSort.LosEntrindet = CType(oLos.Item("Entrindet"), Boolean)
            oSort.LosAbgelaengt = CType(oLos.Item("Abgelaengt"), Boolean)
            oSort.LosVermessen = CType(oLos.Item("Vermessen"), Boolean)
        End If

        ' Total pieces for the tree group: pieces per tree times number of trees.
        intStueckBaum = CInt(oSort.AnzahlStueck * oSort.BaumNrAnzahl)

        oSort.Laenge = Math.Round(oSort.Laenge, 2)
        oSort.DmmR = Math.Round(oSort.DmmR, 2)
        oSort.DmoR = Math.Round(oSort.DmoR, 2)
        oSort.DzmR = Math.Round(oSort.DzmR, 2)
        oSort.DzoR = Math.Round(oSort.DzoR, 2)

        If Not IsNothing(oLos) Then
            shtLos = oSort.LosNr

            sngAnzahlStammStueck = CType(oLos.Item("MengeMax"), Single)


            ' Compares the volume to be absorbed with what remains under MengeMax after the volume
            ' already booked in slLosVolumenAkt.
            Dim sngVolumenSortimentNeu As Single = intStueckBaum * oSort.Volumen_oR
            Dim sngVolumenLosRest As Single

            sngVolumenLosRest = CType(oLos.Item("MengeMax"), Single) - CType(slLosVolumenAkt(shtLos), Single)

            bolRestloswaechst = CType(oLos.Item("Klammerstamm"), Boolean)

            If sngVolumenSortimentNeu > sngVolumenLosRest Then
                ' Whole trees that still fit equal floor(rest / (volume per piece × pieces per
                ' tree)); for example a rest of 10 m³ with 0.5 m³ per piece and 2 pieces per tree
                ' gives 10 trees.
                Dim intN1 As Integer = CInt(Int(sngVolumenLosRest / (oSort.Volumen_oR * oSort.AnzahlStueck)))
                If intN1 >= 1 Then
                    Dim intN2 As Integer
                    intN2 = oBaum.Anzahl - intN1

                    ' The tree group shrinks to the trees that fit, and the piece is booked for
                    ' them. Two model trees go to arlModellM3: one with HoeheAkt past this piece
                    ' and its allowance, one with Anzahl set to the trees left over.
                    oBaum.Anzahl = intN1

                    oSort.BaumNrAnzahl = intN1 'neuer Stanzensatz bzw Rest

                    ModellBaum = New clsGlobal.ModellBaum
                    ModellBaum = oBaum
                    ModellBaum.HoeheAkt += oSort.Laenge + oSort.Zugabe_cm * 0.01
                    arlModellM3.Add(ModellBaum)

                    ModellBaum = New clsGlobal.ModellBaum
                    ModellBaum = oBaum
                    ModellBaum.Anzahl = intN2

                    arlModellM3.Add(ModellBaum)
                Else
                    ' When not even one tree fits, FlagKompl keeps the piece from being booked and
                    ' the tree goes to arlModellM3.
                    FlagKompl = True
                    ModellBaum = New clsGlobal.ModellBaum
                    ModellBaum = oBaum
                    arlModellM3.Add(ModellBaum)
                End If

                'los beendet
                FlagLosGeloescht = True
                ' In both overflow cases the lot is closed and all its orders are deleted, so
                ' neither pass offers them again.
                modM4.LosEntfernen(shtLos, slLosVolumenAkt, tblLosListe)
                LosAuftragEntfernen(shtLos, tblOptiAuftrag)

            Else
                ' Otherwise the full volume is added to the lot's running total.
                slLosVolumenAkt(shtLos) = CType(slLosVolumenAkt(shtLos), Single) + oSort.AnzahlStueck * oSort.BaumNrAnzahl * oSort.Volumen_oR
            End If
        End If


        If FlagKompl = False Then

            ' Sets Lage by lot sort. Sort 1 sets FlagSTHStueck. Sort 2 sets FlagILStueck, and
            ' pieces of length up to 7 get Lage 3 when FlagSTHStueck is already set and 2
            ' otherwise, while longer ones get 1. Sort 3 gets 3 when either flag is set and 2
            ' otherwise.
            If oSort.LosSorteID = 1 Then
                oBaum.FlagSTHStueck = True
            ElseIf oSort.LosSorteID = 2 Then
                'IL..Astholz 
                oBaum.FlagILStueck = True
                If oSort.Laenge <= 7 Then
                    If oBaum.FlagSTHStueck = True Then
                        oSort.Lage = 3
                    Else
                        oSort.Lage = 2
                    End If
                Else
                    oSort.Lage = 1

                End If
            ElseIf oSort.LosSorteID = 3 Then
                'Schwachholz wenn sonst nichts da ist, dann "Anstricht letzter Baumpositionsklammer",sonst ganz hinten
                If oBaum.FlagSTHStueck = True Or oBaum.FlagILStueck = True Then
                    oSort.Lage = 3
                Else
                    oSort.Lage = 2
                End If
            End If


            oBaum.AnzahlSortimentAkt = CShort(oBaum.AnzahlSortimentAkt + oSort.AnzahlStueck)
            oBaum.AnzahlStammholz = CShort(oBaum.AnzahlStammholz + oSort.AnzahlStueck)

            arlSortenstueckListe.Add(oSort)
            arlSortenstueckListe.TrimToSize()

            'Schnittstückliste
            If bolRestloswaechst = False Then
                ' Pieces of lots that are not Klammerstamm always get their own cut-piece entry.
                arlSchnittstueckListe.Add(oSort) 'als Klammerstamm anlegen
                arlSchnittstueckListe.TrimToSize()
            Else
                Dim sortMe As clsGlobal.stcSortiment
                ' A Klammerstamm piece of the same tree and lot merges with the last entry unless
                ' it is a crown piece; this relies on the list already holding at least one entry.
                sortMe = arlSchnittstueckListe(arlSchnittstueckListe.Count - 1)
                If (oSort.BaumNr = sortMe.BaumNr) And (oSort.LosNr = sortMe.LosNr) And FlagKronenstueck = False Then

                    arlSchnittstueckListe.RemoveAt(arlSchnittstueckListe.Count - 1)

                    sortMe.Volumen_mR += oSort.Volumen_mR
                    sortMe.Volumen_oR += oSort.Volumen_oR

                    sortMe.Laenge += oSort.Laenge
                    ' Mean diameters are derived back from the summed volume and length as sqrt(V
                    ' / L / (pi/4/10000)) in cm; for example 0.5655 m³ over 8 m gives 30 cm.
                    sortMe.DmmR = Math.Sqrt(sortMe.Volumen_mR / sortMe.Laenge / CSng((Math.PI / 4) / 10000))
                    sortMe.DmoR = Math.Sqrt(sortMe.Volumen_oR / sortMe.Laenge / CSng((Math.PI / 4) / 10000))

                    ' Top diameters follow the upper piece, and differing qualities are marked -1.
                    sortMe.DzmR = oSort.DzmR
                    sortMe.DzoR = oSort.DzoR

                    If sortMe.Guete <> oSort.Guete Then sortMe.Guete = -1

                    arlSchnittstueckListe.Add(sortMe)
                    arlSchnittstueckListe.TrimToSize()
                Else
                    arlSchnittstueckListe.Add(oSort) 'als Klammerstamm anlegen
                    arlSchnittstueckListe.TrimToSize()
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Marks every current order row of the lot as deleted. The rows stay in the table in Deleted
    ''' state until changes are accepted, which the RowState checks and the default Select in
    ''' OptimierungBaum rely on.
    ''' </summary>
    Public Sub LosAuftragEntfernen(ByVal LosNr As Short, ByRef tblLosAuftrag As System.Data.DataTable)

        Dim dr As DataRow

        For Each dr In tblLosAuftrag.Rows
            If dr.RowState <> DataRowState.Deleted AndAlso CType(dr.Item("IDLosNr"), Short) = LosNr Then dr.Delete()
        Next

    End Sub
    ''' <summary>
    ''' Returns the first lot row that matches the key and lot number, in table order since no sort
    ''' is given. With no match, indexing the empty result throws IndexOutOfRangeException.
    ''' </summary>
    Public Function FnGetLosRowAusTable(ByRef tblLos As System.Data.DataTable, ByRef Key As clsGlobal.stcKeyKollektiv, _
                                         ByVal shtLosNr As Short) As DataRow

        Dim rowaLos(0) As DataRow
        Dim strFilterALT, strFilter, strSort As String
        Dim sb As StringBuilder = New StringBuilder
        sb.Append("IDHieb = " & Key.IdHieb.ToString)
        sb.Append(" and ")
        sb.Append("IDBa = " & Key.IdBa.ToString)
        sb.Append(" and ")
        sb.Append("IDKollektiv = " & Key.IdKollektiv.ToString)
        sb.Append(" and ")
        sb.Append("IDLosNr = " & shtLosNr.ToString)

        strFilter = sb.ToString
        strSort = Nothing

        rowaLos = tblLos.Select(strFilter, strSort)

        Return rowaLos(0)
    End Function

End Module
