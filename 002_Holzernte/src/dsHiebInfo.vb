''' <summary>
''' Declares a class visible only within its assembly, with no members or behavior.
''' </summary>
Friend Class dsHiebInfo

End Class
