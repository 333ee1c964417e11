Partial Public Class formstamm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the sub-task of the active ugrTA row: the reverse of btnSavetbpgArbeit. Work type,
    ''' use and wage form come first, so their ValueChanged handlers set the groups; a column that
    ''' the save takes from the visible group is put back into that group's control.
    ''' </summary>
    Private Sub fillTA()
        ' Any exception in the filling stops it at that point. Controls set before it keep the new
        ' values, the rest keep those of the previously shown row, and RowTA, intTA and intArbID
        ' keep what was assigned.
        Try
            ' Rows.Find with an object array needs the primary key of Vor6Teilarbeit to consist of
            ' these three columns in this order: IDHerkunft, IDVerfahren, IDTeilarbeit.
            Dim ID(2) As Object
            ID(0) = ugrTA.ActiveRow.Cells("IDHerkunft").Value
            ID(1) = ugrTA.ActiveRow.Cells("IDVerfahren").Value
            ID(2) = ugrTA.ActiveRow.Cells("IDTeilarbeit").Value
            RowTA = dsStamm.Tables("Vor6Teilarbeit").Rows.Find(ID)
            ' A missing row ends the method without a message, so the form keeps showing the
            ' previous sub-task.
            If RowTA Is Nothing Then Exit Sub

            ' intTA and intArbID are form fields, so later code sees this row's IDs. CInt of a
            ' DBNull value throws and ends up in the Catch.
            intTA = CInt(RowTA("IDTeilarbeit"))
            lblArbID.Text = CStr(intTA)
            intArbID = CInt(RowTA("TeilarbeitArtID"))
            ucbTA.Value = intArbID
            ucbEinsatz.Value = RowTA("EinsatzID")
            ucbLohnform.Value = RowTA("LohnformID")

            nudFLAnt.Value = RowTA("Flaechenanteil_pz")
            ucbBegr.Value = RowTA("BegrenzungsartID")
            ' Begrenzung has two meanings. For limit type 3 it is an integer ID for ucbHKSB; for
            ' any other type it is a decimal diameter for nudBHD. For example, type 3 with 2
            ' selects entry 2, and type 1 with 35.5 puts 35.5 into nudBHD.
            If CInt(ucbBegr.Value) = 3 Then
                ucbHKSB.Value = CInt(RowTA("Begrenzung"))
            Else
                nudBHD.Value = CDec(RowTA("Begrenzung"))
            End If
            uneESTSeilGSach.Value = RowTA("ESTSeilGfaktMS_CtMin")
            ucbBauB.Value = RowTA("BaID")

            ' grpEST is visible or hidden at this point because setting the work type and wage
            ' form above already ran their handlers.
            If grpEST.Visible Then
                uneESTWZGFakt.Value = RowTA("ESTSeilZeitWerkzeug_EURh")
                uneESTMSSatz.Value = RowTA("ZeitESTMSSatz_EURh")
            Else
                uneWZGFakt.Value = RowTA("ESTSeilZeitWerkzeug_EURh")
                uneMSSatz.Value = RowTA("ZeitESTMSSatz_EURh")
            End If

            If grpSachMot.Visible Then
                ucbZTMietsatz.Value = RowTA("SeilZeitMietsatz_EURMAS")
            Else
                uneMietsatz.Value = RowTA("SeilZeitMietsatz_EURMAS")
            End If

            uneESTSeilG.Value = RowTA("ESTSeilGfaktArbeiter_CtMin")

            ' Three wage cases are tried in order: piece wage, then EST, then time wage. Only the
            ' time wage path rounds with CInt, and VB rounds halves to even, so 14.5 becomes 14
            ' and 15.5 becomes 16.
            If grpStckLohn.Visible Then
                nudStLNK.Value = RowTA("LNK_pz")
            ElseIf grpEST.Visible Then
                ucbLohnEST.Text = CStr(RowTA("ZeitESTLohn_EURh"))
                nudESTLNKPZ.Value = RowTA("LNK_pz")
            Else
                ucbLohn.Value = CInt(RowTA("ZeitESTLohn_EURh"))
                nudLNKPZ.Value = RowTA("LNK_pz")
            End If

            uneGarantieLohn.Value = RowTA("ESTSeilGarantieLohn_EURh")
            uneVerdienstGr.Value = RowTA("ESTSeilVerdienstGrenze_EURh")
            uneSockel.Value = RowTA("ESTSockellohn_EURh")
            nudZeitgrad.Value = RowTA("ESTSeilZeitgrad_pz")
            uneZuAbA.Value = RowTA("ESTZuschlagA_pz")
            nudStammhp.Value = RowTA("ESTZuschlagSth_pz")
            nudVorliefentfIL.Value = RowTA("ESTVorliefEntfIL_m")
            nudVorliefentfIS.Value = RowTA("ESTVorliefEntfIS_m")
            nudStossl.Value = RowTA("ESTStosslaengeIS_m")
            ' CBool of a DBNull value throws, so every control below it stays unfilled.
            cbHandentr.Checked = CBool(RowTA("ESTEntrindetManuell"))
            ucbHeKlasse.Value = RowTA("ESTEntrindAbKlasseID")
            nudImSaft.Value = RowTA("ESTEntrindimSaft_pz")
            nudaSaft.Value = RowTA("ESTEntrindausserSaft_pz")
            nudnach.Value = RowTA("ESTEntrindnachtraeglich_pz")
            nudUZ.Value = RowTA("UnternehmerZu_pz")

            If grpDuV.Visible Then
                nudStGrp.Value = RowTA("Rotte")
            Else
                nudGruppe.Value = RowTA("Rotte")
            End If

            ' The tariffs come before the values they filter or fill in.
            If grpStckLohn.Visible Then
                ucbStMasch.Value = RowTA("ZeitStckMaschineID")
                nudStZuAbschl.Value = RowTA("ZeitStckZuschlag_pz")
            Else
                ucbMasch.Value = RowTA("ZeitStckMaschineID")
                nudLZuAb.Value = RowTA("ZeitStckZuschlag_pz")
            End If
            nudFaktMas.Value = RowTA("ZeitFASproMAS")

            ucbTarif.Value = RowTA("SeilTarifID")
            nudEntf.Value = RowTA("SeilRueckEntf")
            nudSeilKorr.Value = RowTA("SeilKorrFakt")
            ' Only the first enabled control of nud30, nudArb and nudArbp gets the value. If none
            ' is enabled, the value is not shown anywhere.
            If nud30.Enabled Then
                nud30.Value = RowTA("SeilZuschlagAodArb")
            ElseIf nudArb.Enabled Then
                nudArb.Value = RowTA("SeilZuschlagAodArb")
            ElseIf nudArbp.Enabled Then
                nudArbp.Value = RowTA("SeilZuschlagAodArb")
            End If
            If nudMSm.Enabled Then
                nudMSm.Value = RowTA("SeilZuschlagBodMS")
            ElseIf nudMSp.Enabled Then
                nudMSp.Value = RowTA("SeilZuschlagBodMS")
            End If

            ucbStTarif.Value = RowTA("StckTarifID")
            ucbStEh.Value = RowTA("StckEinheitID")
            ucbStLK.Value = RowTA("StckLohnKosten")
            uneStSachkost.Value = RowTA("StckSachkosten")
            nudDauer.Value = RowTA("StckDauer_h")

            ' ucbLZ lists the time tariffs by name; the row holds the tariff number.
            Dim rowZeit() As DataRow = dsStamm.Tables("Def1TarifZeitAusw").Select("IDTarifNr = " & CInt(RowTA("ZeitTarifID")))
            ' With no match, ucbLZ keeps its previous value; with several matches, only the first
            ' one is used.
            If rowZeit.Length > 0 Then ucbLZ.Value = rowZeit(0)("TarifName")
            ucbLEH.Value = RowTA("ZeitEinheitID")
            ucbArbeiter.Value = RowTA("ZeitArbZeit")
            uneMS.Value = RowTA("ZeitMSZeit")
            ucbAnzahl.Value = RowTA("ZeitLeistungMaschine")
            nudSoKo.Value = RowTA("ZeitSonstKosten_EUR")

            ' The VAT fields last: the piece tariff above sets them from its own row.
            If grpUnternehmer.Visible Then
                cbUMwSt.Checked = CBool(RowTA("MwSt"))
                uneMWST.Value = RowTA("MwSt_pz")
            Else
                cbMwSt.Checked = CBool(RowTA("MwSt"))
                ucbStMwSt.Text = CStr(RowTA("MwSt_pz"))
            End If

        Catch a As Exception
            MsgBox(a.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub

End Class
