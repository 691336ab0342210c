''' <summary>
''' Checks the profile-string calls against temp files written with LF line ends. Reading matches
''' section and key names ignoring case, trims spaces around values, accepts an integer section and
''' falls back to the default for a missing section, key or file. Writing replaces values in place,
''' keeps comment and blank lines, inserts new keys before a section's trailing blank line, appends
''' new sections and creates a missing file.
''' </summary>
Public Class IniFileTests

    Private Shared Function TempIni(ByVal text As String) As String
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, text.Replace("|", vbLf))
        Return path
    End Function

    <Fact>
    Public Sub ReadMatchesNamesIgnoringCaseAndFallsBackToTheDefault()
        Dim path As String = TempIni("[SONIC]|LEN = 20.0 |[1]|name=Home|")
        Assert.Equal("20.0", ReadIni(path, "Sonic", "len", "x"))
        Assert.Equal("Home", ReadIni(path, 1, "NAME", "x"))
        Assert.Equal("x", ReadIni(path, "HADS", "LEN", "x"))
        Assert.Equal("x", ReadIni(path, "SONIC", "MIN", "x"))
        Assert.Equal("x", ReadIni(path & ".missing", "SONIC", "LEN", "x"))
    End Sub

    <Fact>
    Public Sub WriteReplacesInPlaceAndAddsMissingKeysAndSections()
        Dim path As String = TempIni("; kept|[SONIC]|LEN=20.0||[HADS]|MIN=50|")
        writeIni(path, "Sonic", "len", 35)
        writeIni(path, "SONIC", "NEW", "a")
        writeIni(path, 2, "X", "12.5")
        Assert.Equal({"; kept", "[SONIC]", "LEN=35", "NEW=a", "", "[HADS]", "MIN=50", "[2]", "X=12.5"}, IO.File.ReadAllLines(path))
        IO.File.Delete(path)
        writeIni(path, "HADS", "FIRE", 0)
        Assert.Equal({"[HADS]", "FIRE=0"}, IO.File.ReadAllLines(path))
    End Sub

End Class
