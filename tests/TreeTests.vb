Imports RG.KelimeKelimeKuranMeali

''' <summary>
''' The trees of the four tabs and the pages their nodes open.
''' </summary>
Public Class TreeTests

    ''' <summary>
    ''' Texts of one tree level only, in display order, for comparing a whole level at once.
    ''' </summary>
    Private Shared Function Texts(ByVal nodes As TreeNodeCollection) As String()
        Return nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
    End Function

    ''' <summary>
    ''' Worked case: 114 suras plus YARDIM make 115 nodes; ayet nodes are zero-based, so Bakara's
    ''' index 254 is ayet 255. Sorted A to Z, suras read Name (nnn), Bakara lands at index 10, its
    ''' ayets keep the n/Name-a form and YARDIM stays last; the two sort items are checked one at a
    ''' time.
    ''' </summary>
    <Fact>
    Public Sub SuraTreeInNumberAndAlphabeticalOrder()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.Tab1ToolStripMenuItem.PerformClick()
                 Dim suras As TreeNodeCollection = form.TreeView.Nodes
                 Assert.Equal(115, suras.Count)
                 Assert.Equal("2/Bakara", suras(1).Text)
                 Assert.Equal(286, suras(1).Nodes.Count)
                 Assert.Equal("2/Bakara-255", suras(1).Nodes(254).Text)
                 Assert.Equal("YARDIM", suras(114).Text)
                 form.SortingAZ.PerformClick()
                 Assert.Equal("Bakara (002)", form.TreeView.Nodes(10).Text)
                 Assert.Equal("2/Bakara-1", form.TreeView.Nodes(10).Nodes(0).Text)
                 Assert.Equal("YARDIM", form.TreeView.Nodes(114).Text)
                 Assert.True(form.SortingAZ.Checked And Not form.Sorting19.Checked)
                 ' The Mealler button opens the tree in number order again.
                 form.Tab1ToolStrip.PerformClick()
                 Assert.Equal("1/Fâtiha", form.TreeView.Nodes(0).Text)
                 Assert.True(form.Sorting19.Checked And Not form.SortingAZ.Checked)
             End Sub)
    End Sub

    ''' <summary>
    ''' Choosing a sura and then another tab must replace the tree with the topics rather than keep
    ''' the sura nodes.
    ''' </summary>
    <Fact>
    Public Sub ChangingTabAfterChoosingANodeLoadsTheNewTree()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.Tab1ToolStrip.PerformClick()
                 form.TreeView.SelectedNode = form.TreeView.Nodes(2)
                 form.Tab2ToolStrip.PerformClick()
                 Assert.Equal({"1. Besmele", "2. Tevhid"}, Texts(form.TreeView.Nodes))
             End Sub)
    End Sub

    ''' <summary>
    ''' Setting SelectedNode raises AfterSelect only because Explorer gave the tree its window, and
    ''' that is what updates the caption. The besmele line appears for sura 112 but not for 1 or 9.
    ''' </summary>
    <Fact>
    Public Sub SuraPageShowsTitleBesmeleAndEveryAyet()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.Tab1ToolStrip.PerformClick()
                 form.TreeView.SelectedNode = form.TreeView.Nodes(111)
                 Assert.Equal("112/İhlâs - Kelime Kelime Kur'an Meali", form.Text)
                 Dim page As String = Commander.BringMyHTML(1, form.TreeView.SelectedNode.Text)
                 Assert.Contains("<p class=helmet>İhlâs</p>", page)
                 Assert.Contains("<p class=besmele>Bismillâhirrahmânirrahîm</p>", page)
                 Assert.Contains("<div class=myGreen align=justify><span><b><i>112/İhlâs-4: </i></b></span><span class=myGreen><b><i>Ve lem yekün lehû küfüven ehad.</i></b></span></div>Hiçbir şey O'na denk değildir.", page)
                 Assert.DoesNotContain("besmele", Commander.BringMyHTML(1, "1/Fâtiha"))
                 Assert.DoesNotContain("besmele", Commander.BringMyHTML(1, "9/Tevbe"))
             End Sub)
    End Sub

    ''' <summary>
    ''' Nodes(0).Nodes(4) is the fifth ayet of the first sura; its page carries the Arabic, the
    ''' transliteration, the translation and a word table, while 1/Fâtiha-3 has no word rows and so
    ''' no kelimeler section.
    ''' </summary>
    <Fact>
    Public Sub AyetPageShowsArabicTransliterationTranslationAndWords()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.Tab1ToolStrip.PerformClick()
                 form.TreeView.SelectedNode = form.TreeView.Nodes(0).Nodes(4)
                 Dim page As String = Commander.BringMyHTML(1, form.TreeView.SelectedNode.Text)
                 Assert.Contains("<p class=helmet>1/Fâtiha-5</p>", page)
                 Assert.Contains("<p align=center class=""arabic""><b>إياك نعبد وإياك نستعين</b></p>", page)
                 Assert.Contains("<div class=myGreen><b><i>İyyâke na'büdü ve iyyâke neste'în.</i></b></div>", page)
                 Assert.Contains("Yalnız sana ibadet eder, yalnız senden yardım dileriz.", page)
                 Assert.Contains("<td width=30%>نستعين</td><td>: yardım dileriz</td>", page)
                 Assert.DoesNotContain("kelimeler", Commander.BringMyHTML(1, "1/Fâtiha-3"))
             End Sub)
    End Sub

    ''' <summary>
    ''' A topic page expands each &lt;&lt;&lt;sura-ayet&gt;&gt;&gt; in its text into that ayet with
    ''' its translation, leaves no raw &lt;&lt;&lt; behind and shows only the ayets referenced.
    ''' </summary>
    <Fact>
    Public Sub TopicsTreeAndPageWithItsAyets()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.Tab2ToolStripMenuItem.PerformClick()
                 Assert.Equal({"1. Besmele", "2. Tevhid"}, Texts(form.TreeView.Nodes))
                 form.TreeView.SelectedNode = form.TreeView.Nodes(0)
                 Dim page As String = Commander.BringMyHTML(2, form.TreeView.SelectedNode.Text)
                 Assert.Contains("<b>Besmele</b>, her işe", page)
                 Assert.Contains("1/Fâtiha-3: ", page)
                 Assert.Contains("Besmele, Rahmân ve Rahîm isimlerini bir arada anar.", page)
                 Assert.DoesNotContain("<<<", page)
                 Assert.DoesNotContain("1/Fâtiha-4: ", page)
             End Sub)
    End Sub

    ''' <summary>
    ''' A term page shows the definition, then for each quran_use its sentence and its own search
    ''' count, here a 2 and a 1 for Rahmân.
    ''' </summary>
    <Fact>
    Public Sub TermsTreeAndPageWithTheAyetsOfEachUse()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.Tab3ToolStrip.PerformClick()
                 Assert.Equal({"1. Rahmân", "2. Samed"}, Texts(form.TreeView.Nodes))
                 form.TreeView.SelectedNode = form.TreeView.Nodes(0)
                 Dim page As String = Commander.BringMyHTML(3, form.TreeView.SelectedNode.Text)
                 Assert.Contains("<p>Dünyada bütün yaratılmışlara merhamet eden.</p><hr>", page)
                 Assert.Contains("<p class=helmet>Cümle içinde</p><p>Rahmân olan Allah, kullarına merhamet eder.</p>", page)
                 Assert.Contains("<b>Toplam 2 ayet bulundu.</b>", page)
                 Assert.Contains("<b>Toplam 1 ayet bulundu.</b>", page)
                 Assert.Contains("<div><b><i>1/Fâtiha-5</i></b></div>", page)
                 ' A use that ends with a line break adds no phrase of its own.
                 File.WriteAllText(Commander.FileKey, File.ReadAllText(Commander.FileKey).Replace("<quran_use>Samed</quran_use>", "<quran_use>Samed" & vbCrLf & "</quran_use>"))
                 page = Commander.BringMyHTML(3, form.TreeView.Nodes(1).Text)
                 ' With Samed's use now ending in CRLF, exactly one Toplam count may remain, so
                 ' its first and last positions must match.
                 Assert.Equal(page.IndexOf("<b>Toplam 1 ayet bulundu.</b>"), page.LastIndexOf("<b>Toplam"))
             End Sub)
    End Sub

    ''' <summary>
    ''' The help tree has four nodes and checks Tab4; choosing a node sets the caption, and its page
    ''' is RenderOneHelpRow of the node index. From the sura tree, both the Contents item and the
    ''' Tab4 button must bring the help tree back.
    ''' </summary>
    <Fact>
    Public Sub HelpTreeAndPages()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.btnYardim.PerformClick()
                 Assert.Equal({"Yardım", "Sure ve ayet mealleri", "Tasavvuf konuları", "Tasavvuf terimleri sözlüğü"}, Texts(form.TreeView.Nodes))
                 Assert.True(form.Tab4ToolStrip.Checked)
                 form.TreeView.SelectedNode = form.TreeView.Nodes(2)
                 Assert.Equal("Tasavvuf konuları - Kelime Kelime Kur'an Meali", form.Text)
                 Assert.Contains("Dizinden bir konu seçin", Commander.RenderOneHelpRow(form.TreeView.SelectedNode.Index))
                 For Each helpItem As ToolStripItem In New ToolStripItem() {form.ContentsToolStripMenuItem, form.Tab4ToolStrip}
                     form.Tab1ToolStrip.PerformClick()
                     helpItem.PerformClick()
                     Assert.Equal("Yardım", form.TreeView.Nodes(0).Text)
                 Next
             End Sub)
    End Sub

    ''' <summary>
    ''' Previous and next stay among the selected node's siblings: of the two topics, the first
    ''' disables previous and the second disables next.
    ''' </summary>
    <Fact>
    Public Sub PreviousAndNextMoveAmongSiblingsWhereTheyCan()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.Tab2ToolStrip.PerformClick()
                 form.TreeView.SelectedNode = form.TreeView.Nodes(0)
                 Assert.False(form.tsOnceki.Enabled)
                 Assert.True(form.tsSonraki.Enabled)
                 form.tsSonraki.PerformClick()
                 Assert.Equal("2. Tevhid", form.TreeView.SelectedNode.Text)
                 Assert.True(form.tsOnceki.Enabled)
                 Assert.False(form.tsSonraki.Enabled)
                 form.tsOnceki.PerformClick()
                 Assert.Equal("1. Besmele", form.TreeView.SelectedNode.Text)
             End Sub)
    End Sub

End Class
