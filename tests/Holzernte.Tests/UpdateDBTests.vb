Imports UpdateDBHolzernte8_2

''' <summary>
''' The database update program (003) on a database made from the shipped schema without the 8.2
''' changes.
''' </summary>
Public Class UpdateDBTests

    Private ReadOnly strOrdner As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "update")
    Private ReadOnly strDB As String = Path.Combine(strOrdner, "netHieb.accdb")

    Public Sub New()
        If Directory.Exists(strOrdner) Then Directory.Delete(strOrdner, True)
        Directory.CreateDirectory(Path.Combine(strOrdner, "Default"))
        Sqlite(strDB, ".read db/hieb.sql")
        Dim strAlt As String = "DROP TABLE Version; DROP TABLE zDef_BioKompBA; DROP TABLE zDef_BioKompKoeff; DROP TABLE zDef_StoffgehaltBA; DROP TABLE zDef_StoffgehaltKoeff;" &
            " ALTER TABLE M4Los DROP COLUMN EnergieholzLos; ALTER TABLE Vor4Sortimente DROP COLUMN EnergieholzLos;"
        For Each strTab In {"ResBaHieb", "ResBaKollHieb"}
            For Each strSp In {"BiomasseKomp_kg", "BiomasseStock_kg", "BiomasseStockrinde_kg", "BiomasseStockMitRinde_kg", "BiomasseDerbGesamt_kg", "BiomasseRindeDerbGesamt_kg", "BiomasseDerbGesamtMitRinde_kg", "BiomasseNichtDerbMitRinde_kg", "BiomasseNadeln_kg"}
                strAlt &= " ALTER TABLE " & strTab & " DROP COLUMN " & strSp & ";"
            Next
        Next
        For Each strSp In {"Vol_VfmoR_oA", "Vol_VfmmR_oA", "Gewicht_tatro_oA", "Biomasse_mR_kg", "Biomasse_oR_kg"}
            strAlt &= " ALTER TABLE ResSorterloes DROP COLUMN " & strSp & ";"
        Next
        Sqlite(strDB, strAlt)
    End Sub

    Private Function Starten(ByVal strPfad As String, ByVal blnSicherung As Boolean) As Form
        Dim frm As New Form1
        frm.Show()
        Teil(frm, "tbPfadNameHiebDB").Text = strPfad
        Teil(frm, "tbStandardpfad").Text = strOrdner
        Teil(frm, "cbxUmfangDB").Checked = True
        Teil(frm, "cbxBackupDB").Checked = blnSicherung
        Teil(frm, "butStart").PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub UpdateAuf82()
        ' The program folder as its start lays it out, with the work database that the update copies.
        DatenbankenNeu()
        Using m As New Meldungen
            Starten(strDB, True).Close()
            Assert.Empty(m.Texte)
            Assert.Equal(Sqlite(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "netWORK.accdb"), ".dump"), Sqlite(Path.Combine(strOrdner, "Default", "netWORK.accdb"), ".dump"))
            Assert.Single(Directory.GetFiles(strOrdner, "netHieb_*_Sicherung.accdb"))
            Assert.Equal("8.2.0.0", Sqlite(strDB, "SELECT Version FROM Version"))
            Assert.True(CInt(Sqlite(strDB, "SELECT count(*) FROM zDef_BioKompBA")) > 0)
            Assert.True(CInt(Sqlite(strDB, "SELECT count(*) FROM zDef_StoffgehaltKoeff")) > 0)
            Assert.Contains("EnergieholzLos", Sqlite(strDB, "SELECT name FROM pragma_table_info('M4Los')"))
            Assert.Contains("BiomasseNadeln_kg", Sqlite(strDB, "SELECT name FROM pragma_table_info('ResBaKollHieb')"))
            Assert.Contains("Biomasse_oR_kg", Sqlite(strDB, "SELECT name FROM pragma_table_info('ResSorterloes')"))

            ' A second run (no second backup in the same minute) finds 8.2 and changes nothing.
            Dim strVorher As String = Sqlite(strDB, ".dump")
            Dim frm As Form = Starten(strDB, False)
            Assert.Contains("Datenbank ist auf dem aktuellen Stand.", Teil(frm, "tbStatus").Text)
            frm.Close()
            Assert.Equal(strVorher, Sqlite(strDB, ".dump"))
        End Using
    End Sub

    <Fact>
    Public Sub LeererPfadUndGescheiterteSicherungBrechenAb()
        Using m As New Meldungen
            Starten("  ", True).Close()
            Assert.Contains(m.Texte, Function(t) t.Contains("Keine Datenbank angegeben."))
            ' A backup that fails stops the update before the database is opened.
            Dim frm As Form = Starten(Path.Combine(strOrdner, "fehlt.accdb"), True)
            Assert.DoesNotContain("Datenbankverbindung", Teil(frm, "tbStatus").Text)
            frm.Close()
            Assert.Contains(m.Texte, Function(t) t.Contains("Hinweis zur Selbsthilfe"))
            Assert.Empty(Directory.GetFiles(strOrdner, "*_Sicherung.accdb"))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateOhneDatenbankzugriffOderProgrammsicherungAendertNichts()
        Using m As New Meldungen
            ' The path that the folder check puts in for a database it did not find, with the
            ' database backup turned off: the click ends with the status, the program keeps running.
            Dim frm As Form = Starten("   ???   \netHieb.accdb", False)
            Assert.Contains("Kein Zugriff auf Tabelle Version.", Teil(frm, "tbStatus").Text)
            Assert.EndsWith("Update beendet.", Teil(frm, "tbStatus").Text)
            frm.Close()
            Assert.Empty(m.Texte)

            ' A program backup that fails stops the update: neither the database nor the program
            ' folder is changed.
            Directory.CreateDirectory(Path.Combine(strOrdner, "App"))
            Dim strVorher As String = Sqlite(strDB, ".dump")
            frm = New Form1
            frm.Show()
            Teil(frm, "tbPfadNameHiebDB").Text = strDB
            Teil(frm, "tbStandardpfad").Text = strOrdner
            Teil(frm, "cbxBackupDB").Checked = False
            Teil(frm, "cbxUmfangProg").Checked = True
            Teil(frm, "cbxBackupEXE").Checked = True
            Teil(frm, "tbExePfad").Text = Path.Combine(strOrdner, "App", "Holzernte.exe")
            Teil(frm, "butStart").PerformClick()
            frm.Close()
            Assert.Contains(m.Texte, Function(t) t.Contains("Hinweis zur Selbsthilfe"))
            Assert.Equal(strVorher, Sqlite(strDB, ".dump"))
            Assert.Empty(Directory.GetFiles(Path.Combine(strOrdner, "App")))
        End Using
    End Sub

End Class
