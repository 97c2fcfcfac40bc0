''' <summary>
''' Checks that the build id is read from the requested branch of steamcmd output.
''' </summary>
Public Class SteamUpdateTests
    <Fact>
    Public Sub BuildIdIsReadFromTheNamedBranch()
        ' Two branches with different ids show which one the parser picked.
        Dim output As String = """branches""" & vbLf & "{" & vbLf & """public""" & vbLf & "{" & vbLf & """buildid""" & vbTab & """100""" & vbLf & "}" & vbLf & """beta""" & vbLf & "{" & vbLf & """buildid""" & vbTab & """200""" & vbLf & "}"
        Assert.Equal("200", GetBuildIDFromSteamCMDOutput(output, "beta"))
        ' With no branch given, the public branch's id is returned.
        Assert.Equal("100", GetBuildIDFromSteamCMDOutput(output))
    End Sub
End Class
