' Builds the HTML strings for sura, verse, topic, keyword, help and search pages from resource
' strings and XML data files kept under the user's documents folder, and fills the tree views from
' which those pages are chosen. A tree node's label goes into BringMyHTML, which parses it back
' into numbers and hands them to a renderer. Every renderer opens with ReturnHTMLHeader and ends
' with ReturnHTMLCloser on one StringWriter. No XML document is cached, so each call reloads the
' file it needs and file edits show on the next call. A settings XML holds activation data, font
' size and darkness, and saving the last two also rewrites the stylesheet every page links to. Two
' converters run in order: CreateTxtFilesOfKuranMealiCom turns saved web pages into a numbered
' text file, and getWriter turns such text into a resource file.
Imports System.Text
Imports System.Xml
Imports System.IO

Module Commander

  ''' <summary>
  ''' Highest sura number. Every sura loop runs 1 To MaxSureNo, and the "&lt; 115" checks in
  ''' SureAdiNedir and its neighbours accept the same 1–114 span.
  ''' </summary>
  Public Const MaxSureNo As Integer = 114

  ''' <summary>
  ''' UTF-8 for getWriter's read of the text file. CreateTextFile writes with StreamWriter's default
  ''' UTF-8, so the two agree.
  ''' </summary>
  Public trEnc3 As Encoding = Encoding.UTF8
  ''' <summary>
  ''' Code page 1254, used only by CreateTxtFilesOfKuranMealiCom to read the downloaded pages; the
  ''' other readers use UTF-8.
  ''' </summary>
  Public trEnc2 As Encoding = Encoding.GetEncoding(1254)
  ''' <summary>
  ''' Encoding for the XML data files and the settings file. Every reader built with it also passes
  ''' detectEncodingFromByteOrderMarks True, so a byte order mark in the file takes precedence.
  ''' </summary>
  Public trEnc As Encoding = Encoding.UTF8


  ''' <summary>
  ''' All five XML files live in this fixed folder under My Documents. The path ends in a backslash
  ''' so file names can be appended directly.
  ''' </summary>
  Public baseFolderOfFiles As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Dini Programlar\Kelime Kelime Kuran Meali\"
  Public FileFAQ As String = baseFolderOfFiles & "dtSt.xml"
  Public FileSubj As String = baseFolderOfFiles & "dtSbj.xml"
  Public fileMeal As String = baseFolderOfFiles & "dbMeal.xml"
  Public FileRSS As String = baseFolderOfFiles & "dtRSS.xml"
  Public FileKey As String = baseFolderOfFiles & "dtKey.xml"
  ''' <summary>
  ''' Stylesheet that ReturnHTMLHeader links into every page and that SaveMyFontStyles and
  ''' SaveMyDarkness overwrite. It sits under the program folder, not the documents folder.
  ''' </summary>
  Public FileCSS As String = Application.StartupPath & "\imgs\MyStyles.css"

  ''' <summary>
  ''' ResourceManager(Type) looks up the resources named after the given type in that type's
  ''' assembly. NFResources supplies templates and help texts read through GetMYStr. GlResources
  ''' supplies sura titles, verse counts, sort ranks and verse strings. ArabcaResources supplies the
  ''' text AyetGosterRG shows in its arabic-class paragraph.
  ''' </summary>
  Public NFResources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Commander))
  Public GlResources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GlobalResources))
  Public ArabcaResources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Arabca2))


  ''' <summary>
  ''' Writes the writer's whole text to data\&lt;name&gt;.txt under the program folder, replacing
  ''' any existing file. The data folder must already exist or the StreamWriter constructor throws.
  ''' </summary>
  Public Sub CreateTextFile(ByVal sWriter As StringWriter, ByVal lName As String)
    Dim m_WritersL As New StreamWriter(Application.StartupPath & "\data\" & lName & ".txt")
    m_WritersL.Write(sWriter.ToString)
    m_WritersL.Close()
  End Sub


  ''' <summary>
  ''' Looks up sName in NFResources and runs the result through ChangeMyStringToMyArray. Every text
  ''' fetched this way has its blank-line runs turned into &lt;br&gt;&lt;br&gt; and any
  ''' &lt;&lt;&lt;...&gt;&gt;&gt; verse references expanded. A missing key yields "" rather than
  ''' Nothing.
  ''' </summary>
  Public Function GetMYStr(ByRef sName As String, Optional ByVal defaultValue As String = Nothing) As String
    Dim myVal As String = NFResources.GetString(sName)
    Return ChangeMyStringToMyArray(myVal, False)
  End Function


  ''' <summary>
  ''' Turns plain resource or topic text into HTML. Closing heading tags swallow the blank line
  ''' after them, runs of two to four line breaks become one &lt;br&gt;&lt;br&gt;, and each
  ''' &lt;&lt;&lt;refs&gt;&gt;&gt; marker is replaced by the verses it names, rendered by
  ''' RetunMyArray. Every &lt;&lt;&lt; must be followed by a &gt;&gt;&gt; in the same segment,
  ''' because the text after it is read from the second split piece.
  ''' </summary>
  Public Function ChangeMyStringToMyArray(ByVal myString As String, _
                                 Optional ByVal useP As Boolean = False) As String
    If myString Is Nothing Then Return ""
    ' Headings already break the line, so the blank line after a closing h2–h5 tag is dropped
    ' before the break rules below could turn it into extra spacing.
    myString = myString.Replace("</h2>" & vbCrLf & vbCrLf, "</h2>")
    myString = myString.Replace("</h3>" & vbCrLf & vbCrLf, "</h3>")
    myString = myString.Replace("</h4>" & vbCrLf & vbCrLf, "</h4>")
    myString = myString.Replace("</h5>" & vbCrLf & vbCrLf, "</h5>")
    ' Longest run first. Four CRLFs handled by the two-CRLF rule alone would give
    ' <br><br><br><br>, and three would leave a stray CRLF after one <br><br>.
    myString = myString.Replace(vbCrLf & vbCrLf & vbCrLf & vbCrLf, "<br><br>")
    myString = myString.Replace(vbCrLf & vbCrLf & vbCrLf, "<br><br>")
    myString = myString.Replace(vbCrLf & vbCrLf, "<br><br>")
    ' The <br><br> just after >>> goes back to a plain line break, so a reference marker ending a
    ' paragraph does not carry a paragraph gap into the rendered verse block.
    myString = myString.Replace(">>>" & "<br><br>", ">>>" & vbCrLf)

    ' Example: "See <<<2-255;3-1~2>>> more" splits into "See " and "2-255;3-1~2>>> more". The
    ' first piece is written as is; the loop then renders 2:255, 3:1 and 3:2 and writes " more".
    Dim fArray As String() = Split(myString, "<<<")
    If fArray.Length > 1 Then
      Dim myText As New StringWriter
      With myText
        .WriteLine("{0}", fArray(0))
        Dim I As Integer
        Dim fSpace As String()
        For I = 1 To fArray.Length - 1
          fSpace = Split(fArray(I), ">>>")
          ' The leading ";" gives the reference list RetunMyArray's own ";"-separated form. The
          ' empty first item it creates has no "-" and is skipped there.
          .WriteLine("{0}", RetunMyArray(";" & fSpace(0), False, "-"))
          .WriteLine("{0}", fSpace(1))
        Next
      End With
      ' With useP each <br><br> becomes a paragraph break, closing one justified paragraph and
      ' opening the next. GetMYStr and RenderFAQ both use the default False.
      If useP Then
        Return myText.ToString.Replace("<br><br>", "</p>" & vbCrLf & "<p align=justify>")
      Else
        Return myText.ToString
      End If
    Else
      Return myString
    End If
  End Function


  ''' <summary>
  ''' Raw GlResources lookup with no HTML conversion; a missing key gives Nothing.
  ''' </summary>
  Public Function GetTasavvufGlobalStr(ByRef sName As String, Optional ByVal defaultValue As String = Nothing) As String
    Return GlResources.GetString(sName)
  End Function


  ''' <summary>
  ''' Reduces an HTML fragment to plain text. It drops the parenthesised numbers (0) to (300) and
  ''' asterisks, turns a fixed set of numeric character references into quote, dash or
  ''' Turkish-letter characters, and finally strips every tag. ht is ByRef, so a variable passed in
  ''' is rewritten as well as returned.
  ''' </summary>
  Public Function ConvertHTML2Text(ByRef ht As String) As String
    ' Only these exact markers are removed: "(301)" or "( 5 )" survive. "(30)" does not match
    ' inside "(300)", because the closing parenthesis must follow the digits directly.
    For I As Integer = 0 To 300
      ht = ht.Replace("(" & I & ")", "")
    Next
    ht = ht.Replace("*", "")
    ht = ht.Replace("&#8220;", "'")
    ht = ht.Replace("&#8221;", "'")
    ht = ht.Replace("&#8216;", "'")
    ht = ht.Replace("&quot;", "'")
    ht = ht.Replace("&#8212;", "-")

    ht = ht.Replace("&#194;", "Â")
    ht = ht.Replace("&#226;", "â")

    ht = ht.Replace("&#199;", "Ç")
    ht = ht.Replace("&#231;", "ç")
    ht = ht.Replace("&#287;", "ğ")
    ht = ht.Replace("&#305;", "ı")
    ht = ht.Replace("&#238;", "î")
    ht = ht.Replace("&#304;", "İ")
    ht = ht.Replace("&#350;", "Ş")
    ht = ht.Replace("&#351;", "ş")

    ht = ht.Replace("&#214;", "Ö")
    ht = ht.Replace("&#246;", "ö")
    ht = ht.Replace("&#220;", "Ü")
    ht = ht.Replace("&#252;", "ü")
    ht = ht.Replace("&#251;", "û")
    ' Tags are removed last, after the references are decoded. The pattern <[^>]*> deletes
    ' everything from a < to the next >, so a literal < in the text takes the following characters
    ' with it up to the next >.
    Return System.Text.RegularExpressions.Regex.Replace(ht, "<[^>]*>", "")
  End Function


  ''' <summary>
  ''' One-off converter. It reads each sura's saved page from a folder under D:\downloads, cuts it
  ''' into verse cells, and writes one "n: text" line per verse into data\kuran_hayrat.txt. Cells
  ''' that cover several verses are split into one line per verse. getWriter reads lines of this
  ''' form.
  ''' </summary>
  Public Sub CreateTxtFilesOfKuranMealiCom()
    Dim m_Writer As New StringWriter
    Dim lName1 As String = "kuran_hayrat"
    Dim sureFile As String
    For I As Integer = 1 To Commander.MaxSureNo
      ' File names follow the saved page's query-string name; the sura number is the only part
      ' that varies.
      sureFile = "sureler.asp-meal=hayrat&sureno=" & I & ".htm"
      Dim file As String = "D:\downloads\" & lName1 & "\" & sureFile
      ' A page must exist for every sura from 1 to 114. Otherwise StreamReader throws, and nothing
      ' is written, since CreateTextFile runs only after the loop.
      Dim objReader As New StreamReader(file, Commander.trEnc2)
      Dim sLine As String = objReader.ReadToEnd
      objReader.Close()
      ' Every verse cell opens with this exact markup, so each piece after the first starts with
      ' one cell's content. Element 0 is the page head and is skipped by starting J at 1.
      Dim ayet As String() = Split(sLine, "<td width=""570"" bordercolor=""#7E92B8"" style=""border-bottom: 1px solid #5A739C;"" height=""19"" ><font face=""Verdana"" size=""2"">")
      Dim ayetNo As Integer = 0
      Dim sAyetNo As String
      Dim s1, s2, s3, s4, s5, s6, s7, s8, s9, sa, sb, sc, sd, se, sf As String
      Dim mAyetNo As String()
      Dim mLater As Boolean
      If ayet.Length - 1 <> SureNinKacAyetiVar(I) Then mLater = True
      ' ayetNo is the next verse number expected. The loop counts cells, and each multi-verse
      ' branch below advances ayetNo past the extra verses its cell covered.
      For J As Integer = 1 To ayet.Length - 1
        ayetNo = ayetNo + 1
        ' A cell's verse text ends at the first </font>; only piece 0 is used.
        mAyetNo = Split(ayet(J), "</font>")
        sAyetNo = ayetNo.ToString
        ' s1 through se are the headings a cell uses when it covers 2 to 15 consecutive verses
        ' starting at ayetNo: with ayetNo 5, s1 is "5, 6" and s2 is "5, 6, 7". From s9 on, the
        ' numbers are joined by "," with no space, so those lists match only text written that
        ' way.
        s1 = sAyetNo & ", " & (ayetNo + 1)
        s2 = s1 & ", " & (ayetNo + 2)
        s3 = s2 & ", " & (ayetNo + 3)
        s4 = s3 & ", " & (ayetNo + 4)
        s5 = s4 & ", " & (ayetNo + 5)
        s6 = s5 & ", " & (ayetNo + 6)
        s7 = s6 & ", " & (ayetNo + 7)
        s8 = s7 & ", " & (ayetNo + 8)
        s9 = s8 & "," & (ayetNo + 9)
        sa = s9 & "," & (ayetNo + 10)
        sb = sa & "," & (ayetNo + 11)
        sc = sb & "," & (ayetNo + 12)
        sd = sc & "," & (ayetNo + 13)
        se = sd & "," & (ayetNo + 14)
        ' Line breaks inside the cell are removed so the whole verse becomes one output line.
        Dim myVal As String = ConvertHTML2Text(mAyetNo(0).Trim).Replace(vbCr, "").Replace(vbLf, "")
        ' Widens the gap after the expected number's period, e.g. "5.Text" becomes "5.  Text".
        myVal = myVal.Replace(ayetNo & ".", ayetNo & ".  ")
        If I = 3 Then
          I = 3
        End If

        ' Branches are tried from one verse upward and the first match wins. With ayetNo 5, text
        ' "5.  X" becomes the single line "5:  X". Text "5, 6.  X" fails this test and takes the
        ' next branch.
        If InStr(myVal, sAyetNo & ".") > 0 Then
          myVal = myVal.Replace(sAyetNo & ".", sAyetNo & ":").Trim
          myVal = ConvertHTML2Text(myVal)
          m_Writer.WriteLine("{0}", myVal)
        ElseIf InStr(myVal, s1 & ".") > 0 Then
          ' The heading is rewritten to carry the covered range: "5, 6.  X" becomes "5, 6: (5-6)
          ' X". It is then written once per verse with the list replaced by that verse's number,
          ' giving "5: (5-6)  X" and "6: (5-6)  X".
          myVal = ConvertHTML2Text(myVal.Replace(s1 & ".", s1 & ": (" & ayetNo & "-" & ayetNo + 1 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(s1, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s1, (ayetNo + 1).ToString))
          ' The extra verse is consumed here. The increment at the top of the next iteration adds
          ' one more, so after verses 5 and 6 the next expected number is 7.
          ayetNo = ayetNo + 1
        ElseIf InStr(myVal, s2 & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(s2 & ".", s2 & ": (" & ayetNo & "-" & ayetNo + 2 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(s2, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s2, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s2, (ayetNo + 2).ToString))
          ayetNo = ayetNo + 2
        ElseIf InStr(myVal, s3 & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(s3 & ".", s3 & ": (" & ayetNo & "-" & ayetNo + 3 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(s3, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s3, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s3, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s3, (ayetNo + 3).ToString))
          ayetNo = ayetNo + 3
        ElseIf InStr(myVal, s4 & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(s4 & ".", s4 & ": (" & ayetNo & "-" & ayetNo + 4 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(s4, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s4, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s4, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s4, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s4, (ayetNo + 4).ToString))
          ayetNo = ayetNo + 4
        ElseIf InStr(myVal, s5 & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(s5 & ".", s5 & ": (" & ayetNo & "-" & ayetNo + 5 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(s5, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s5, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s5, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s5, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s5, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s5, (ayetNo + 5).ToString))
          ayetNo = ayetNo + 5
        ElseIf InStr(myVal, s6 & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(s6 & ".", s6 & ": (" & ayetNo & "-" & ayetNo + 6 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(s6, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s6, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s6, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s6, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s6, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s6, (ayetNo + 5).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s6, (ayetNo + 6).ToString))
          ayetNo = ayetNo + 6
        ElseIf InStr(myVal, s7 & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(s7 & ".", s7 & ": (" & ayetNo & "-" & ayetNo + 7 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(s7, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s7, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s7, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s7, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s7, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s7, (ayetNo + 5).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s7, (ayetNo + 6).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s7, (ayetNo + 7).ToString))
          ayetNo = ayetNo + 7
        ElseIf InStr(myVal, s8 & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(s8 & ".", s8 & ": (" & ayetNo & "-" & ayetNo + 8 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(s8, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s8, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s8, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s8, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s8, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s8, (ayetNo + 5).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s8, (ayetNo + 6).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s8, (ayetNo + 7).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s8, (ayetNo + 8).ToString))
          ayetNo = ayetNo + 8
        ElseIf InStr(myVal, s9 & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(s9 & ".", s9 & ": (" & ayetNo & "-" & ayetNo + 9 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(s9, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s9, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s9, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s9, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s9, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s9, (ayetNo + 5).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s9, (ayetNo + 6).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s9, (ayetNo + 7).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s9, (ayetNo + 8).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(s9, (ayetNo + 9).ToString))
          ayetNo = ayetNo + 9

        ElseIf InStr(myVal, sa & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(sa & ".", sa & ": (" & ayetNo & "-" & ayetNo + 10 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(sa, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 5).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 6).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 7).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 8).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 9).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sa, (ayetNo + 10).ToString))
          ayetNo = ayetNo + 10

        ElseIf InStr(myVal, sb & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(sb & ".", sb & ": (" & ayetNo & "-" & ayetNo + 11 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(sb, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 5).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 6).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 7).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 8).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 9).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 10).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sb, (ayetNo + 11).ToString))
          ayetNo = ayetNo + 11

        ElseIf InStr(myVal, sc & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(sc & ".", sc & ": (" & ayetNo & "-" & ayetNo + 12 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(sc, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 5).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 6).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 7).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 8).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 9).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 10).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 11).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sc, (ayetNo + 12).ToString))
          ayetNo = ayetNo + 12

        ElseIf InStr(myVal, sd & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(sd & ".", sd & ": (" & ayetNo & "-" & ayetNo + 13 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(sd, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 5).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 6).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 7).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 8).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 9).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 10).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 11).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 12).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(sd, (ayetNo + 13).ToString))
          ayetNo = ayetNo + 13

        ElseIf InStr(myVal, se & ".") > 0 Then
          myVal = ConvertHTML2Text(myVal.Replace(se & ".", se & ": (" & ayetNo & "-" & ayetNo + 14 & ")").Trim)
          m_Writer.WriteLine("{0}", myVal.Replace(se, ayetNo.ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 1).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 2).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 3).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 4).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 5).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 6).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 7).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 8).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 9).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 10).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 11).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 12).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 13).ToString))
          m_Writer.WriteLine("{0}", myVal.Replace(se, (ayetNo + 14).ToString))
          ayetNo = ayetNo + 14
        End If
      Next
    Next
    ' The whole run is buffered in one StringWriter and written once at the end.
    CreateTextFile(m_Writer, lName1)
  End Sub


  ''' <summary>
  ''' One-off generator. For each listed name, it reads the numbered text file and writes
  ''' data\&lt;name&gt;.resx, built from resource templates with one entry per verse keyed
  ''' "sura.verse". It also writes data\&lt;name&gt;.vb holding the count of non-empty entries.
  ''' MainExplorer's GG_UseOnly control is disabled for the duration.
  ''' </summary>
  Public Sub getWriter()
    MainExplorer.GG_UseOnly.Enabled = False
    ' DoEvents lets the form show the disabled control before the long loop holds up the message
    ' queue.
    Application.DoEvents()
    Dim lNames() As String = New String() {"kuran_hayrat"}
    For Each lName As String In lNames
      ' Reads from this fixed path, not from the program folder's data folder where CreateTextFile
      ' writes.
      Dim file As String = "D:\Q\RTN2\KelimeKelimeKuranMeali\bin\data\" & lName & ".txt"
      Dim m_WritersL As StreamWriter
      Dim m_Writers, m_WritersR As StringWriter
      Dim kCnt As Integer
      Dim objReader As StreamReader
      Dim sLine As String
      Dim sLines As String()
      Dim shortName As String
      Dim Ayet As Integer
      Dim OAyet As Integer
      Dim mLater As Boolean
      m_Writers = New StringWriter
      With m_Writers
        .WriteLine("{0}", GetMYStr("top"))
        .WriteLine("{0}", GetMYStr("center_top").Replace("%owner%", lName))

        Dim dtStr1 As String = GetMYStr("center_data")
        objReader = New StreamReader(file, Commander.trEnc3)
        sLine = objReader.ReadToEnd
        objReader.Close()
        ' Splitting on CRLF leaves an empty last element after the final line break, which the
        ' loop bound Length - 2 skips.
        sLines = Split(sLine, vbCrLf)
        Ayet = 0
        OAyet = 1
        Dim J As Integer
        For J = 0 To sLines.Length - 2
          Ayet = Ayet + 1
          shortName = sLines(J)
          ' Ayet is the verse number expected on this line and OAyet the current sura. A line
          ' lacking "Ayet: " is taken as the first verse of the next sura: after sura 1 with 7
          ' verses, the line "1: ..." arrives while Ayet is 8, so OAyet becomes 2 and Ayet 1.
          If InStr(shortName, Ayet.ToString & ": ") = 0 Then
            If SureNinKacAyetiVar(OAyet) <> Ayet - 1 Then
              mLater = True
            End If
            OAyet = OAyet + 1
            Ayet = 1
          End If
          ' The number prefix is removed so only the verse text goes into %value%.
          shortName = sLines(J).Replace(Ayet.ToString & ": ", "")
          ' %data% gets the "sura.verse" key, e.g. "2.1", the same form AyetinArabcasi and
          ' AyetinLatincesiNedir look up.
          .WriteLine("{0}", dtStr1.Replace("%data%", OAyet & "." & Ayet).Replace("%value%", shortName))
          ' kCnt counts only entries with non-empty text.
          If shortName <> "" Then kCnt = kCnt + 1
        Next
        .WriteLine("{0}", GetMYStr("bottom"))
      End With

      ' The top, center_top and bottom templates plus the per-verse rows form the .resx body,
      ' overwriting any earlier output.
      m_WritersL = New StreamWriter(Application.StartupPath & "\data\" & lName & ".resx")
      m_WritersL.Write(m_Writers.ToString)
      m_WritersL.Close()
      ' The .vb output is a class named after the list entry whose only body line is the count.
      m_WritersR = New StringWriter
      With m_WritersR
        .WriteLine("Public Class {0}", lName)
        .WriteLine(" {0}", kCnt)
        .WriteLine("End Class")
      End With
      m_WritersL = New StreamWriter(Application.StartupPath & "\data\" & lName & ".vb")
      m_WritersL.Write(m_WritersR.ToString)
      m_WritersL.Close()
    Next
    MainExplorer.GG_UseOnly.Enabled = True
    Application.DoEvents()
  End Sub


#Region "data encoders and decoders"

  ''' <summary>
  ''' Replaces angle brackets with percent-style codes. HttpDecoder reverses this, and
  ''' HttpDeployEncoder turns the same codes into &amp;lt; and &amp;gt;.
  ''' </summary>
  Public Function HttpEncoder(ByVal str As String) As String
    str = Replace(str, "<", "%3c")
    str = Replace(str, ">", "%3e")
    Return str
  End Function


  ''' <summary>
  ''' Restores the brackets and also converts each LF to CRLF; Nothing yields "".
  ''' </summary>
  Public Function HttpDecoder(ByVal str As String) As String
    Dim strDecoded As String
    If Not str Is Nothing Then
      strDecoded = Replace(str, vbLf, vbCrLf)
      strDecoded = Replace(strDecoded, "%3c", "<")
      strDecoded = Replace(strDecoded, "%3e", ">")
    Else
      strDecoded = ""
    End If
    Return strDecoded
  End Function


  ''' <summary>
  ''' Turns %3c and %3e into HTML entities, so encoded markup shows as literal text, and turns the
  ''' right single quote into an apostrophe; Nothing yields "".
  ''' </summary>
  Public Function HttpDeployEncoder(ByVal str As String) As String
    If Not str Is Nothing Then
      str = Replace(str, vbLf, vbCrLf)
      str = Replace(str, "%3c", "&lt;")
      str = Replace(str, "%3e", "&gt;")
      str = Replace(str, "’", "'")
    Else
      str = ""
    End If
    Return str
  End Function


  ''' <summary>
  ''' Turns &amp;lt; and &amp;gt; back into real brackets, so stored markup becomes live HTML.
  ''' RenderFAQ applies it to topic descriptions before expanding references.
  ''' </summary>
  Public Function HttpDeployDecoder(ByVal str As String) As String
    If Not str Is Nothing Then
      str = Replace(str, "&lt;", "<")
      str = Replace(str, "&gt;", ">")
    Else
      str = ""
    End If
    Return str
  End Function


  ''' <summary>
  ''' Lenient integer conversion: DBNull, Nothing and non-numeric input all give 0. CInt rounds ties
  ''' to even, so "2.5" gives 2 and "3.5" gives 4. A numeric value beyond the Integer range throws
  ''' OverflowException.
  ''' </summary>
  Public Function MInt(ByVal str As Object) As Integer
    If (Not IsDBNull(str)) AndAlso (Not IsNothing(str)) AndAlso (IsNumeric(str)) Then
      Return CInt(str)
    End If
    Return 0
  End Function


  ''' <summary>
  ''' Each CR and each LF becomes its own &lt;br&gt;, so a CRLF pair yields "&lt;br&gt;&lt;br&gt;",
  ''' a paragraph-like gap.
  ''' </summary>
  Public Function data2write(ByVal Data As String) As String
    Data = Replace(Data, vbCr, "<br>")
    Data = Replace(Data, vbLf, "<br>")
    Return Data
  End Function


  ''' <summary>
  ''' Search folding. It lowercases first, so only lowercase forms need mapping, then maps Turkish
  ''' and circumflexed letters to plain ASCII and drops apostrophes. Example: "Şükür'ü" becomes
  ''' "sukuru". ToLower uses the current culture.
  ''' </summary>
  Public Function myReplacer(ByVal Str As String) As String
    Str = Str.ToLower
    Str = Str.Replace("â", "a")
    Str = Str.Replace("î", "i")
    Str = Str.Replace("ı", "i")
    Str = Str.Replace("ö", "o")
    Str = Str.Replace("û", "u")
    Str = Str.Replace("ü", "u")
    Str = Str.Replace("ç", "c")
    Str = Str.Replace("ğ", "g")
    Str = Str.Replace("ş", "s")
    Str = Str.Replace("'", "")
    Return Str
  End Function


  ''' <summary>
  ''' Normalises text for transfer: acute and curly quotes become apostrophes, tabs and line breaks
  ''' are removed, and runs of spaces are shortened.
  ''' </summary>
  Public Function data2mytransfer(ByVal Data As String) As String
    Data = Replace(Data, "´", "'")
    Data = Replace(Data, "‘", "'")
    Data = Replace(Data, "’", "'")
    Data = Replace(Data, vbTab, "")
    Data = Replace(Data, vbCr, "")
    Data = Replace(Data, vbLf, "")
    ' Each pass turns n spaces into ceil(n/2), so three passes collapse runs of up to 8 spaces to
    ' one. A run of 9 ends as 2 (9 → 5 → 3 → 2).
    Data = Data.Replace("  ", " ")
    Data = Data.Replace("  ", " ")
    Data = Data.Replace("  ", " ")
    Return Data
  End Function


  ''' <summary>
  ''' Escapes text for a JavaScript string literal. Both quote kinds become hex escapes (\x22 and
  ''' \x27), so the result can go between either quote character.
  ''' </summary>
  Public Function EscapeStringJS(ByVal jsText As String, Optional ByVal closer As Char = Chr(34)) As String
    ' Backslashes are doubled first; doing it later would also double the backslashes of the
    ' escapes added below.
    jsText = jsText.Replace(Chr(92), String.Concat(Chr(92), Chr(92)))
    jsText = jsText.Replace(Chr(34), String.Concat("\x", Hex(34)))
    jsText = jsText.Replace(Chr(39), String.Concat("\x", Hex(39)))
    jsText = jsText.Replace(vbNullChar, "\0")
    ' CRLF is reduced to CR before a lone LF is, so one CRLF ends up as a single \n rather than
    ' two.
    jsText = jsText.Replace(vbCrLf, vbCr)
    jsText = jsText.Replace(vbLf, vbCr)
    jsText = jsText.Replace(vbCr, "\n")
    Return jsText
  End Function

#End Region



#Region "static variables except dt(s)"

  ''' <summary>
  ''' The key is "sura.verse", e.g. 2 and 255 give "2.255"; a missing key gives Nothing.
  ''' </summary>
  Public Function AyetinArabcasi(ByVal sNo As Integer, ByVal aNo As Integer) As String
    Return ArabcaResources.GetString(sNo & "." & aNo)
  End Function


  ''' <summary>
  ''' XML element name for one verse, e.g. 2 and 255 give "k_2_255". AyetinTercumesiNedir looks it
  ''' up under sure_2.
  ''' </summary>
  Public Function BirAyetinXMLParametresi(ByRef sNo As Integer, ByRef aNo As Integer) As String
    Return "k_" & sNo & "_" & aNo
  End Function


  ''' <summary>
  ''' Sura title from GlResources key "N.title"; numbers outside 1–114 give "".
  ''' </summary>
  Public Function SureAdiNedir(ByRef sNo As Integer) As String
    If sNo > 0 And sNo < 115 Then
      Return GetTasavvufGlobalStr(sNo & ".title")
    End If
    Return ""
  End Function


  ''' <summary>
  ''' Verse count from GlResources key "N.ayet_adeti". Out-of-range numbers give 0, so loops bounded
  ''' by it run zero times.
  ''' </summary>
  Public Function SureNinKacAyetiVar(ByRef sNo As Integer) As Integer
    If sNo > 0 And sNo < 115 Then
      Return CInt(GetTasavvufGlobalStr(sNo & ".ayet_adeti"))
    End If
    Return 0
  End Function


  ''' <summary>
  ''' Builds the tree-node labels that BringMySureOrAyet parses back. Sura 2 verse 5 gives
  ''' "2/&lt;title&gt;-5". Verse 0 gives "2/&lt;title&gt;", or with sortbyName "&lt;title&gt;
  ''' (002)": the number is padded by taking the right three characters of "000" followed by the
  ''' number.
  ''' </summary>
  Public Function BaslikEkle(ByRef sNo As Integer, ByRef aNo As Integer, Optional ByVal sortbyName As Boolean = False) As String
    If aNo > 0 Then
      Return sNo & "/" & SureAdiNedir(sNo) & "-" & aNo
    Else
      If sortbyName Then
        Return SureAdiNedir(sNo) & " (" & Right("000" & sNo, 3) & ")"
      End If
      Return sNo & "/" & SureAdiNedir(sNo)
    End If
  End Function


  ''' <summary>
  ''' GlResources verse string under key "sura.verse", the same key form AyetinArabcasi uses in its
  ''' own resources; an out-of-range sura gives "".
  ''' </summary>
  Public Function AyetinLatincesiNedir(ByRef sNo As Integer, ByRef aNo As Integer) As String
    If sNo > 0 And sNo < 115 Then
      Return GetTasavvufGlobalStr(sNo & "." & aNo)
    End If
    Return ""
  End Function


  ''' <summary>
  ''' Reads one verse's translation from an already loaded document, so a caller can load the file
  ''' once and query many verses.
  ''' </summary>
  Public Function AyetinTercumesiNedir(ByVal XMLLd As XmlDocument, _
                                       ByVal SureNo As Integer, _
                                       ByRef AyetNo As Integer) As String
    ' XPath example: sura 2 verse 255 reads /xmlSrc/sure_2/k_2_255. If the node is absent,
    ' SelectSingleNode returns Nothing and reading InnerText throws NullReferenceException.
    Return XMLLd.SelectSingleNode("/xmlSrc/sure_" & SureNo & "/" & BirAyetinXMLParametresi(SureNo, AyetNo)).InnerText
  End Function

#End Region


  ''' <summary>
  ''' Images and the stylesheet are resolved under the program folder's imgs subfolder.
  ''' </summary>
  Public Function GetMyImName(ByVal MyImageName As String) As String
    Return Application.StartupPath & "\imgs\" & MyImageName
  End Function


  ''' <summary>
  ''' Opens a page with doctype, UTF-8 meta, title, stylesheet and an opening nCHelp div. Every call
  ''' must be paired with one ReturnHTMLCloser on the same writer, which closes that div.
  ''' </summary>
  Public Sub ReturnHTMLHeader(ByVal MWriter As StringWriter, ByVal myTitle As String)
    With MWriter
      .WriteLine("<!doctype html public ""-//w3c//dtd html 4.0 transitional//en"">")
      .WriteLine("<html>")
      .WriteLine("<head>")
      .WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
      .WriteLine("<meta name=""vs_targetSchema"" content=""http://schemas.microsoft.com/intellisense/ie5"" />")
      .WriteLine("<title>{0}</title>", myTitle)
      ' base target _blank makes links in the page open in a new window.
      .WriteLine("<base target=""_blank"">")
      ' Links to the same file as FileCSS, so a stylesheet rewritten by the save routines applies
      ' to pages rendered afterwards.
      .WriteLine("<link href=""{0}"" rel=stylesheet>", GetMyImName("MyStyles.css"))
      .WriteLine("</head>")
      Dim myBodyType As Integer = GetMyDarkness()
      .WriteLine("<body>")

      .WriteLine("<div id=""nCHelp"">")
      .WriteLine("<p class=helmet>{0}</p>", myTitle)
      .WriteLine("<A name=""TopOfPage""></A>")
    End With
  End Sub

  ''' <summary>
  ''' Closes the div, body and html opened by ReturnHTMLHeader.
  ''' </summary>
  Public Sub ReturnHTMLCloser(ByVal MWriter As StringWriter)
    With MWriter
      .WriteLine("</div>")
      .WriteLine("</body>")
      .WriteLine("</html>")
    End With
  End Sub


  ''' <summary>
  ''' Minimal page whose title and body are the same text.
  ''' </summary>
  Public Function RenderDownloadData(ByVal myTitle As String) As String
    Dim mReturn As New StringWriter
    ReturnHTMLHeader(mReturn, myTitle)
    With mReturn
      .WriteLine("{0}", myTitle)
    End With
    ReturnHTMLCloser(mReturn)
    Return mReturn.ToString
  End Function


  ''' <summary>
  ''' Help page: resName gives the title and resName &amp; ".desc" the body, both through GetMYStr.
  ''' help0 and help1 also get a left-aligned picture.
  ''' </summary>
  Public Function RenderOneResxOnHTML(ByVal resName As String) As String
    Dim mReturn As New StringWriter
    Dim myTitle As String = GetMYStr(resName)
    ReturnHTMLHeader(mReturn, myTitle)
    With mReturn
      If resName = "help0" Then
        .WriteLine("<img src=""{0}"" align=left vspace=5 hspace=5>", GetMyImName("kt_34_1.jpg"))
      ElseIf resName = "help1" Then
        .WriteLine("<img src=""{0}"" align=left vspace=5 hspace=5>", GetMyImName("ayet_sozlugu.jpg"))
      End If
      .WriteLine("{0}", GetMYStr(resName & ".desc"))
    End With
    ReturnHTMLCloser(mReturn)
    Return mReturn.ToString
  End Function


  ''' <summary>
  ''' Dispatches by tree: 1 is the sura tree, 2 topics, 3 keywords, and any other value gives "".
  ''' selStr is a node label in the form that tree's filler writes.
  ''' </summary>
  Public Function BringMyHTML(ByVal mOrder As Integer, _
                                    ByVal selStr As String) As String
    If mOrder = 1 Then
      'SureAyet
      Return BringMySureOrAyet(selStr)
    ElseIf mOrder = 2 Then
      'Konu Kutuphanesi
      Return BringMyKonu(selStr)
    ElseIf mOrder = 3 Then
      'Kelime Kelime Kuran'dan
      Return BringMyKeyword(selStr)
    End If
    Return ""
  End Function


  ''' <summary>
  ''' Topic labels are "n. title", so the text before the first "." is the topic number; CInt throws
  ''' if it is not numeric.
  ''' </summary>
  Public Function BringMyKonu(ByVal selStr As String) As String
    Dim fArray As String() = Split(selStr, ".")
    Return Commander.RenderFAQ(CInt(fArray(0).Trim))
  End Function


  ''' <summary>
  ''' Keyword labels share the "n. name" form, and keyword n is rendered by RenderKEY.
  ''' </summary>
  Public Function BringMyKeyword(ByVal selStr As String) As String
    Dim fArray As String() = Split(selStr, ".")
    Return Commander.RenderKEY(CInt(fArray(0).Trim))
  End Function


  ''' <summary>
  ''' Parses labels from FillTreeViewAsSureler. A label with one "/" is a sura or verse label:
  ''' "2/&lt;title&gt;-5" gives sura 2 verse 5. "2/&lt;title&gt;" has no numeric last "-" piece, so
  ''' the verse stays 0 and AyetGosterRG shows the whole sura.
  ''' </summary>
  Public Function BringMySureOrAyet(ByVal selStr As String) As String
    Dim fArray As String() = Split(selStr, "/")
    If fArray.Length = 2 Then
      Dim mSNo As Integer = MInt(fArray(0))
      Dim mNo As Integer
      Dim fSpace As String() = Split(fArray(1), "-")
      Dim LastSpace As String = fSpace(fSpace.Length - 1)
      If IsNumeric(LastSpace) Then mNo = CInt(LastSpace)
      Return AyetGosterRG(mSNo, mNo)
    Else
      ' Sorted labels end in "(nnn)", so "<title> (002)" gives 2. "YARDIM" yields "ARDIM", which
      ' MInt turns into 0, so SureGosterRG shows help page 0.
      Dim mSNo As Integer = MInt(Right(selStr, 5).Replace("(", "").Replace(")", "").Trim)
      Return SureGosterRG(mSNo)
    End If
  End Function


  ''' <summary>
  ''' Node i's text is resource help&lt;i&gt;, for i from 0 to help.cnt − 1, so a node's index is
  ''' the number RenderOneHelpRow expects.
  ''' </summary>
  Public Sub FillTreeViewAsHelp(ByVal myTree As TreeView)
    Dim mHelpCnt As Integer = CInt(GetMYStr("help.cnt"))
    For I As Integer = 0 To mHelpCnt - 1
      myTree.Nodes.Add(GetMYStr("help" & I))
    Next
  End Sub


  Public Function RenderOneHelpRow(ByVal nodeIndex As Integer) As String
    Return RenderOneResxOnHTML("help" & nodeIndex)
  End Function


#Region "Konular (FAQs)"

  ''' <summary>
  ''' Adds one node per sura with a child per verse, then a final YARDIM node. In sorted mode it
  ''' scans all suras for each rank from 1 to 114, looking for the one whose "N.alf" resource equals
  ''' that rank, which makes 114 × 114 lookups. A rank no sura carries adds nothing, and a rank
  ''' shared by two suras adds both.
  ''' </summary>
  Public Sub FillTreeViewAsSureler(ByVal myTree As TreeView, Optional ByVal SortByName As Boolean = True)
    Dim m_Tree As TreeNode
    Dim kNo1 As Integer
    Dim kNo As Integer
    Dim tNo As Integer
    Dim dNo As String
    If SortByName Then
      For kNo2 As Integer = 1 To Commander.MaxSureNo
        For kNo1 = 1 To Commander.MaxSureNo
          dNo = kNo1 & ".alf"
          kNo = CInt(GetTasavvufGlobalStr(dNo))
          If kNo = kNo2 Then
            m_Tree = myTree.Nodes.Add(BaslikEkle(kNo1, 0, True))
            For tNo = 1 To SureNinKacAyetiVar(kNo1)
              m_Tree.Nodes.Add(BaslikEkle(kNo1, tNo))
            Next
          End If
        Next
      Next
      ' The same trailing label is added in both modes; BringMySureOrAyet maps it to help page 0.
      myTree.Nodes.Add("YARDIM")
    Else
      For kNo = 1 To Commander.MaxSureNo
        m_Tree = myTree.Nodes.Add(BaslikEkle(kNo, 0))
        For tNo = 1 To SureNinKacAyetiVar(kNo)
          m_Tree.Nodes.Add(BaslikEkle(kNo, tNo))
        Next
      Next
      myTree.Nodes.Add("YARDIM")
    End If
  End Sub


  ''' <summary>
  ''' Whole-sura page. Sura 0 shows help page 0, and numbers outside 0–114 give "".
  ''' </summary>
  Public Function SureGosterRG(ByVal SureNo As Integer) As String
    If SureNo < 0 Or SureNo > Commander.MaxSureNo Then Return ""
    If SureNo = 0 Then Return RenderOneHelpRow(0)

    ' The translation document is loaded once here and passed to RenderStyledAyet for each verse,
    ' sparing a reload per verse.
    Dim mReader As New StreamReader(fileMeal, trEnc, True)
    Dim m_bReader As New XmlDocument
    ' With no resolver, Load does not fetch external DTDs or entities.
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim m_Writer As New StringWriter
    Dim myTitle As String = SureAdiNedir(SureNo)
    ReturnHTMLHeader(m_Writer, myTitle)
    With m_Writer
      ' Suras 1 and 9 get no separate Besmele line.
      If SureNo <> 1 And SureNo <> 9 Then
        .WriteLine("<p class=besmele>{0}</p>", GetMYStr("Besmele"))
      End If

      Dim mAyet As Integer
      For mAyet = 1 To SureNinKacAyetiVar(SureNo)
        RenderStyledAyet(m_Writer, SureNo, mAyet,
                         AyetinTercumesiNedir(m_bReader, SureNo, mAyet), True)
      Next
    End With
    ReturnHTMLCloser(m_Writer)
    Return m_Writer.ToString
  End Function


  ''' <summary>
  ''' Writes one verse block: an optional bold title, the GlResources verse string, the translation
  ''' and a &lt;br&gt;&lt;br&gt; gap. An empty AyetMeali makes it load the translation file itself,
  ''' so callers rendering many verses pass the text in.
  ''' </summary>
  Public Sub RenderStyledAyet(ByVal sWriter As StringWriter, ByVal SureNo As Integer, ByVal AyetNo As Integer, _
                                        Optional ByVal AyetMeali As String = "", Optional ByVal showTitle As Boolean = True)
    If AyetMeali = "" Then
      Dim oReader As New StreamReader(fileMeal, trEnc, True)
      Dim bReader As New XmlDocument
      bReader.XmlResolver = Nothing
      bReader.Load(oReader)
      oReader.Close()
      AyetMeali = AyetinTercumesiNedir(bReader, SureNo, AyetNo)
    End If
    Dim aWriter As New StringWriter
    With aWriter
      If showTitle Then
        ' The title and the verse string share one div, which is closed after the verse string.
        .Write("<div class=myGreen align=justify><span><b><i>{0}: </i></b></span>", BaslikEkle(SureNo, AyetNo))
      End If
      .Write("<span class=myGreen><b><i>{0}</i></b></span></div>", AyetinLatincesiNedir(SureNo, AyetNo))
      .Write("{0}", AyetMeali)
      .WriteLine("<br><br>")
    End With
    sWriter.WriteLine("{0}", aWriter.ToString)
  End Sub


  ''' <summary>
  ''' Single-verse page: the Arabic-resource text, the verse string and the translation, then
  ''' whatever Sozluk.AyetinTumMKelimeleriHTMLTable writes into the same writer before the closer. A
  ''' verse number of 0 or below shows the whole sura.
  ''' </summary>
  Public Function AyetGosterRG(ByVal SureNo As Integer, ByVal AyetNo As Integer) As String
    If AyetNo <= 0 Then Return SureGosterRG(SureNo)
    Dim mReader As New StreamReader(fileMeal, trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim m_Writer As New StringWriter
    Dim myTitle As String = BaslikEkle(SureNo, AyetNo)
    ReturnHTMLHeader(m_Writer, myTitle)
    Dim sWriter As New StringWriter
    With sWriter
      ' The "sura.verse" key is looked up in ArabcaResources and shown in the arabic-class
      ' paragraph.
      .WriteLine("<p align=center class=""arabic""><b>{0}</b></p>", AyetinArabcasi(SureNo, AyetNo))
      .WriteLine("<p>")
      .WriteLine("<div class=myGreen><b><i>{0}</i></b></div>", AyetinLatincesiNedir(SureNo, AyetNo))
      .WriteLine("{0}", AyetinTercumesiNedir(m_bReader, SureNo, AyetNo))
      .WriteLine("</p>")
    End With
    m_Writer.WriteLine("{0}", sWriter.ToString)
    Sozluk.AyetinTumMKelimeleriHTMLTable(m_Writer, SureNo, AyetNo)
    ReturnHTMLCloser(m_Writer)
    Return m_Writer.ToString
  End Function


#End Region


  ''' <summary>
  ''' Looks for verse pairs whose GlResources verse strings are equal after trimming. For each such
  ''' pair whose translations differ, it writes both labels, the shared string and the two
  ''' translations. It ends with the count of equal pairs and the count of those that differ.
  ''' </summary>
  Public Sub RenderAyniAyet(ByVal XMLLd As XmlDocument, ByVal MWriter As StringWriter)
    Dim StrayetCnt As Integer
    Dim StrayetCntY As Integer
    Dim KS2, uSNo, uNo As Integer
    Dim uTercume1, uTercume2 As String
    Dim KS1, KA1 As Integer
    Dim tOrj1, tOrj2 As String
    With MWriter
      For KS2 = 1 To Commander.MaxSureNo
        For uNo = 1 To SureNinKacAyetiVar(KS2)
          uTercume1 = AyetinLatincesiNedir(KS2, uNo)
          uTercume2 = AyetinTercumesiNedir(XMLLd, KS2, uNo)
          ' The inner loops start just after the current verse, at the next verse in the same sura
          ' or verse 1 of each later sura. Each unordered pair is therefore compared once, and the
          ' cost grows with the square of the total verse count.
          For KS1 = KS2 To Commander.MaxSureNo
            If KS2 = KS1 Then
              KA1 = uNo + 1
            Else
              KA1 = 1
            End If
            For uSNo = KA1 To SureNinKacAyetiVar(KS1)
              tOrj2 = AyetinLatincesiNedir(KS1, uSNo)
              If uTercume1.Trim = tOrj2.Trim And Not (KS2 = KS1 And uNo = uSNo) Then
                tOrj1 = AyetinTercumesiNedir(XMLLd, KS1, uSNo)
                StrayetCnt = StrayetCnt + 1
                If uTercume2.Trim <> tOrj1.Trim Then
                  StrayetCntY = StrayetCntY + 1
                  .WriteLine("<div class=""myGreen""><b>{0}, {1}</b> {2}</div>", BaslikEkle(KS2, uNo), BaslikEkle(KS1, uSNo), tOrj2)
                  .WriteLine("<div>{0}</div>", uTercume2)
                  .WriteLine("<div>{0}</div><br />", tOrj1)
                End If
              End If
            Next
          Next
        Next
      Next
      ' StrayetCnt counts every pair with equal strings. StrayetCntY counts only those whose
      ' translations also differ, so it never exceeds the first.
      .WriteLine("<div><i>{0}</i></div>", StrayetCnt)
      .WriteLine("<div><i>{0}</i></div>", StrayetCntY)
    End With
  End Sub


  ''' <summary>
  ''' Searches every verse for qx and returns an HTML page of hits. OnlyLocale limits the search to
  ''' translations; otherwise either the translation or the GlResources verse string may match. With
  ''' useMyReplacer, both the query and the texts are folded by myReplacer before the InStr test.
  ''' </summary>
  Public Function SearchQ(ByVal qx As String, ByVal OnlyLocale As Boolean, Optional ByVal useMyReplacer As Boolean = True) As String
    Dim mReader As New StreamReader(fileMeal, trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim m_Writer As New StringWriter
    Dim qxReplace As String
    Dim kc As Integer
    With m_Writer
      If useMyReplacer Then
        qxReplace = myReplacer(qx)
      Else
        qxReplace = qx
      End If
      ReturnHTMLHeader(m_Writer, GetMYStr("strKeyword") & " : " & qx)
      .WriteLine("<table cellspacing=2 cellpadding=2 width=100% align=center border=0 style=""border-collapse:collapse;"">")
      .WriteLine("<tr height=25><td bgcolor=""#607080"" style=""border:groove 2px #90A0B0;""><b>{0}</b></td></tr>", GetMYStr("strTotal"))
      .WriteLine("<tr valign=top>")
      .WriteLine("<td><br>")
      Dim mSure, mAyet As Integer
      Dim mOrijinal, mTercume, j1, j2 As String
      For mSure = 1 To Commander.MaxSureNo
        For mAyet = 1 To SureNinKacAyetiVar(mSure)
          mOrijinal = AyetinLatincesiNedir(mSure, mAyet)
          j2 = AyetinTercumesiNedir(m_bReader, mSure, mAyet)
          ' The folded copies are used only for matching; the unfolded j2 and mOrijinal are what
          ' get displayed.
          If useMyReplacer Then
            j1 = myReplacer(mOrijinal)
            mTercume = myReplacer(j2)
          Else
            j1 = mOrijinal
            mTercume = j2
          End If
          If OnlyLocale Then
            If InStr(mTercume, qxReplace) > 0 Then
              .WriteLine("<p>")
              ' Highlighting replaces the searched query inside the displayed, unfolded text. With
              ' folding on, a hit on "sukur" is listed, but "Şükür" in the shown text gets no
              ' highlight; only exact occurrences are marked.
              j2 = j2.Replace(qxReplace, "<SPAN class=""BlueFind""><b>" & qxReplace & "</b></SPAN>")
              .WriteLine("<div><b><i>{0} :</i></b> {1}</div>", BaslikEkle(mSure, mAyet), j2)
              .WriteLine("</p>")
              kc = kc + 1
            End If
          ElseIf InStr(mTercume, qxReplace) > 0 Or InStr(j1, qxReplace) > 0 Then
            .WriteLine("<p>")
            mOrijinal = mOrijinal.Replace(qxReplace, "<SPAN class=""GoldFind""><b>" & qxReplace & "</b></SPAN>")
            .WriteLine("<div><b><i>{0}</i></b></div>", BaslikEkle(mSure, mAyet))
            .WriteLine("<div class=""myGreen""><i>{0}</i></div>", mOrijinal)
            j2 = j2.Replace(qxReplace, "<SPAN class=""BlueFind""><b>" & qxReplace & "</b></SPAN>")
            .WriteLine("<div>{0}</div>", j2)
            .WriteLine("</p>")
            kc = kc + 1
          End If
        Next
      Next
      .WriteLine("</td>")
      .WriteLine("</tr>")
      .WriteLine("</table>")
    End With
    ' With folding off, as RenderKEY calls it, the closing tags are not written, though the header
    ' still is.
    If useMyReplacer Then ReturnHTMLCloser(m_Writer)
    ' Any %keyCnt% token in the built page, wherever the written resource text carries it, becomes
    ' the hit count. The count is known only after the loop, so the substitution happens last.
    Return m_Writer.ToString.Replace("%keyCnt%", kc.ToString)
  End Function


#Region "RSS, FAQs, and many parameters"

  ''' <summary>
  ''' The channel count comes from RCnt and channel i's title from channel_i/title; labels read "i.
  ''' title".
  ''' </summary>
  Public Sub FillTreeViewAsRSSChannels(ByVal myTree As TreeView)
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    ' A missing RCnt node makes InnerText throw, and a non-numeric value makes CInt throw.
    Dim mChannelCnt As Integer = CInt(m_bReader.SelectSingleNode("/xmlRSS/RCnt").InnerText)
    For I As Integer = 1 To mChannelCnt
      myTree.Nodes.Add(I & ". " & m_bReader.SelectSingleNode("/xmlRSS/channel_" & I & "/title").InnerText)
    Next
  End Sub


  ''' <summary>
  ''' This getter and the ones after it reload the settings file on every call, so each call rereads
  ''' it from disk.
  ''' </summary>
  Public Function GetMyActCode() As String
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim mActCode As String = m_bReader.SelectSingleNode("/xmlRSS/FrxAC").InnerText
    Return mActCode
  End Function


  Public Function GetMyName() As String
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim mActCode As String = m_bReader.SelectSingleNode("/xmlRSS/FrxName").InnerText
    Return mActCode
  End Function


  Public Function GetMyMail() As String
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim mActCode As String = m_bReader.SelectSingleNode("/xmlRSS/FrxMail").InnerText
    Return mActCode
  End Function


  ''' <summary>
  ''' Values above 6 are returned as they are. Values of 6 or less, or a missing number (MInt gives
  ''' 0), fall back to 8: 12 gives 12, 5 gives 8.
  ''' </summary>
  Public Function GetMyFontSize() As Integer
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim mFontSize As Integer = MInt(m_bReader.SelectSingleNode("/xmlRSS/FrxSS").InnerText)
    If mFontSize > 6 Then
      Return mFontSize
    Else
      Return 8
    End If
  End Function


  ''' <summary>
  ''' MInt turns an empty or non-numeric value into 0.
  ''' </summary>
  Public Function GetMyDarkness() As Integer
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Return MInt(m_bReader.SelectSingleNode("/xmlRSS/FrxDark").InnerText)
  End Function


  Public Function GetMyMatbaaOpt() As Integer
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim mActCode As Integer = MInt(m_bReader.SelectSingleNode("/xmlRSS/FrxMatbaa").InnerText)
    Return mActCode
  End Function


  ''' <summary>
  ''' True only when FrxMatbaa holds 2.
  ''' </summary>
  Public Function CanIUseMatbaa() As Boolean
    If GetMyMatbaaOpt() = 2 Then
      Return True
    Else
      Return False
    End If
  End Function


  ''' <summary>
  ''' Activated means the stored code is exactly 20 characters long; its content is not examined.
  ''' </summary>
  Public Function AmIActivated() As Boolean
    Dim MyActCode As String = GetMyActCode()
    If MyActCode.Length = 20 Then
      Return True
    Else
      Return False
    End If
  End Function


  ''' <summary>
  ''' Creates the settings file from the blankDtRSS.xml resource when it does not exist, leaving an
  ''' existing file untouched. The documents folder must exist for the StreamWriter to open the
  ''' file.
  ''' </summary>
  Public Sub CreateBlankDtRSS()
    If Not System.IO.File.Exists(FileRSS) Then
      Dim m_writerS As New StreamWriter(FileRSS)
      m_writerS.Write(GetMYStr("blankDtRSS.xml"))
      m_writerS.Close()
    End If
  End Sub


  ''' <summary>
  ''' Codes of any length other than 20 are ignored, the same rule AmIActivated checks. Values are
  ''' written by text replacement that matches only empty elements, so a field that already holds a
  ''' value stays as it was.
  ''' </summary>
  Public Sub SaveMyActtivationCode(ByVal fullName As String, ByVal email As String, ByVal actCode As String)
    If actCode.Length <> 20 Then
      Exit Sub
    End If
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    Dim myText As String = mReader.ReadToEnd
    mReader.Close()

    myText = myText.Replace("<FrxName></FrxName>", "<FrxName>" & fullName & "</FrxName>")
    myText = myText.Replace("<FrxMail></FrxMail>", "<FrxMail>" & email & "</FrxMail>")
    myText = myText.Replace("<FrxAC></FrxAC>", "<FrxAC>" & actCode & "</FrxAC>")

    Dim m_Writer As New StreamWriter(FileRSS)
    m_Writer.Write(myText)
    m_Writer.Close()
  End Sub

  ''' <summary>
  ''' Rewrites FrxSS and regenerates the stylesheet for the current darkness. The old value is found
  ''' through GetMyFontSize and replaced as the exact text "&lt;FrxSS&gt;old&lt;/FrxSS&gt;".
  ''' </summary>
  Public Sub SaveMyFontStyles(ByVal newFontSize As Integer)
    Dim myText As String
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    myText = mReader.ReadToEnd
    mReader.Close()

    Dim oldFont As Integer = GetMyFontSize()
    Dim mDark As Integer = GetMyDarkness()
    myText = myText.Replace("<FrxSS>" & oldFont & "</FrxSS>", "<FrxSS>" & newFontSize & "</FrxSS>")

    Dim m_Writer As New StreamWriter(FileRSS)
    m_Writer.Write(myText)
    m_Writer.Close()

    '***************edit MyStyles.css***************
    Dim mStyle As String
    ' The CSS template for the current darkness is used, e.g. darkness 1 picks MyStyles_1. It gets
    ' three sizes: for newFontSize 10, %size1% is 10, %size2% 14 and %size3% 18.
    mStyle = GetMYStr("MyStyles_" & mDark)
    mStyle = mStyle.Replace("%size1%", newFontSize.ToString)
    mStyle = mStyle.Replace("%size2%", (newFontSize + 4).ToString)
    mStyle = mStyle.Replace("%size3%", (newFontSize + 8).ToString)
    Dim cssWriter As New StreamWriter(FileCSS)
    cssWriter.Write(mStyle)
    cssWriter.Close()
  End Sub

  ''' <summary>
  ''' Stores a new darkness and regenerates the stylesheet from that darkness's template with the
  ''' current font size.
  ''' </summary>
  Public Sub SaveMyDarkness(ByVal newDarkness As Integer)
    Dim myText As String
    Dim mReader As New StreamReader(FileRSS, Commander.trEnc, True)
    myText = mReader.ReadToEnd
    mReader.Close()

    Dim mFont As Integer = GetMyFontSize()
    ' Only stored values of -1, 0 and 1 are recognised. Whichever is stored ends as newDarkness,
    ' and a later replacement that matches the value just written rewrites it to the same value.
    myText = myText.Replace("<FrxDark>-1</FrxDark>", "<FrxDark>" & newDarkness & "</FrxDark>")
    myText = myText.Replace("<FrxDark>0</FrxDark>", "<FrxDark>" & newDarkness & "</FrxDark>")
    myText = myText.Replace("<FrxDark>1</FrxDark>", "<FrxDark>" & newDarkness & "</FrxDark>")

    Dim m_Writer As New StreamWriter(FileRSS)
    m_Writer.Write(myText)
    m_Writer.Close()

    '***************edit MyStyles.css***************
    Dim mStyle As String
    mStyle = GetMYStr("MyStyles_" & newDarkness)
    mStyle = mStyle.Replace("%size1%", mFont.ToString)
    mStyle = mStyle.Replace("%size2%", (mFont + 4).ToString)
    mStyle = mStyle.Replace("%size3%", (mFont + 8).ToString)
    Dim cssWriter As New StreamWriter(FileCSS)
    cssWriter.Write(mStyle)
    cssWriter.Close()
  End Sub


  ''' <summary>
  ''' The topic count comes from FCnt. Topic i's label is "i. s_title", the form BringMyKonu parses.
  ''' </summary>
  Public Sub FillTreeViewAsKonular(ByVal myTree As TreeView)
    Dim mReader As New StreamReader(FileSubj, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim mFAQCnt As Integer = CInt(m_bReader.SelectSingleNode("/xmlFaq/FCnt").InnerText)
    For I As Integer = 1 To mFAQCnt
      myTree.Nodes.Add(I & ". " & m_bReader.SelectSingleNode("/xmlFaq/faq_" & I & "/s_title").InnerText)
    Next
  End Sub


  ''' <summary>
  ''' Topic page: s_title is the title and s_desc the body. A missing faq_&lt;id&gt; node makes
  ''' InnerText throw.
  ''' </summary>
  Public Function RenderFAQ(ByVal faqID As Integer) As String
    Dim mReader As New StreamReader(FileSubj, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim m_Writer As New StringWriter
    With m_Writer
      ReturnHTMLHeader(m_Writer, m_bReader.SelectSingleNode("/xmlFaq/faq_" & faqID & "/s_title").InnerText)
      Dim mFAQ As String = m_bReader.SelectSingleNode("/xmlFaq/faq_" & faqID & "/s_desc").InnerText
      ' Decoding comes first, so that <<< and >>> markers stored as &lt; and &gt; entities are
      ' real brackets by the time ChangeMyStringToMyArray looks for them.
      mFAQ = HttpDeployDecoder(mFAQ)
      mFAQ = ChangeMyStringToMyArray(mFAQ)
      .WriteLine("<p>{0}</p>", mFAQ)
      ReturnHTMLCloser(m_Writer)
    End With
    Return m_Writer.ToString
  End Function


#End Region


  ''' <summary>
  ''' Renders a ";"-separated list of references, each "sura&lt;sep&gt;verse" or
  ''' "sura&lt;sep&gt;from~to". Example: ";2-255;3-1~3" renders 2:255, then 3:1, 3:2 and 3:3. The
  ''' empty first item, or any item without exactly one separator, is skipped, and a range whose end
  ''' is below its start renders nothing. fromSearch wraps the blocks in a full page.
  ''' </summary>
  Public Function RetunMyArray(ByVal myArray As String, _
                               ByVal fromSearch As Boolean, _
                               Optional ByVal mySeperator As String = "-") As String
    Dim mArray As String() = Split(myArray, ";")
    Dim mAArray As String()
    Dim m_Writer As New StringWriter
    ' The translation file is loaded once per call and reused for every verse rendered.
    Dim mReader As New StreamReader(fileMeal, trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    With m_Writer
      If fromSearch Then
        ReturnHTMLHeader(m_Writer, GetMYStr("strAdvSrchResult"))
      End If
      Dim f0, f1, sayi, i, j As Integer
      Dim jArray As String()
      For f0 = 0 To mArray.Length - 1
        mAArray = Split(mArray(f0), mySeperator)
        If mAArray.Length = 2 Then
          j = CInt(mAArray(0))
          jArray = Split(mAArray(1), "~")
          i = 0
          sayi = 0
          ' Non-numeric numbers make CInt throw. An item with more than one "~" shows only its
          ' first verse, since only a two-piece split sets an end.
          i = CInt(jArray(0))
          If jArray.Length = 2 Then
            sayi = CInt(jArray(1))
          Else
            sayi = i
          End If
          For f1 = i To sayi
            RenderStyledAyet(m_Writer, j, f1, _
                                     AyetinTercumesiNedir(m_bReader, j, f1))
          Next
        End If
      Next
      If fromSearch Then
        ReturnHTMLCloser(m_Writer)
      End If
    End With
    Return m_Writer.ToString
  End Function


#Region "Kelime Kelime Kuran"

  ''' <summary>
  ''' The keyword count comes from KCnt. Keyword i's label is "i. key_name", parsed back by
  ''' BringMyKeyword.
  ''' </summary>
  Public Sub FillTreeViewAsKeywords(ByVal myTree As TreeView)
    Dim mReader As New StreamReader(FileKey, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim mKEYCnt As Integer = CInt(m_bReader.SelectSingleNode("/xmlKey/KCnt").InnerText)
    For I As Integer = 1 To mKEYCnt
      myTree.Nodes.Add(I & ". " & m_bReader.SelectSingleNode("/xmlKey/key_" & I & "/key_name").InnerText)
    Next
  End Sub


  ''' <summary>
  ''' Keyword page: the name is the title. The description and optional usage sentence follow with
  ''' line breaks turned into &lt;br&gt;, then search results for each line of quran_use.
  ''' </summary>
  Public Function RenderKEY(ByVal keyID As Integer) As String
    Dim mReader As New StreamReader(FileKey, Commander.trEnc, True)
    Dim m_bReader As New XmlDocument
    m_bReader.XmlResolver = Nothing
    m_bReader.Load(mReader)
    mReader.Close()
    Dim m_Writer As New StringWriter
    With m_Writer
      ReturnHTMLHeader(m_Writer, m_bReader.SelectSingleNode("/xmlKey/key_" & keyID & "/key_name").InnerText)
      Dim kDesc, kInSentence, kQuran As String
      Dim kArray As String()
      Dim J As Integer
      kDesc = m_bReader.SelectSingleNode("/xmlKey/key_" & keyID & "/key_desc").InnerText
      kInSentence = m_bReader.SelectSingleNode("/xmlKey/key_" & keyID & "/key_in_sentence").InnerText
      kDesc = data2write(kDesc)
      kInSentence = data2write(kInSentence)
      .WriteLine("<p>{0}</p><hr>", kDesc)
      ' The usage section and its heading appear only when key_in_sentence is non-empty.
      If kInSentence <> "" Then .WriteLine("<p class=helmet>{0}</p><p>{1}</p><hr>", GetMYStr("strInSentence"), kInSentence)
      kQuran = m_bReader.SelectSingleNode("/xmlKey/key_" & keyID & "/quran_use").InnerText
      ' Each line of quran_use is one phrase, searched as given without folding, and each result
      ' is appended in turn. A blank line is no phrase.
      kArray = Split(kQuran, vbCrLf)
      Dim kA As String
      For J = 0 To kArray.Length - 1
        kA = kArray(J).Trim
        If kA <> "" Then .WriteLine("{0}", SearchQ(kA, False, False))
      Next
      ReturnHTMLCloser(m_Writer)
    End With
    Return m_Writer.ToString
  End Function


#End Region

End Module
