Imports System.Diagnostics
Imports System.Xml
Imports RG.KelimeKelimeKuranMeali

''' <summary>
''' The web service's stand-in from stubs/, run for these tests on the address in My.Settings. It
''' reads its data files on every call, from a folder that each test fills.
''' </summary>
Public NotInheritable Class StandIn
    Implements IDisposable

    ''' <summary>
    ''' Unique per fixture instance, so no run reads files left by an earlier one; the server reads
    ''' this folder on every call, which lets Serve change its answers between tests without a
    ''' restart.
    ''' </summary>
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "kkkm-stub-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly server As Process

    ''' <summary>
    ''' Starts KuranByRGXMLV1Stub.exe under mono with the data folder and, as its listener prefix,
    ''' the scheme, host and port of the service address in My.Settings plus a slash, so the
    ''' program's own calls reach it unchanged.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(DataFolder)
        Dim stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "stub")
        Dim address As New Uri(Global.RG.KelimeKelimeKuranMeali.My.MySettings.Default.KelimeKelimeKuranMeali_KuranByRGXMLV1_KuranByRGXMLV1)
        server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(stub, "KuranByRGXMLV1Stub.exe") & """ """ & DataFolder & """ " &
                                                    address.GetLeftPart(UriPartial.Authority) & "/") With {.UseShellExecute = False})
        ' Waits until the port accepts a TCP connection, trying up to 100 times 100 ms apart,
        ' about ten seconds in all; the first connect that succeeds shows the listener is up and
        ' ends the loop.
        For attempt As Integer = 1 To 100
            Try
                Using client As New Net.Sockets.TcpClient(address.Host, address.Port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                System.Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Gives the stand-in its shipped data files, with the named ones replaced by the given texts.
    ''' </summary>
    Public Sub Serve(ParamArray ByVal replaced() As String)
        ' Copies every shipped .xml file over what is there, so each call undoes files a previous
        ' test replaced.
        For Each shipped As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "stub"), "*.xml")
            File.Copy(shipped, Path.Combine(DataFolder, Path.GetFileName(shipped)), True)
        Next
        ' replaced holds name and text pairs: each even index is a file name and the next item its
        ' whole new content, e.g. "terimler.xml", "<terimler></terimler>".
        For i As Integer = 0 To replaced.Length - 1 Step 2
            File.WriteAllText(Path.Combine(DataFolder, replaced(i)), replaced(i + 1))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ends the server process when xUnit disposes the class fixture after the last test of
        ' ServiceTests.
        server.Kill()
    End Sub

End Class

''' <summary>
''' Registration and the four updates, against the running stand-in.
''' </summary>
Public Class ServiceTests
    Implements IClassFixture(Of StandIn)

    Private ReadOnly service As StandIn

    ''' <summary>
    ''' xUnit builds one StandIn for all tests of this class but a new ServiceTests for each test,
    ''' so Serve here restores the shipped data before every test; tests wanting other answers call
    ''' Serve again with their replacements.
    ''' </summary>
    Public Sub New(ByVal service As StandIn)
        Me.service = service
        service.Serve()
    End Sub

    ''' <summary>
    ''' Every text the status bar shows while the step runs.
    ''' </summary>
    Private Shared Function StatusTexts(ByVal form As MainExplorer, ByVal stepToRun As Action) As List(Of String)
        ' The list holds only texts set while stepToRun runs on this thread; the handler is
        ' removed afterwards so later steps on the same form add nothing.
        Dim seen As New List(Of String)
        Dim record As EventHandler = Sub() seen.Add(form.StatusLabel.Text)
        AddHandler form.StatusLabel.TextChanged, record
        stepToRun()
        RemoveHandler form.StatusLabel.TextChanged, record
        Return seen
    End Function

    Private Shared Function Translation(ByVal sure As Integer, ByVal ayet As Integer) As String
        ' Loads the meal file anew on each call so it reflects what an update has just written.
        Dim meal As New XmlDocument
        meal.Load(Commander.fileMeal)
        Return Commander.AyetinTercumesiNedir(meal, sure, ayet)
    End Function

    ''' <summary>
    ''' The server answers CreateMyActivationCode_v1 with an empty result, so after OK the dialog
    ''' stays open with both buttons disabled and the settings file is unchanged.
    ''' </summary>
    <Fact>
    Public Sub RegistrationIsRefusedAndNothingIsSaved()
        OnUi(Sub()
                 NewDataFolder("Ali Veli", "ali@ornek.com")
                 Dim settings As String = File.ReadAllText(Commander.FileRSS)
                 Dim dialog As New LoginForm1
                 dialog.Show()
                 ' Name and mail come prefilled from FrxName and FrxMail, which NewDataFolder
                 ' wrote into dtRSS.xml.
                 Assert.Equal("Ali Veli", dialog.FullnameTextBox.Text)
                 Assert.Equal("ali@ornek.com", dialog.EmailTextBox.Text)
                 Assert.True(dialog.OK.Enabled)
                 dialog.OK.PerformClick()
                 Assert.False(dialog.OK.Enabled Or dialog.Cancel.Enabled)
                 Assert.True(dialog.Visible)
                 Assert.Equal(settings, File.ReadAllText(Commander.FileRSS))
                 dialog.Dispose()
             End Sub)
    End Sub

    ''' <summary>
    ''' OK stays disabled with an empty name or a mail lacking a dot after the @, and turns on once
    ''' both are valid; Cancel disposes the dialog rather than just hiding it.
    ''' </summary>
    <Fact>
    Public Sub RegistrationNeedsANameAndAValidMailAndCancelCloses()
        OnUi(Sub()
                 NewDataFolder("", "ali@ornek.com")
                 Dim dialog As New LoginForm1
                 dialog.Show()
                 Assert.False(dialog.OK.Enabled)
                 dialog.FullnameTextBox.Text = "Ali Veli"
                 dialog.EmailTextBox.Text = "ali@ornek"
                 Assert.False(dialog.OK.Enabled)
                 dialog.EmailTextBox.Text = "ali.veli@ornek.com.tr"
                 Assert.True(dialog.OK.Enabled)
                 dialog.Cancel.PerformClick()
                 Assert.True(dialog.IsDisposed)
             End Sub)
    End Sub

    ''' <summary>
    ''' The shipped konular.xml holds three konu elements, so KonuAdedi_v1 answers 3 and the server
    ''' turns each konuID n from 1 to 3 into the nth konu.
    ''' </summary>
    <Fact>
    Public Sub UpdateTopicsRewritesTheTopicsFile()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 Dim texts As List(Of String) = StatusTexts(form, Sub() form.UpdKonular.PerformClick())
                 ' One status text per topic, then a single space that clears the bar; the
                 ' progress bar's Maximum is the count minus one, here 2.
                 Assert.Equal({"Konu 1 / 3 güncelleniyor", "Konu 2 / 3 güncelleniyor", "Konu 3 / 3 güncelleniyor", " "}, texts)
                 Assert.Equal(2, form.prgStts.Maximum)
                 form.Tab2ToolStrip.PerformClick()
                 Assert.Equal("3. İhlâs", form.TreeView.Nodes(2).Text)
                 ' The s_desc text was sent with its tags as %3c and %3e, yet the page must show
                 ' real bold tags and an expanded ayet reference.
                 Dim page As String = Commander.BringMyHTML(2, form.TreeView.Nodes(0).Text)
                 Assert.Contains("<b>Sabır</b>, darlıkta", page)
                 Assert.Contains("1/Fâtiha-5: ", page)
             End Sub)
    End Sub

    ''' <summary>
    ''' TerimlerXML_v1 answers KCnt 3 and key_1 to key_3, each the escaped inner XML of one terim;
    ''' the rewritten dtKey.xml then yields three tree nodes and a page with definition and search
    ''' counts.
    ''' </summary>
    <Fact>
    Public Sub UpdateTermsRewritesTheTermsFile()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 Dim texts As List(Of String) = StatusTexts(form, Sub() form.TasavvufTerimleriniGuncelleToolStripMenuItem.PerformClick())
                 Assert.Equal({"Terim 1 / 3 güncelleniyor", "Terim 2 / 3 güncelleniyor", "Terim 3 / 3 güncelleniyor", " "}, texts)
                 form.Tab3ToolStrip.PerformClick()
                 Assert.Equal("3. Ehad", form.TreeView.Nodes(2).Text)
                 Dim page As String = Commander.BringMyHTML(3, form.TreeView.Nodes(0).Text)
                 Assert.Contains("<p>Ahirette yalnız müminlere merhamet eden.</p>", page)
                 Assert.Contains("<b>Toplam 2 ayet bulundu.</b>", page)
                 Assert.Contains("<div><b><i>1/Fâtiha-6</i></b></div>", page)
             End Sub)
    End Sub

    ''' <summary>
    ''' The client's dbMeal.xml starts at ver_id 1; the server returns every revision numbered above
    ''' 1 in file order and ver_id 4, and 112/İhlâs-2 comes twice, with the later text kept.
    ''' </summary>
    <Fact>
    Public Sub UpdateTranslationsAppliesTheNewerRevisions()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 Dim texts As List(Of String) = StatusTexts(form, Sub() form.UpdAyetler.PerformClick())
                 Assert.Equal({"112/İhlâs-2 güncelleniyor", "108/Kevser-1 güncelleniyor", "112/İhlâs-2 güncelleniyor", " "}, texts)
                 Assert.Contains("<ver_id>4</ver_id>", File.ReadAllText(Commander.fileMeal))
                 Assert.Equal("Biz sana Kevser'i verdik.", Translation(108, 1))
                 Assert.Equal("Allah Samed'dir; her şey O'na muhtaçtır, O hiçbir şeye muhtaç değildir.", Translation(112, 2))
                 Assert.Contains("Biz sana Kevser'i verdik.", Commander.BringMyHTML(1, "108/Kevser"))
             End Sub)
    End Sub

    ''' <summary>
    ''' Runs the full update once from the menu item and once from the toolbar button, each with
    ''' fresh files and a new form, expecting the single updates' results: three topics, three
    ''' terms, ver_id 4, menu and tree enabled again, and the 115-node sura tree.
    ''' </summary>
    <Fact>
    Public Sub UpdateAllFromTheMenuAndTheButton()
        OnUi(Sub()
                 For Each update As Func(Of MainExplorer, ToolStripItem) In New Func(Of MainExplorer, ToolStripItem)() {Function(f) f.UpdAll, Function(f) f.DownloadAllButton}
                     NewDataFolder()
                     Dim form As MainExplorer = Explorer()
                     update(form).PerformClick()
                     Assert.Contains("<FCnt>3</FCnt>", File.ReadAllText(Commander.FileSubj))
                     Assert.Contains("<KCnt>3</KCnt>", File.ReadAllText(Commander.FileKey))
                     Assert.Contains("<ver_id>4</ver_id>", File.ReadAllText(Commander.fileMeal))
                     Assert.True(form.MenuStrip.Enabled And form.TreeView.Enabled)
                     Assert.Equal(115, form.TreeView.Nodes.Count)
                 Next
             End Sub)
    End Sub

    ''' <summary>
    ''' Worked case: the client asks after ver_id 2. Revision 2 is not newer, so 2:1 stays empty; 3
    ''' and 4 both touch 2:2 and 4, applied last, wins; 5 holds no &lt; or &gt;, so the server
    ''' passes its %3c forms through and the test expects real tags back. The highest no, 5, becomes
    ''' ver_id.
    ''' </summary>
    <Fact>
    Public Sub OnlyNewerRevisionsApplyAndTheNewestTextOfAnAyetWins()
        OnUi(Sub()
                 service.Serve("ayetler.xml", "<ayetler><ayet no=""2"" sure=""2"" ayet=""1"">Eski</ayet><ayet no=""3"" sure=""2"" ayet=""2"">Yeni</ayet>" &
                               "<ayet no=""4"" sure=""2"" ayet=""2"">En yeni</ayet><ayet no=""5"" sure=""2"" ayet=""3"">%3cb%3eKalın%3c/b%3e</ayet></ayetler>")
                 NewDataFolder()
                 File.WriteAllText(Commander.fileMeal, File.ReadAllText(Commander.fileMeal).Replace("<ver_id>1</ver_id>", "<ver_id>2</ver_id>"))
                 Explorer().UpdAyetler.PerformClick()
                 Assert.Contains("<ver_id>5</ver_id>", File.ReadAllText(Commander.fileMeal))
                 Assert.Equal("", Translation(2, 1))
                 Assert.Equal("En yeni", Translation(2, 2))
                 Assert.Equal("<b>Kalın</b>", Translation(2, 3))
                 Dim meal As String = File.ReadAllText(Commander.fileMeal)
                 ' A second update asks after 5, gets ver_id 5 with no ver_N entries, and must
                 ' leave the file identical.
                 Explorer().UpdAyetler.PerformClick()
                 Assert.Equal(meal, File.ReadAllText(Commander.fileMeal))
             End Sub)
    End Sub

    ''' <summary>
    ''' An empty terimler.xml makes the server answer KCnt 0 with no keys; the terms file must not
    ''' be emptied.
    ''' </summary>
    <Fact>
    Public Sub NoTermsLeaveTheTermsFileAsItWas()
        OnUi(Sub()
                 service.Serve("terimler.xml", "<terimler></terimler>")
                 NewDataFolder()
                 Dim terms As String = File.ReadAllText(Commander.FileKey)
                 Explorer().TasavvufTerimleriniGuncelleToolStripMenuItem.PerformClick()
                 Assert.Equal(terms, File.ReadAllText(Commander.FileKey))
             End Sub)
    End Sub

End Class
