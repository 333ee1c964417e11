' Resets the form's input controls to fixed starting values, for example before a new entry is
' typed in. The one method, clearTA, reads the class fields intTA, intArbID and intEinsatz and
' sets every other listed control to a constant.
Partial Public Class formVork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are set one after another in a single Try, so an exception stops the reset there
    ''' and the later controls keep their old values.
    ''' </summary>
    Private Sub clearTA()
        Try
            ' CStr turns the number into label text.
            lblArbID.Text = CStr(intTA)
            ucbTA.Value = intArbID
            ucbEinsatz.Value = intEinsatz
            ' This numeric control starts at 100 rather than 0.
            nudFLAnt.Value = 100
            ucbBegr.Value = 0
            nudBHD.Value = 0
            ucbHKSB.Value = 0
            uneESTSeilGSach.Value = 0
            ' This combo starts at -3, not 0 like most others.
            ucbBauB.Value = -3
            uneMSSatz.Value = 0
            uneESTMSSatz.Value = 0
            uneWZGFakt.Value = 0
            uneESTWZGFakt.Value = 0
            uneMietsatz.Value = 0
            ucbZTMietsatz.Value = 0
            uneESTSeilG.Value = 0
            ucbLohn.Value = 1
            ucbLohnEST.Value = 1
            nudLNKPZ.Value = 0
            nudStLNK.Value = 0
            nudESTLNKPZ.Value = 0
            uneGarantieLohn.Value = 0
            uneVerdienstGr.Value = 0
            uneSockel.Value = 0
            nudZeitgrad.Value = 0
            uneZuAbA.Value = 0
            nudStammhp.Value = 0
            nudVorliefentfIL.Value = 0
            nudVorliefentfIS.Value = 0
            nudStossl.Value = 0
            ' Checked is Boolean, so clsDB.intFalse is converted implicitly.
            cbHandentr.Checked = clsDB.intFalse
            ucbHeKlasse.Value = 0
            nudImSaft.Value = 0
            nudaSaft.Value = 0
            nudnach.Value = 0
            nudUZ.Value = 0
            uneMWST.Value = 0
            cbUMwSt.Checked = clsDB.intFalse
            ' The field and its label are hidden to match cbUMwSt starting unchecked.
            uneMWST.Visible = False
            lblMwst.Visible = False
            nudGruppe.Value = 0
            nudStGrp.Value = 0
            ucbMasch.Value = 0
            ucbStMasch.Value = 0
            nudFaktMas.Value = 1
            lblBezug.Text = "0"
            lblStBezText.Text = "0"
            nudLZuAb.Value = 1
            nudStZuAbschl.Value = 0
            ucbTarif.Value = 0
            nudEntf.Value = 0
            nudSeilKorr.Value = 0
            nud30.Value = 0
            nudArb.Value = 0
            nudArbp.Value = 0
            nudMSm.Value = 0
            nudMSp.Value = 0
            ucbStTarif.Value = 0
            ucbStEh.Value = 0
            ucbStLK.Value = 0
            uneStSachkost.Value = 0
            ucbStMwSt.Value = 0
            ' Value and Text are both set, so the box also shows "0".
            ucbStMwSt.Text = "0"
            cbMwSt.Checked = clsDB.intFalse
            nudDauer.Value = 0
            ucbLZ.Value = 0
            ucbLEH.Value = 0
            ucbArbeiter.Value = 0
            uneMS.Value = 0
            ucbAnzahl.Value = 0
            nudSoKo.Value = 0
        Catch ex As Exception
            ' Only the message is shown, and the reset is not retried.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
