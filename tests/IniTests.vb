''' <summary>
''' Checks the INI reader and writer against files in a random temporary folder that does not exist
''' before the first test creates it. Reading expects the default for a missing file, section or
''' key, case-blind names and spaces trimmed around "=". Writing expects missing folders to be made
''' and a rewritten key to keep its place.
''' </summary>
Public Class IniTests

    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    <Fact>
    Public Sub AMissingFileSectionOrKeyGivesTheDefault()
        Dim file As String = Path.Combine(folder, "a.ini")
        ' The folder has not been created yet, so this reads a file that does not exist.
        Assert.Equal("def", clsINI.INI_LEGGI(file, "GENERAL", "LANGUAGE", "def"))
        Directory.CreateDirectory(folder)
        IO.File.WriteAllLines(file, {"[GENERAL]", "LANGUAGE = it", "[OTHER]", "KEY=1"})
        Assert.Equal("it", clsINI.INI_LEGGI(file, "general", "language", "def"))
        Assert.Equal("def", clsINI.INI_LEGGI(file, "MISSING", "LANGUAGE", "def"))
        Assert.Equal("def", clsINI.INI_LEGGI(file, "GENERAL", "KEY", "def"))
    End Sub

    <Fact>
    Public Sub AWriteReplacesOneKeyAndKeepsTheOthers()
        Dim file As String = Path.Combine(folder, "sub", "b.ini")
        clsINI.INI_SCRIVI(file, "GENERAL", "LANGUAGE", "en")
        clsINI.INI_SCRIVI(file, "GENERAL", "UPDATE", "x.xml")
        clsINI.INI_SCRIVI(file, "HELP-en", "1", "connect")
        ' The names differ from the first write only in case, so the expected file has this line
        ' in place of LANGUAGE=en, spelled as written now, under the first header.
        clsINI.INI_SCRIVI(file, "general", "language", "it")
        Assert.Equal({"[GENERAL]", "language=it", "UPDATE=x.xml", "[HELP-en]", "1=connect"}, IO.File.ReadAllLines(file))
    End Sub

End Class
