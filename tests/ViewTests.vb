Imports RG.KelimeKelimeKuranMeali

''' <summary>
''' Font size, day and night, the toggles, print preparation and the page commands.
''' </summary>
Public Class ViewTests

    ''' <summary>
    ''' Builds the expected stylesheet text by filling the size placeholders of the named template
    ''' in three steps of four points. For size 24 the placeholders become 24, 28 and 32, and for 12
    ''' they become 12, 16 and 20.
    ''' </summary>
    Private Shared Function Css(ByVal darkness As Integer, ByVal size As Integer) As String
        Return Commander.GetMYStr("MyStyles_" & darkness).Replace("%size1%", size.ToString).
            Replace("%size2%", (size + 4).ToString).Replace("%size3%", (size + 8).ToString)
    End Function

    <Fact>
    Public Sub FontSizeFromEachOfItsMenus()
        ' Each size item is clicked from a different menu: the FS items, the FS...2 items and the
        ' TS_FS toolbar items. Settings, stylesheet and check marks must then agree across all
        ' three groups.
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.FS24pt.PerformClick()
                 Assert.Contains("<FrxSS>24</FrxSS>", File.ReadAllText(Commander.FileRSS))
                 Assert.Equal(Css(0, 24), File.ReadAllText(Commander.FileCSS))
                 Assert.True(form.FS24pt.Checked And form.FS24pt2.Checked And form.TS_FS_24.Checked)
                 Assert.False(form.FS16pt.Checked Or form.FS16pt2.Checked Or form.TS_FS_16.Checked)
                 ' The tree keeps size 16 after the 24 pt choice but follows 8 and 12. The tree
                 ' font therefore tracks only some of the sizes, and this test pins that behaviour
                 ' down.
                 Assert.Equal(16, form.TreeView.Font.Size)
                 Assert.Equal("Yazı boyutu (24 pt)", form.ToolBtnFontSize.Text)
                 ' Clicking an item in the second menu must move the check mark in the first menu
                 ' as well. This shows that the groups are kept in sync and are not toggled
                 ' independently.
                 form.FS8pt2.PerformClick()
                 Assert.Equal(8, form.TreeView.Font.Size)
                 Assert.True(form.FS8pt.Checked And Not form.FS24pt.Checked)
                 form.TS_FS_12.PerformClick()
                 Assert.Equal(12, form.TreeView.Font.Size)
                 ' The stylesheet file is rewritten on every size change. Comparing it whole with
                 ' the size 12 template catches stale 24 pt values.
                 Assert.Equal(Css(0, 12), File.ReadAllText(Commander.FileCSS))
             End Sub)
    End Sub

    <Fact>
    Public Sub DayAndNightFromTheButtonAndTheMenu()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 ' Starting from a fresh data folder, darkness is 0 and the size is 16. The button
                 ' therefore switches to night, and the expected stylesheet uses template 1 at
                 ' size 16.
                 form.BtnSetDarkness.PerformClick()
                 Assert.Contains("<FrxDark>1</FrxDark>", File.ReadAllText(Commander.FileRSS))
                 Assert.Equal(Css(1, 16), File.ReadAllText(Commander.FileCSS))
                 Assert.Equal(Drawing.Color.Black, form.TreeView.BackColor)
                 ' The button label names the mode it would switch to next, not the current one.
                 Assert.Equal("Gündüz", form.BtnSetDarkness.Text)
                 Assert.True(form.VW1B.Checked And Not form.VW1W.Checked)
                 form.VW1W.PerformClick()
                 Assert.Contains("<FrxDark>0</FrxDark>", File.ReadAllText(Commander.FileRSS))
                 Assert.Equal(Css(0, 16), File.ReadAllText(Commander.FileCSS))
                 Assert.Equal(Drawing.Color.White, form.TreeView.BackColor)
                 Assert.Equal("Gece", form.BtnSetDarkness.Text)
                 Assert.True(form.VW1W.Checked And Not form.VW1B.Checked)
                 ' Choosing day again while already in day mode must leave the night button
                 ' unchecked rather than toggling it back on.
                 form.VW1W.PerformClick()
                 Assert.False(form.BtnSetDarkness.Checked)
             End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarStatusBarAndTreePanelToggles()
        OnUi(Sub()
                 NewDataFolder()
                 ' This test uses the shown form, unlike the size and darkness tests. Visibility
                 ' of strips and panels is what is checked here.
                 Dim form As MainExplorer = ShownExplorer()
                 form.ToolBarToolStripMenuItem.PerformClick()
                 Assert.False(form.UstIkonluMenu.Visible)
                 form.ToolBarToolStripMenuItem.PerformClick()
                 Assert.True(form.UstIkonluMenu.Visible)
                 form.StatusBarToolStripMenuItem.PerformClick()
                 Assert.False(form.StatusStrip.Visible)
                 form.StatusBarToolStripMenuItem.PerformClick()
                 Assert.True(form.StatusStrip.Visible)
                 ' The menu item and the toolbar button control the same tree panel. Each is
                 ' clicked once so that either one is seen to update the other's check state.
                 form.FoldersToolStripMenuItem.PerformClick()
                 Assert.False(form.FolderToolStripButton.Checked)
                 Assert.True(form.SplitContALL.Panel1Collapsed)
                 form.FolderToolStripButton.PerformClick()
                 Assert.True(form.FoldersToolStripMenuItem.Checked)
                 Assert.False(form.SplitContALL.Panel1Collapsed)
                 form.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub PrintPreparationEditorAndItsMenu()
        OnUi(Sub()
                 ' The matbaa argument of 2 is what makes the print preparation button available.
                 ' The editor panel starts collapsed until that button is pressed.
                 NewDataFolder(matbaa:=2)
                 Dim form As MainExplorer = ShownExplorer()
                 Assert.True(form.btnMatba.Available)
                 Assert.True(form.SplitContRight.Panel1Collapsed)
                 form.btnMatba.PerformClick()
                 Assert.False(form.SplitContRight.Panel1Collapsed)
                 Assert.True(form.btnMatba.Checked)
                 form.RichTextBox1.Text = "Giriş" & vbLf & vbLf & "<<<112-1~2>>>"
                 form.toolBtnBaski.PerformClick()
                 ' The expected page is produced by converting the same text with CRLF line
                 ' breaks. The blank line must become a paragraph break, and the verse marker must
                 ' expand into a sura and verse heading.
                 Dim page As String = Commander.ChangeMyStringToMyArray("Giriş" & vbCrLf & vbCrLf & "<<<112-1~2>>>", True)
                 Assert.Contains("Giriş</p>" & vbCrLf & "<p align=justify>", page)
                 Assert.Contains("112/İhlâs-2: ", page)

                 form.RichTextBox1.Text = "abc"
                 form.RTSelectAll.PerformClick()
                 ' Mono's RichTextBox counts a closing line break into a full selection.
                 Assert.Equal("abc", form.RichTextBox1.SelectedText.TrimEnd())
                 ' Cut, paste and copy-all run through the system clipboard. The text should
                 ' survive the round trip unchanged, apart from trailing line breaks.
                 form.RTCut.PerformClick()
                 Assert.Equal("", form.RichTextBox1.Text.TrimEnd())
                 form.RTPaste.PerformClick()
                 Assert.Equal("abc", form.RichTextBox1.Text.TrimEnd())
                 form.RTCopyAll.PerformClick()
                 Assert.Equal("abc", Clipboard.GetText().TrimEnd())
                 form.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub PageCommandsReachTheBrowser()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 ' Mono's browser has no engine here: each command fails on reaching it.
                 For Each item As ToolStripItem In New ToolStripItem() {form.SelectAllToolStripMenuItem, form.CopyToolStripMenuItem,
                         form.PrintToolStripMenuItem, form.CopyToolStrip, form.CopyAllToolStrip, form.PrintToolStrip, form.TS_SelAll,
                         form.TS_Copy, form.TS_CopyAll, form.TS_Print, form.TS_Search}
                     ' Any exception counts as a pass, since the aim is only to show that each
                     ' item is wired through to the browser.
                     Assert.ThrowsAny(Of Exception)(Sub() item.PerformClick())
                 Next
                 ' View source does not throw here. Afterwards the browser's own context menu must
                 ' be enabled.
                 form.TS_ViewSource.PerformClick()
                 Assert.True(form.WebBrowser1.IsWebBrowserContextMenuEnabled)
             End Sub)
    End Sub

End Class
