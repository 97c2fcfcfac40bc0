''' <summary>
''' Declares an empty Friend class, visible only within its assembly, with no members.
''' </summary>
Friend Class GRAVIni

End Class
