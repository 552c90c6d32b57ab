Imports System.IO
Imports Gold_EasyStart.workIni
Imports Xunit

Public Class IniReaderTests

    ''' <summary>Missing file and key, case-blind names, replace in place, delete key and section, non-number, UTF-8.</summary>
    <Fact>
    Public Sub Pravidla()
        Dim soubor As String = Path.Combine(Path.GetTempPath(), "ges-pravidla.ini")
        ' Removing any earlier file makes the first reads go through the missing-file path: an
        ' empty string, the given default text and the given default number.
        File.Delete(soubor)
        Dim ini As New IniReader(soubor)
        Assert.Equal("", ini.ReadString("Sekce", "klíč"))
        Assert.Equal("výchozí", ini.ReadString("Sekce", "klíč", "výchozí"))
        Assert.Equal(7, ini.ReadInteger("Sekce", "klíč", 7))
        ini.Write("Příliš žluťoučký", "Path", "c:\hry")
        ini.Write("Druhá", "Score", 3)
        ini.Write("Druhá", "Jiný", True)
        ' Differs from the first write only in case, so it replaces that line in place; the
        ' expected file keeps the section header as first written but takes this call's key
        ' spelling.
        ini.Write("příliš ŽLUŤOUČKÝ", "path", "d:\hry")
        Assert.Equal({"[Příliš žluťoučký]", "path=d:\hry", "[Druhá]", "Score=3", "Jiný=True"}, File.ReadAllLines(soubor, Text.Encoding.UTF8))
        Assert.Equal(3, ini.ReadInteger("DRUHÁ", "score", 0))
        ini.Write("Druhá", "Score", "deset")
        ' A value that is not a number reads as the default.
        Assert.Equal(0, ini.ReadInteger("Druhá", "Score", 0))
        ini.DeleteKey("druhá", "SCORE")
        ini.DeleteKey("Žádná", "Score")
        ini.DeleteSection("PŘÍLIŠ žluťoučký")
        Assert.Equal({"[Druhá]", "Jiný=True"}, File.ReadAllLines(soubor))
        File.Delete(soubor)
    End Sub

End Class
