Partial Class dsDeckungsbeitrag

End Class
