Imports System.Text.RegularExpressions
Imports RG.KelimeKelimeKuranMeali

''' <summary>
''' The rules that reading rests on: text to page, references, node texts, search folding, the
''' settings file and the word table.
''' </summary>
Public Class RuleTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test gets its own copied data folder and
    ''' Commander file paths; these tests touch no form, so they skip OnUi.
    ''' </summary>
    Public Sub New()
        NewDataFolder()
    End Sub

    ''' <summary>
    ''' Worked case: two and four CRLFs between text alike become &lt;br&gt;&lt;br&gt;, while CRLFs
    ''' right after a closing heading tag vanish. With True, &lt;&lt;&lt;112-3&gt;&gt;&gt; becomes
    ''' one entry headed 112/İhlâs-3 and the text before it ends its paragraph.
    ''' </summary>
    <Fact>
    Public Sub BlankLinesHeadingsAndReferencesBecomePageText()
        Dim crlf As String = vbCrLf
        Assert.Equal("", Commander.ChangeMyStringToMyArray(Nothing))
        Assert.Equal("<h3>Baş</h3>a<br><br>b<br><br>c", Commander.ChangeMyStringToMyArray("<h3>Baş</h3>" & crlf & crlf & "a" & crlf & crlf & crlf & crlf & "b" & crlf & crlf & "c"))
        Dim page As String = Commander.ChangeMyStringToMyArray("x" & crlf & crlf & "<<<112-3>>>" & crlf & crlf & "y", True)
        Assert.Equal(1, Regex.Matches(page, "112/İhlâs-3: ").Count)
        Assert.Contains("x</p>" & crlf & "<p align=justify>", page)
        ' The blank line after a reference stays a plain line break.
        Assert.EndsWith(Environment.NewLine & crlf & "y" & Environment.NewLine, page)
    End Sub

    ''' <summary>
    ''' Entries split on semicolons: empty ones are skipped, 112-2~3 expands to ayets 2 and 3, a
    ''' reversed range such as 1-7~6 and a bare sura number add nothing, and a non-numeric sura
    ''' throws InvalidCastException. False gives a fragment, True a whole page headed Ayet listesi.
    ''' </summary>
    <Fact>
    Public Sub AyetListsTakeRangesAndSkipWhatIsNotAnEntry()
        Dim fragment As String = Commander.RetunMyArray(";;112-2~3;1-7~6;112", False, "-")
        Assert.Equal({"112/İhlâs-2", "112/İhlâs-3"}, Regex.Matches(fragment, "<i>([^<]+): </i>").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToArray())
        Assert.DoesNotContain("<html>", fragment)
        Dim page As String = Commander.RetunMyArray(";112-4", True, "-")
        Assert.Contains("<p class=helmet>Ayet listesi</p>", page)
        Assert.EndsWith("</html>" & Environment.NewLine, page)
        Assert.Throws(Of InvalidCastException)(Function() Commander.RetunMyArray(";a-1", False, "-"))
    End Sub

    ''' <summary>
    ''' The node text picks the page: n/Name opens a sura, n/Name-a an ayet, Name (nnn) is the
    ''' alphabetical sura form, and YARDIM gives help row 0; tab 4 with a sura text yields an empty
    ''' string.
    ''' </summary>
    <Fact>
    Public Sub NodeTextsOpenTheirSuraAyetOrHelpPage()
        Assert.Contains("<p class=helmet>Âl-i İmrân</p>", Commander.BringMySureOrAyet("3/Âl-i İmrân"))
        Assert.Contains("<p class=helmet>3/Âl-i İmrân-5</p>", Commander.BringMySureOrAyet("3/Âl-i İmrân-5"))
        Assert.Contains("<p class=helmet>Bakara</p>", Commander.BringMySureOrAyet("Bakara (002)"))
        Assert.Equal(Commander.RenderOneHelpRow(0), Commander.BringMySureOrAyet("YARDIM"))
        Assert.Equal("", Commander.BringMyHTML(4, "1/Fâtiha"))
    End Sub

    ''' <summary>
    ''' Folding lowercases, maps Turkish letters to plain ones and drops apostrophes, e.g. ŞÜKÜR
    ''' Allah'ın becomes sukur allahin. With the default third argument the page has no highlight;
    ''' passing False gives a highlighted fragment without &lt;/html&gt;.
    ''' </summary>
    <Fact>
    Public Sub SearchFoldsTurkishLettersAndApostrophesAndHighlightsOnlyExactHits()
        Assert.Equal("sukur allahin", Commander.myReplacer("ŞÜKÜR Allah'ın"))
        Dim page As String = Commander.SearchQ("Rahîm", True)
        Assert.Contains("Toplam 2 ayet bulundu.", page)
        Assert.DoesNotContain("BlueFind", page)
        Assert.Contains("Toplam 1 ayet bulundu.", Commander.SearchQ("Allah'ın", True))
        Dim plain As String = Commander.SearchQ("Rahîm", True, False)
        Assert.Contains("Toplam 2 ayet bulundu.", plain)
        Assert.Contains("<SPAN class=""BlueFind""><b>Rahîm</b></SPAN>", plain)
        Assert.DoesNotContain("</html>", plain)
    End Sub

    ''' <summary>
    ''' Worked case: FrxSS 6 and FrxSS x both read as 8. Saving size 24 writes 28pt into the CSS yet
    ''' leaves FrxSS 6 in the file, and FrxDark 2 likewise survives SaveMyDarkness, while -1 is
    ''' replaced and reads back as 1. Size 8 fills the template with 8, 12 and 16.
    ''' </summary>
    <Fact>
    Public Sub SettingsKeepWhatTheReplacementRulesDoNotMatch()
        Dim rss As String = File.ReadAllText(Commander.FileRSS)
        File.WriteAllText(Commander.FileRSS, rss.Replace("<FrxSS>16</FrxSS>", "<FrxSS>6</FrxSS>"))
        Assert.Equal(8, Commander.GetMyFontSize())
        Commander.SaveMyFontStyles(24)
        Assert.Contains("<FrxSS>6</FrxSS>", File.ReadAllText(Commander.FileRSS))
        Assert.Contains("font-size: 28pt", File.ReadAllText(Commander.FileCSS))
        File.WriteAllText(Commander.FileRSS, File.ReadAllText(Commander.FileRSS).Replace("<FrxDark>0</FrxDark>", "<FrxDark>2</FrxDark>"))
        Commander.SaveMyDarkness(1)
        Assert.Contains("<FrxDark>2</FrxDark>", File.ReadAllText(Commander.FileRSS))
        Assert.Contains("font-size: 12pt", File.ReadAllText(Commander.FileCSS))
        File.WriteAllText(Commander.FileRSS, rss.Replace("<FrxSS>16</FrxSS>", "<FrxSS>x</FrxSS>").Replace("<FrxDark>0</FrxDark>", "<FrxDark>-1</FrxDark>"))
        Assert.Equal(8, Commander.GetMyFontSize())
        Commander.SaveMyDarkness(1)
        Assert.Equal(1, Commander.GetMyDarkness())
        Assert.Equal(Commander.GetMYStr("MyStyles_1").Replace("%size1%", "8").Replace("%size2%", "12").Replace("%size3%", "16"), File.ReadAllText(Commander.FileCSS))
    End Sub

    ''' <summary>
    ''' Sura 1 ayet 1 has four words; the regex captures each row number and its optional class,
    ''' showing odd rows carry class=medium. Sura 2 ayet 1 writes nothing at all.
    ''' </summary>
    <Fact>
    Public Sub WordTableHasANumberedRowPerWordWithAlternatingShade()
        Dim table As New StringWriter
        Sozluk.AyetinTumMKelimeleriHTMLTable(table, 1, 1)
        Dim rows As String() = Regex.Matches(table.ToString, "<tr valign=top( class=medium)?><td align=right width=5%><b>(\d)\.</b>").Cast(Of Match)().
            Select(Function(m) m.Groups(2).Value & m.Groups(1).Value).ToArray()
        Assert.Equal({"1 class=medium", "2", "3 class=medium", "4"}, rows)
        Assert.Contains("<td width=30%>الله</td><td>: Allah'ın</td>", table.ToString)
        Dim none As New StringWriter
        Sozluk.AyetinTumMKelimeleriHTMLTable(none, 2, 1)
        Assert.Equal("", none.ToString)
    End Sub

End Class
