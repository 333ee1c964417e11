Imports System.Data.OleDb

Partial Public Class clsDB

    ''' <summary>
    ''' Modelldefinition (ohne Loseinteilung): legt je Baumart-Kollektiv des Hiebes die fehlenden
    ''' Restlose an, -1 Restholz, -2 Zopfholz, -3 X-Holz und bei Energieholznutzung -4 Energieholz;
    ''' ohne Energieholznutzung werden die Lose unter -3 gelöscht.
    ''' </summary>
    Public Shared Sub InsertLosNegativModell(ByVal HiebID As Integer, ByVal blnEnergieholz As Boolean)
        Dim arlLose As New ArrayList From {New Object() {-1, "Restholz", 1}, New Object() {-2, "Zopfholz", 1}, New Object() {-3, "X-Holz", 1}}
        If blnEnergieholz Then
            arlLose.Add(New Object() {-4, "Energieholz", 5})
        Else
            DeleteM4LosNegativ(HiebID)
        End If
        For Each Los As Object() In arlLose
            FnBefehl(clsGlobal.cnnDbHieb, "INSERT INTO M4Los (IDHieb, IDBa, IDKollektiv, IDLosNr, Sortiment, HKSSorteID, EinheitMengeID, Prioritaet, Energieholzlos)" &
                " SELECT IDHieb, IDBa, IDKollektiv, ?, ?, ?, 1, 0, " & If(CInt(Los(0)) = -4, intTrue, intFalse) & " FROM M2BaKollInfo WHERE IDHieb = ?" &
                " AND NOT EXISTS (SELECT * FROM M4Los WHERE M4Los.IDHieb = M2BaKollInfo.IDHieb AND M4Los.IDBa = M2BaKollInfo.IDBa" &
                " AND M4Los.IDKollektiv = M2BaKollInfo.IDKollektiv AND M4Los.IDLosNr = ?)", Los(0), Los(1), Los(2), HiebID, Los(0)).ExecuteNonQuery()
        Next
    End Sub

End Class
