''' <summary>
''' Lays out the test folder as the program folder: both databases made anew from the shipped
''' SQL, then the start-up state set as the main window sets it.
''' </summary>
Public Module Programm

    Public Sub DatenbankenNeu()
        Dim strOrdner As String = AppDomain.CurrentDomain.BaseDirectory
        Environment.CurrentDirectory = strOrdner
        For Each cnn In {clsDB.DBConnection1, clsDB.DBConnection2, clsDB.DBConnection3, clsDB.DBConnection4, clsDB.UserDBConnection1}
            If cnn IsNot Nothing Then cnn.Close()
        Next
        ' A connection that a left-open reader keeps alive keeps its write-ahead log too; the new
        ' file must not take over that log.
        For Each strDatei In {"netHIEB.accdb", "netWORK.accdb", Path.Combine("Default", "netWORK.accdb")}
            For Each strEnde In {"", "-wal", "-shm"}
                File.Delete(Path.Combine(strOrdner, strDatei & strEnde))
            Next
        Next
        Dim p As Process = Process.Start(New ProcessStartInfo("sh", "db/makedb.sh .") With {.UseShellExecute = False, .WorkingDirectory = strOrdner})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
        clsDB.Programmstart()
    End Sub

End Module
