' Handles the main window's menu and toolbar actions: switching between four content tabs,
' sorting, searching, font size and a dark or light colour scheme, and refreshing three local XML
' data files through KuranByRGXMLV1. Tab, sort and font handlers each pass their choice to one
' shared routine (TabChanger, SetSortingOrder, FontSet), which sets check marks and then reloads
' or restyles the tree. The update routines run on the UI thread and call Application.DoEvents so
' the progress bar and labels can repaint. They bracket the work with DisableObjectForDownloading
' and EnableObjectAfterDownload, build the new file text in memory, and write it to fileMeal,
' FileSubj or FileKey at the end. UpdateALL runs the subject, keyword and verse updates in that
' order.
Imports System.Xml
Imports System.IO

Partial Public Class MainExplorer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MenuStrip is disabled during every update and made visible again when UpdateALL finishes.
    ''' </summary>
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' SplitContALL's splitter is kept between 200 and 320 on each resize, and its first panel is
    ''' uncollapsed when UpdateALL finishes.
    ''' </summary>
    Friend WithEvents SplitContALL As System.Windows.Forms.SplitContainer

#Region " Öğeler "

    Private Sub SortingAZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortingAZ.Click

        SetSortingOrder(True)

    End Sub

    Private Sub Sorting19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sorting19.Click

        SetSortingOrder(False)

    End Sub

    ''' <summary>
    ''' Keeps the two sort items mutually exclusive: True checks SortingAZ and False checks
    ''' Sorting19. The tree is reloaded after the marks are set, so every click triggers a reload,
    ''' even when the chosen item was already checked.
    ''' </summary>
    Private Sub SetSortingOrder(ByVal sortByName As Boolean)

        SortingAZ.Checked = sortByName
        Sorting19.Checked = Not sortByName
        LoadTree()

    End Sub

#End Region

#Region " Tabs "

    Private Sub Tab1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab1ToolStripMenuItem.Click
        TabChanger(1)
    End Sub

    Private Sub Tab2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab2ToolStripMenuItem.Click
        TabChanger(2)
    End Sub

    Private Sub Tab3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab3ToolStripMenuItem.Click
        TabChanger(3)
    End Sub

    Private Sub Tab1ToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab1ToolStrip.Click
        TabChanger(1)
    End Sub

    Private Sub Tab2ToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab2ToolStrip.Click
        TabChanger(2)
    End Sub

    Private Sub Tab3ToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab3ToolStrip.Click
        TabChanger(3)
    End Sub

    Private Sub Tab4ToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab4ToolStrip.Click
        TabChanger(0)
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        TabChanger(0)
    End Sub

    Private Sub ToolStripBtnYardim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYardim.Click
        TabChanger(0)
    End Sub

    ''' <summary>
    ''' Central tab switch used by every tab menu item, toolbar button and update routine. The
    ''' values 1, 2 and 3 select the matching tab and 0 selects Tab4ToolStrip; each shows
    ''' RenderOneHelpRow for that number in the browser. Any other value clears all four tab marks
    ''' and disables sorting but leaves the browser text unchanged. LoadTree runs in every case.
    ''' </summary>
    Private Sub TabChanger(ByVal mOrder As Integer)

        ' All four marks are cleared first, so for 0 to 3 exactly one is set again below.
        Tab1ToolStrip.Checked = False
        Tab2ToolStrip.Checked = False
        Tab3ToolStrip.Checked = False
        Tab4ToolStrip.Checked = False

        ' Only tab 1 allows sorting, and entering it always resets to Sorting19 checked, dropping
        ' any earlier SortingAZ choice.
        If mOrder = 1 Then
            Sorting19.Enabled = True
            SortingAZ.Enabled = True
            Sorting19.Checked = True
            SortingAZ.Checked = False
            Tab1ToolStrip.Checked = True
            WebBrowser1.DocumentText = RenderOneHelpRow(1)
        Else
            ' Every other tab disables both sort items and leaves neither checked.
            Sorting19.Enabled = False
            SortingAZ.Enabled = False
            Sorting19.Checked = False
            SortingAZ.Checked = False
            If mOrder = 2 Then
                Tab2ToolStrip.Checked = True
                WebBrowser1.DocumentText = RenderOneHelpRow(2)
            ElseIf mOrder = 3 Then
                Tab3ToolStrip.Checked = True
                WebBrowser1.DocumentText = RenderOneHelpRow(3)
            ElseIf mOrder = 0 Then
                Tab4ToolStrip.Checked = True
                WebBrowser1.DocumentText = RenderOneHelpRow(0)
            End If
        End If

        LoadTree()

    End Sub

#End Region

#Region " Arama "

    ''' <summary>
    ''' Every click empties the box, including a click made only to place the caret inside existing
    ''' text.
    ''' </summary>
    Private Sub SearchBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchBox.Click
        SearchBox.Text = ""
    End Sub

    Private Sub SearchBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SearchBox.KeyPress
        ' Enter searches with OnlyLocale True, the same as btnSearchTR.
        If e.KeyChar = ControlChars.Cr Then SearchNow(True)
    End Sub

    Private Sub btnSearchTR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchTR.Click
        SearchNow(True)
    End Sub

    Private Sub btnSearchAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchAll.Click
        SearchNow(False)
    End Sub

    ''' <summary>
    ''' Runs a search and shows the resulting HTML in the browser. Empty or one-character text is
    ''' ignored. Text that starts with a semicolon goes whole, semicolon included, to RetunMyArray.
    ''' Anything else goes to SearchQ, with OnlyLocale True for btnSearchTR and Enter and False for
    ''' btnSearchAll.
    ''' </summary>
    Private Sub SearchNow(ByVal OnlyLocale As Boolean)

        ' Both buttons stay off while the query runs and are turned back on afterwards, whether or
        ' not a search took place.
        btnSearchTR.Enabled = False
        btnSearchAll.Enabled = False

        Dim searchWhat As String = SearchBox.Text

        If searchWhat.Length > 1 Then
            ' GetMyText receives the text before either search path runs.
            GetMyText(searchWhat)
            If Microsoft.VisualBasic.Left(searchWhat, 1) = ";" Then
                WebBrowser1.DocumentText = RetunMyArray(searchWhat, True, "-")
            Else
                WebBrowser1.DocumentText = SearchQ(searchWhat, OnlyLocale, True)
            End If
        End If

        btnSearchTR.Enabled = True
        btnSearchAll.Enabled = True

    End Sub

#End Region

#Region " Update "

    ''' <summary>
    ''' DoEvents lets the label and status bar repaint while the calling loop keeps the UI thread
    ''' busy.
    ''' </summary>
    Private Sub SetLabelsAndDesc(ByVal mText As String)
        Lbl_1.Text = mText
        StatusLabel.Text = mText
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The updates pump messages with DoEvents, so these five controls are disabled to stop menus,
    ''' tabs and the tree from starting other work mid-update. EnableObjectAfterDownload turns the
    ''' same five back on.
    ''' </summary>
    Private Sub DisableObjectForDownloading()

        MenuStrip.Enabled = False
        UstIkonluMenu.Enabled = False
        HTMLUstMenu.Enabled = False
        SekmeKontrol.Enabled = False
        TreeView.Enabled = False

    End Sub

    Private Sub EnableObjectAfterDownload()

        MenuStrip.Enabled = True
        UstIkonluMenu.Enabled = True
        HTMLUstMenu.Enabled = True
        SekmeKontrol.Enabled = True
        TreeView.Enabled = True

    End Sub

    ''' <summary>
    ''' Callers set prgStts.Maximum before calling this; it resets Value to 0 and shows the wait
    ''' cursor. StatusLabel is left to SetLabelsAndDesc or to the update loops.
    ''' </summary>
    Private Sub ProgressStart(ByVal myLabelText As String)

        prgStts.Value = 0
        Lbl_1.Text = myLabelText
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

    End Sub

    ''' <summary>
    ''' Clears both labels to a single space and restores the default cursor.
    ''' </summary>
    Private Sub ProgressEnd()

        prgStts.Value = 0
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Lbl_1.Text = " "
        StatusLabel.Text = " "

    End Sub

    Private Sub UpdAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdAll.Click
        UpdateALL()
    End Sub

    Private Sub DownloadAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadAllButton.Click
        UpdateALL()
    End Sub

    ''' <summary>
    ''' Refreshes all three data files in the order subjects, keywords, verses, starting on tab 0
    ''' and ending on tab 1. The menus are made visible and the left panel uncollapsed at the end,
    ''' so this also restores a layout in which they were hidden.
    ''' </summary>
    Public Sub UpdateALL()

        TabChanger(0)

        DisableObjectForDownloading()
        prgStts.Visible = True

        Application.DoEvents()

        KonulariYukleXML()

        Application.DoEvents()

        UpdateKeywords()

        Application.DoEvents()

        UpdateAyetler()

        WebBrowser1.DocumentText = RenderOneResxOnHTML("strDownloadFinished")
        Application.DoEvents()

        ' The one-second sleep keeps the finished message and the progress bar on screen; the
        ' window does not respond during it.
        System.Threading.Thread.Sleep(1000)
        prgStts.Visible = False

        EnableObjectAfterDownload()
        UstIkonluMenu.Visible = True
        MenuStrip.Visible = True
        SplitContALL.Panel1Collapsed = False
        TabChanger(1)

    End Sub

    ''' <summary>
    ''' Updates verses alone; unlike UpdateALL, it switches to tab 1 before the work rather than
    ''' after it.
    ''' </summary>
    Private Sub UpdAyetler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdAyetler.Click

        TabChanger(1)

        DisableObjectForDownloading()

        prgStts.Visible = True
        Application.DoEvents()

        UpdateAyetler()
        Application.DoEvents()

        WebBrowser1.DocumentText = RenderOneResxOnHTML("strDownloadFinished")
        Application.DoEvents()

        System.Threading.Thread.Sleep(1000)
        Application.DoEvents()

        prgStts.Visible = False

        EnableObjectAfterDownload()

    End Sub

    ''' <summary>
    ''' Brings fileMeal up to the newest version. The file is read twice: once as a raw string that
    ''' gets edited, and once as an XmlDocument that supplies the current values. Each version above
    ''' the stored one has one entry in the fetched element, and each entry replaces the text of one
    ''' verse node in the string. The string is written back at the end even when nothing changed.
    ''' </summary>
    Private Sub UpdateAyetler()

        Application.DoEvents()
        WebBrowser1.DocumentText = RenderOneResxOnHTML("strDownloadStart")
        Application.DoEvents()

        Dim streamXMLCodes As New IO.StreamReader(fileMeal, trEnc, True)
        Dim tmpXMLcodes As String = streamXMLCodes.ReadToEnd()
        streamXMLCodes.Close()

        Dim tercumelerXML As New XmlDocument
        Dim srRead As New IO.StreamReader(fileMeal, trEnc, True)

        tercumelerXML.Load(srRead)
        srRead.Close()

        ' crntVerID is the version stored in the file; it is sent along with GetMyActCode, and the
        ' reply carries its own ver_id.
        Dim crntVerID As Integer = MInt(tercumelerXML.SelectSingleNode("/xmlSrc/ver_id").InnerText)
        Dim lnkKuranByRGXML As New KuranByRGXMLV1.KuranByRGXMLV1
        Dim xmlNewerVer As XmlElement = lnkKuranByRGXML.SonGuncellenmisAyetler_v1(GetMyActCode, crntVerID)
        Dim MyLatestVerID As Integer = MInt(xmlNewerVer.SelectSingleNode("/ver_id").InnerText)

        If MyLatestVerID > crntVerID Then

            ' The stored version number is raised in the string only, so the XmlDocument still
            ' holds the old number while the loop runs.
            tmpXMLcodes = tmpXMLcodes.Replace("<ver_id>" & crntVerID, "<ver_id>" & MyLatestVerID)

            ' Worked example: crntVerID 10 and MyLatestVerID 13 give a Maximum of 2; the loop
            ' visits 13, 12 and 11 with j at 0, 1 and 2, so the bar ends full.
            prgStts.Maximum = MyLatestVerID - 1 - crntVerID

            Dim myTextToWrite, MYSearchedAyet, myAyetcontent As String
            Dim verOrder, sorNumber As Integer
            Dim myNewLine As String

            ProgressStart(GetMYStr("BtnUpdAyet.desc", Nothing))
            Application.DoEvents()

            Dim j As Integer = 0
            ' Steps down from the newest version to the one just above the stored version; the
            ' stored version itself is not fetched again.
            For nVer As Integer = MyLatestVerID To (crntVerID + 1) Step -1

                prgStts.Value = j
                j = j + 1

                ' Each ver_ node holds three fields separated by "||". The first goes through MInt
                ' to sorNumber, the second to verOrder, and the third is the text, passed through
                ' HttpDeployEncoder with CRLF pairs turned into spaces. For example,
                ' "2||255||text" updates sorNumber 2, verOrder 255.
                myNewLine = xmlNewerVer.SelectSingleNode("/ver_" & nVer).InnerText
                Dim MySpltr() As String = Split(myNewLine, "||")
                sorNumber = MInt(MySpltr(0))
                verOrder = MInt(MySpltr(1))
                myAyetcontent = HttpDeployEncoder(MySpltr(2)).Replace(vbCrLf, " ")

                SetLabelsAndDesc(BaslikEkle(sorNumber, verOrder, False) & " " & GetMYStr("strUpdating", Nothing))

                ' The old text comes from the document as loaded, not from the edited string.
                ' After a verse is replaced, older entries for the same verse find no match.
                ' Walking from the newest version down therefore keeps the latest text for each
                ' verse. Both texts end with the closing tag, so an empty old text matches only an
                ' empty node.
                MYSearchedAyet = "<" & BirAyetinXMLParametresi(sorNumber, verOrder) & ">" & AyetinTercumesiNedir(tercumelerXML, sorNumber, verOrder) & "</" & BirAyetinXMLParametresi(sorNumber, verOrder) & ">"
                myTextToWrite = "<" & BirAyetinXMLParametresi(sorNumber, verOrder) & ">" & myAyetcontent & "</" & BirAyetinXMLParametresi(sorNumber, verOrder) & ">"
                tmpXMLcodes = tmpXMLcodes.Replace(MYSearchedAyet, myTextToWrite)

                ' The short pause and DoEvents for each entry let every label change show; 50
                ' entries add about five seconds.
                System.Threading.Thread.Sleep(100)
                Application.DoEvents()

            Next

        End If

        Dim strmtoWr As New IO.StreamWriter(fileMeal)
        strmtoWr.Write(tmpXMLcodes)
        strmtoWr.Close()

        ProgressEnd()

        ' The object is disposed only after the file has been written and the progress display
        ' reset.
        lnkKuranByRGXML.Dispose()

    End Sub

    ''' <summary>
    ''' Updates subjects alone on tab 2; unlike the verse update, it does not pause after the
    ''' finished message.
    ''' </summary>
    Private Sub UpdKonular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdKonular.Click

        TabChanger(2)

        DisableObjectForDownloading()

        prgStts.Visible = True
        Application.DoEvents()

        KonulariYukleXML()
        Application.DoEvents()

        WebBrowser1.DocumentText = RenderOneResxOnHTML("strDownloadFinished")
        prgStts.Visible = False

        EnableObjectAfterDownload()

    End Sub

    ''' <summary>
    ''' Rebuilds FileSubj from scratch. KonuAdedi_v1 gives the subject count, then KonularXML_v1 is
    ''' called for each id from 1 up to that count. The XML is built in a StringWriter and written
    ''' to FileSubj only after every subject has been fetched, so an exception during a fetch leaves
    ''' the file untouched.
    ''' </summary>
    Public Sub KonulariYukleXML()

        Application.DoEvents()
        Dim lnkKuranByRGXML As New KuranByRGXMLV1.KuranByRGXMLV1

        WebBrowser1.DocumentText = RenderOneResxOnHTML("strDownloadStart")
        Application.DoEvents()

        Dim TotalSub As Integer = lnkKuranByRGXML.KonuAdedi_v1(GetMyActCode)

        Dim objXmWrite As New IO.StringWriter()

        With objXmWrite
            .WriteLine("<?xml version=""1.0"" encoding=""utf-8"" ?>")
            .WriteLine("<xmlFaq>")
            ' Maximum is the count minus one because Value runs from 0 to the count minus one; for
            ' 40 subjects the bar goes from 0 to 39.
            prgStts.Maximum = TotalSub - 1
            ProgressStart(GetMYStr("BtnUpdEdu.desc", Nothing))
            Application.DoEvents()
            .WriteLine("<FCnt>{0}</FCnt>", TotalSub)

            For FSbID As Integer = 1 To TotalSub
                ' The %totalID% and %konuID% placeholders in the status template are filled in;
                ' for subject 3 of 40 they become "40" and "3".
                Dim tmpUpdateMsg1 As String = GetMYStr("strEduUpdating", Nothing).Replace("%totalID%", TotalSub.ToString)
                Dim tmpUpdateMsg2 As String = tmpUpdateMsg1.Replace("%konuID%", FSbID.ToString)
                Lbl_1.Text = tmpUpdateMsg2
                StatusLabel.Text = tmpUpdateMsg2
                prgStts.Value = FSbID - 1
                Application.DoEvents()
                Dim subjectNode As XmlElement = lnkKuranByRGXML.KonularXML_v1(FSbID)
                ' Each subject becomes a faq_n element, with its number in the tag name. The title
                ' is written as received, while the description goes through HttpDeployEncoder.
                .WriteLine("<faq_{0}>", FSbID)
                .WriteLine("<s_title>{0}</s_title>", subjectNode.SelectSingleNode("/s_title").InnerText)
                .WriteLine("<s_desc>{0}</s_desc>", HttpDeployEncoder(subjectNode.SelectSingleNode("/s_desc").InnerText))
                .WriteLine("</faq_{0}>", FSbID)
            Next
            .WriteLine("</xmlFaq>")
        End With
        Dim strmtoWr As New IO.StreamWriter(FileSubj)
        strmtoWr.Write(objXmWrite.ToString)
        strmtoWr.Close()

        ProgressEnd()
        lnkKuranByRGXML.Dispose()

    End Sub

    ''' <summary>
    ''' Updates terms alone on tab 3, with the same disable, progress and finish steps as the
    ''' subject update.
    ''' </summary>
    Private Sub TasavvufTerimleriniGuncelleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TasavvufTerimleriniGuncelleToolStripMenuItem.Click

        TabChanger(3)

        DisableObjectForDownloading()

        prgStts.Visible = True
        Application.DoEvents()

        UpdateKeywords()
        Application.DoEvents()

        WebBrowser1.DocumentText = RenderOneResxOnHTML("strDownloadFinished")
        prgStts.Visible = False

        EnableObjectAfterDownload()

    End Sub

    ''' <summary>
    ''' Fetches every term in a single TerimlerXML_v1 call, then writes FileKey using the KCnt count
    ''' and the key_n nodes.
    ''' </summary>
    Public Sub UpdateKeywords()

        Application.DoEvents()

        Dim lnkKuranByRGXML As New KuranByRGXMLV1.KuranByRGXMLV1

        WebBrowser1.DocumentText = RenderOneResxOnHTML("strDownloadStart")
        Application.DoEvents()

        ' With only one fetch there is no per-item progress, so the bar shows half before the call
        ' and full after it.
        prgStts.Maximum = 2
        prgStts.Value = 1
        Application.DoEvents()

        Dim keywordsNode As XmlElement = lnkKuranByRGXML.TerimlerXML_v1(GetMyActCode)
        prgStts.Value = 2
        Application.DoEvents()

        Dim oTotal As Integer = MInt(keywordsNode.SelectSingleNode("/KCnt").InnerText)
        ' A count of zero or less writes nothing: FileKey keeps its old content and ProgressEnd is
        ' not reached.
        If oTotal > 0 Then

            Dim objXmWrite As New IO.StringWriter()
            With objXmWrite
                .WriteLine("<?xml version=""1.0"" encoding=""utf-8"" ?>")
                .WriteLine("<xmlKey>")
                prgStts.Maximum = oTotal - 1
                ProgressStart(GetMYStr("BtnUpdTerm.desc", Nothing))
                Application.DoEvents()
                .WriteLine("<KCnt>{0}</KCnt>", oTotal)

                For keyID As Integer = 1 To oTotal
                    Dim tmpUpdateMsg1 As String = GetMYStr("strTermUpdating", Nothing).Replace("%totalID%", oTotal.ToString)
                    Dim tmpUpdateMsg2 As String = tmpUpdateMsg1.Replace("%keyID%", keyID.ToString)
                    Lbl_1.Text = tmpUpdateMsg2
                    StatusLabel.Text = tmpUpdateMsg2
                    prgStts.Value = keyID - 1
                    Application.DoEvents()
                    .WriteLine("<key_{0}>", keyID)
                    ' Each term is written exactly as HttpDecoder returns it, so any markup in it
                    ' becomes child content of its key_n element.
                    .WriteLine("{0}", HttpDecoder(keywordsNode.SelectSingleNode("/key_" & keyID).InnerText))
                    .WriteLine("</key_{0}>", keyID)
                Next
                .WriteLine("</xmlKey>")
            End With

            Dim strmtoWr As New IO.StreamWriter(FileKey)
            strmtoWr.Write(objXmWrite.ToString)
            strmtoWr.Close()
            ProgressEnd()

        End If

        lnkKuranByRGXML.Dispose()

    End Sub

#End Region

#Region " Font ve Görünüm "

    ''' <summary>
    ''' Runs on every resize and keeps the splitter between 200 and 320 pixels; a value already
    ''' inside that range is left alone.
    ''' </summary>
    Private Sub MainExplorer_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        If SplitContALL.SplitterDistance < 200 Then
            SplitContALL.SplitterDistance = 200
        ElseIf SplitContALL.SplitterDistance > 320 Then
            SplitContALL.SplitterDistance = 320
        End If

    End Sub

    Private Sub FS8pt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS8pt.Click
        FontSet(8)
    End Sub

    Private Sub FS8pt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS8pt2.Click
        FontSet(8)
    End Sub

    Private Sub TS_FS_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_FS_8.Click
        FontSet(8)
    End Sub

    Private Sub FS12pt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS12pt.Click
        FontSet(12)
    End Sub

    Private Sub FS12pt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS12pt2.Click
        FontSet(12)
    End Sub

    Private Sub TS_FS_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_FS_12.Click
        FontSet(12)
    End Sub

    Private Sub FS16pt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS16pt.Click
        FontSet(16)
    End Sub

    Private Sub FS16pt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS16pt2.Click
        FontSet(16)
    End Sub

    Private Sub TS_FS_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_FS_16.Click
        FontSet(16)
    End Sub

    Private Sub FS24pt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS24pt2.Click
        FontSet(24)
    End Sub

    Private Sub FS24pt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS24pt.Click
        FontSet(24)
    End Sub

    Private Sub TS_FS_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_FS_24.Click
        FontSet(24)
    End Sub

    Private Sub FS32pt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS32pt.Click
        FontSet(32)
    End Sub

    Private Sub FS32pt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FS32pt2.Click
        FontSet(32)
    End Sub

    Private Sub TS_FS_32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_FS_32.Click
        FontSet(32)
    End Sub

    ''' <summary>
    ''' Saves the size first, so FontChecker, which reads it back through GetMyFontSize, sees the
    ''' new value. Three menu items for each size (FSn, FSn2, TS_FS_n) call this with the same
    ''' number.
    ''' </summary>
    Private Sub FontSet(ByVal newFontSize As Integer)

        SaveMyFontStyles(newFontSize)
        FontChecker()

    End Sub

    ''' <summary>
    ''' Unchecks all fifteen size items, then checks the three that match the stored size. A stored
    ''' size other than 8, 12, 16, 24 or 32 leaves all fifteen unchecked.
    ''' </summary>
    Private Sub FontChecker()

        FS8pt.Checked = False
        FS8pt2.Checked = False
        TS_FS_8.Checked = False

        FS12pt.Checked = False
        FS12pt2.Checked = False
        TS_FS_12.Checked = False

        FS16pt.Checked = False
        FS16pt2.Checked = False
        TS_FS_16.Checked = False

        FS24pt.Checked = False
        FS24pt2.Checked = False
        TS_FS_24.Checked = False

        FS32pt.Checked = False
        FS32pt2.Checked = False
        TS_FS_32.Checked = False

        Dim fontsize As Integer = GetMyFontSize()
        ' The tree font is 8 or 12 when that size is stored and 16 for any other value, so
        ' choosing 24 or 32 changes the check marks and the label but not the tree.
        Dim npFS As Integer = 16

        If fontsize = 8 Then
            FS8pt.Checked = True
            FS8pt2.Checked = True
            TS_FS_8.Checked = True
            npFS = 8
        End If

        If fontsize = 12 Then
            FS12pt.Checked = True
            FS12pt2.Checked = True
            TS_FS_12.Checked = True
            npFS = 12
        End If

        If fontsize = 16 Then
            FS16pt.Checked = True
            FS16pt2.Checked = True
            TS_FS_16.Checked = True
        End If

        If fontsize = 24 Then
            FS24pt.Checked = True
            FS24pt2.Checked = True
            TS_FS_24.Checked = True
        End If

        If fontsize = 32 Then
            FS32pt.Checked = True
            FS32pt2.Checked = True
            TS_FS_32.Checked = True
        End If

        TreeView.Font = New System.Drawing.Font("Verdana", npFS, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))

        Dim darkVal As Integer = GetMyDarkness()

        ' Here any stored darkness above zero counts as dark, whereas CheckMyVW and VWChecker
        ' treat only 1 as dark.
        If darkVal > 0 Then
            TreeView.BackColor = System.Drawing.Color.Black
            TreeView.ForeColor = System.Drawing.Color.LightCyan
            BtnSetDarkness.Checked = True
        Else
            TreeView.BackColor = System.Drawing.Color.White
            TreeView.ForeColor = System.Drawing.Color.Black
            BtnSetDarkness.Checked = False
        End If

        ' The label reads the size from storage again instead of using fontsize.
        ToolBtnFontSize.Text = "Yazı boyutu (" & GetMyFontSize() & " pt)"
        WebBrowser1.Refresh()

    End Sub

    Private Sub BtnSetDarkness_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetDarkness.Click

        SetMydarknes()

    End Sub

    ''' <summary>
    ''' Toggles the scheme based on the button's current check mark. Checked means dark is on, so it
    ''' saves 0 and switches to light; unchecked saves 1 and switches to dark. VWChecker then
    ''' updates the two view items to match.
    ''' </summary>
    Private Sub SetMydarknes()

        Dim darkVal As Boolean = BtnSetDarkness.Checked

        If darkVal Then
            SaveMyDarkness(0)
            TreeView.BackColor = System.Drawing.Color.White
            TreeView.ForeColor = System.Drawing.Color.Black
            BtnSetDarkness.Checked = False
            BtnSetDarkness.Text = "Gece"
            BtnSetDarkness.Image = My.Resources.clock2
        Else
            SaveMyDarkness(1)
            TreeView.BackColor = System.Drawing.Color.Black
            TreeView.ForeColor = System.Drawing.Color.LightCyan
            BtnSetDarkness.Checked = True
            BtnSetDarkness.Text = "Gündüz"
            BtnSetDarkness.Image = My.Resources.clock1
        End If

        VWChecker()
        WebBrowser1.Refresh()

    End Sub

    Private Sub VW1W_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VW1W.Click

        CheckMyVW(False)

    End Sub

    Private Sub VW1B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VW1B.Click

        CheckMyVW(True)

    End Sub

    ''' <summary>
    ''' Changes the scheme only when the stored value differs from the request, because SetMydarknes
    ''' toggles rather than sets; choosing the scheme already in use only refreshes the marks and
    ''' the browser.
    ''' </summary>
    Private Sub CheckMyVW(ByVal isDark As Boolean)

        Dim darkVal As Boolean = (GetMyDarkness() = 1)
        If darkVal <> isDark Then SetMydarknes()
        VWChecker()
        WebBrowser1.Refresh()

    End Sub

    ''' <summary>
    ''' Exactly one of the two view items ends up checked: VW1B when the stored darkness is 1, and
    ''' VW1W for any other value.
    ''' </summary>
    Private Sub VWChecker()

        VW1W.Checked = False : VW1B.Checked = False

        Dim darkVal As Boolean = (GetMyDarkness() = 1)

        If darkVal = True Then
            VW1B.Checked = True
        Else
            VW1W.Checked = True
        End If

    End Sub

#End Region

    Private Sub ARAPic_GGUseOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ARAPic_GGUseOnly.Click

    End Sub

    Private Sub GG_UseOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GG_UseOnly.Click
    End Sub

End Class
