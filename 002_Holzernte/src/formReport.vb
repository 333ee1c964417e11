' Shows harvest reports in a maximized report viewer for either one harvest (HiebId) or a series
' (IdSerie), depending on FlagSerie. The caller must set ReportTyp, FlagSerie, IdSerie and HiebId
' before the form loads, because Load and SetRadioButton read them. Load enables the option
' buttons that fit the report type and clears the error and hint lists. It then checks a starting
' option, whose CheckedChanged handler builds the report. The two lists are cleared again when the
' form closes.
Partial Public Class formReport
  Public Const constLosNrEnergieholzGrenze As Short = -4  'Alle, die kleiner gleich -4 sind, sind Energiehölzer

  ''' <summary>
  ''' Holds an enuReportTyp value, which ReportTyp exposes as an Integer.
  ''' </summary>
  Private strReportTyp As enuReportTyp
  Private blnFlagSerie As Boolean
  Private intIdSerie As Integer
  Private intHiebID As Integer

  Private intSortentafelID As Integer

  Public Property ReportTyp As Integer
    Get
      Return strReportTyp
    End Get
    Set(value As Integer)
      ' CType performs no range check, so an Integer that matches no enum member is kept and then
      ' matches no Case in Load.
      strReportTyp = CType(value, enuReportTyp)
    End Set
  End Property

  Public Property FlagSerie As Boolean
    Get
      Return blnFlagSerie
    End Get
    Set(value As Boolean)
      blnFlagSerie = value
    End Set
  End Property

  Public Property IdSerie As Integer
    Get
      Return intIdSerie
    End Get
    Set(value As Integer)
      intIdSerie = value
    End Set
  End Property

  Public Property HiebId As Integer
    Get
      Return intHiebID
    End Get
    Set(value As Integer)
      intHiebID = value
    End Set
  End Property

  Public Property IDSortentafel As Integer
    Get
      Return intSortentafelID
    End Get
    Set(value As Integer)
      intSortentafelID = value
    End Set
  End Property

  Private Sub formReport_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
    ' Runs each time this form loses focus, not only when it closes.
    form1HE.ReportingToolStripMenuItem.Enabled = True
  End Sub

  Private Sub formReport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
    serieErrorListen.LoescheFehlerliste()
    serieErrorListen.LoescheHinweisliste()
  End Sub
  Private Sub formReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Try
      Me.WindowState = FormWindowState.Maximized
      SetRadioButton(ReportTyp)
      serieErrorListen.LoescheFehlerliste()
      serieErrorListen.LoescheHinweisliste()
      ' Only some types select a starting option. For example, type 3 outside a series checks
      ' nothing, so only the refresh runs. Setting Checked to True raises CheckedChanged only if
      ' the button was unchecked before.
      If FlagSerie = False Then
        Select Case ReportTyp
          Case enuReportTyp.enuReportTyp1Sortenbericht
            optSorten.Checked = True
          Case enuReportTyp.enuReportTyp3Kurzholzbericht
        End Select
        ReportViewer1.RefreshReport()
      Else
        Select Case ReportTyp
          Case enuReportTyp.enuReportTyp2Sorten_Klasse
            optSorten.Checked = True
          Case enuReportTyp.enuReportTyp4Sortentafel
            optSortentafel.Checked = True
        End Select
      End If
    Catch ex As Exception
      ' ex.TargetSite and ex.StackTrace are dereferenced with no check while the message is being
      ' built.
      Dim strMeldung As String = Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
                  " Meldung: " + ex.Message & vbNewLine & _
                  " Quelle:" & vbTab + ex.Source & vbNewLine & _
                  " Methode:" & vbTab + ex.TargetSite.ToString & vbNewLine & _
                  " Stack:" & vbNewLine & _
                  " Fehler" & ex.StackTrace.ToString
      MsgBox(strMeldung)
      ProtokollEintragSchreiben(strMeldung)
    End Try
  End Sub
  Public Sub SetRadioButton(ByVal intReportTyp As Integer)
    ' The Sortentafel type enables only optSortentafel and optDeckungsbeitrag. Every other type
    ' enables the remaining options instead.
    optSortentafel.Enabled = (intReportTyp = enuReportTyp.enuReportTyp4Sortentafel)
    optDeckungsbeitrag.Enabled = (intReportTyp = enuReportTyp.enuReportTyp4Sortentafel)

    optSorten.Enabled = (intReportTyp <> enuReportTyp.enuReportTyp4Sortentafel)
    optSortenErloes.Enabled = (intReportTyp <> enuReportTyp.enuReportTyp4Sortentafel)
    optErntekostenfreierErloes.Enabled = (intReportTyp <> enuReportTyp.enuReportTyp4Sortentafel)
    optStockvolumen.Enabled = (intReportTyp <> enuReportTyp.enuReportTyp4Sortentafel)
    optEingangswerte.Enabled = (intReportTyp <> enuReportTyp.enuReportTyp4Sortentafel)
    optFreierErloesSortenKlasse.Enabled = (intReportTyp <> enuReportTyp.enuReportTyp4Sortentafel)
    optFreierErloesSortenKlasse.Enabled = (intReportTyp <> enuReportTyp.enuReportTyp4Sortentafel)
    optKostenArbeitsVolumen.Enabled = (intReportTyp <> enuReportTyp.enuReportTyp4Sortentafel)
    Dim flagHiebHatOptimierung As Boolean = (intReportTyp <> enuReportTyp.enuReportTyp4Sortentafel)
    ' And does not short-circuit, so this database query runs even when the other two conditions
    ' are already False.
    Dim datenLesen As Boolean = clsDB.IstHiebMitOptimierungZopfpreis(HiebId)
    Dim keineSerie As Boolean = (FlagSerie = False)
    ' For example, a non-Sortentafel harvest with an optimization price, outside a series, gives
    ' True And True And True, which enables the option.
    optOptimierung.Enabled = (flagHiebHatOptimierung And datenLesen And keineSerie)
    optStoffgehalt.Enabled = flagDBVersion82andHigher
  End Sub
  Private Sub optSorten_CheckedChanged(sender As Object, e As EventArgs) Handles optSorten.CheckedChanged
    Try
      ' CheckedChanged also fires when the button is unchecked, so the report is rebuilt only when
      ' it becomes checked.
      If optSorten.Checked Then
        LoadReportByClient()
        ' The viewer is cleared before the data source is filled, so the old report is not shown
        ' with the new data.
        ReportViewer1.Clear()
        If Not FlagSerie Then
          ReportSorten(HiebId)
        Else
          ReportSortenSerie(IdSerie)
        End If
        ReportViewer1.RefreshReport()
      End If
    Catch ex As Exception
      Dim strMeldung As String = Now.ToLongTimeString & " - Fehler !" & vbNewLine & _
                   " Meldung: " + ex.Message & vbNewLine & _
                   " Quelle:" & vbTab + ex.Source & vbNewLine & _
                   " Methode:" & vbTab + ex.TargetSite.ToString & vbNewLine & _
                   " Stack:" & vbNewLine & _
                   " Fehler" & ex.StackTrace.ToString
      MsgBox(strMeldung)
      ProtokollEintragSchreiben(strMeldung)
    End Try
  End Sub

End Class
