Partial Class dsSortenSerie
    Partial Class tblSortenSerieDataTable

    End Class

End Class
