' Runs the main window: on load it prepares panels, creates a blank RSS file when none exists,
' checks activation, then selects the first tab and attaches the context menus. The checked tab
' button decides how LoadTree fills the TreeView and how TreeView_AfterSelect turns the selected
' node into HTML for WebBrowser1. The previous and next buttons walk sibling nodes, and every
' selection recomputes whether those buttons are enabled. The remaining handlers toggle the
' toolbar, status bar and folder pane, or run select, copy, paste and print on either the browser
' or RichTextBox1.
#Region "Importing Libraries"

Imports System.Web
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing.Printing

#End Region

Partial Public Class MainExplorer
	Inherits System.Windows.Forms.Form

#Region "Functions Related to Form Load"

	''' <summary>
	''' Each Thread.Sleep blocks the UI thread, and the DoEvents after it then processes the window
	''' messages queued during the pause, so the form can repaint between steps.
	''' </summary>
	Private Sub MainExplorer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' The right split's first panel starts hidden; btnMatba_Click is what shows it again.
		SplitContRight.Panel1Collapsed = True

		' The blank RSS data is created only when FileRSS is missing, so an existing file is never
		' replaced here.
		If Not System.IO.File.Exists(FileRSS) Then
			CreateBlankDtRSS()
			System.Threading.Thread.Sleep(1000)
			System.Windows.Forms.Application.DoEvents()
		End If
		' btnMatba is only ever made visible here, and only when CanIUseMatbaa returns True.
		If CanIUseMatbaa() Then btnMatba.Visible = True
		UserCheck()

		System.Threading.Thread.Sleep(1000)
		System.Windows.Forms.Application.DoEvents()

		' Or does not short-circuit, so all three Exists calls run; a missing file only adds a
		' half-second wait and nothing is created.
		If (System.IO.File.Exists(fileMeal) = False) Or
			(System.IO.File.Exists(FileKey) = False) Or
			(System.IO.File.Exists(FileSubj) = False) Then
			System.Threading.Thread.Sleep(500)
		End If

		prgStts.Visible = False
		System.Threading.Thread.Sleep(500)
		System.Windows.Forms.Application.DoEvents()
		' The font and view checks run before TabChanger(1), which is the last step touching
		' content before the context menus are attached.
		FontChecker()
		VWChecker()
		TabChanger(1)

		' Both context menus are attached in code rather than by the designer, so
		' RichTextSagMenu's RT items only reach the user through this assignment.
		RichTextBox1.ContextMenuStrip = Me.RichTextSagMenu
		WebBrowser1.ContextMenuStrip = Me.WebBrowser1SagMenu

	End Sub

	''' <summary>
	''' An unactivated user gets help row -1 in the browser, a form stripped of its menu strip,
	''' toolbar and folder pane, and a modal login. An activated user only gets DownloadAllButton
	''' enabled.
	''' </summary>
	Private Function UserCheck() As Boolean
		Dim priBl As Boolean = AmIActivated()
		Dim priFr As LoginForm1
		If priBl = False Then
			WebBrowser1.DocumentText = RenderOneHelpRow(-1)
			MenuStrip.Visible = False
			Me.UstIkonluMenu.Visible = False
			SplitContALL.Panel1Collapsed = True
			priFr = New LoginForm1
			' ShowDialog blocks until the login form closes; MainExplorer_Load resumes only after
			' that.
			priFr.ShowDialog()
			System.Threading.Thread.Sleep(1000)
			System.Windows.Forms.Application.DoEvents()
		Else
			System.Windows.Forms.Application.DoEvents()
			DownloadAllButton.Enabled = True
		End If

	End Function

#End Region

#Region "Toolbar Functions"

	''' <summary>
	''' Builds the window caption from the node text and the resource string. With itemText "Abc"
	''' and a resource of "Main", both the title and the status label read "Abc - Main". An empty
	''' itemText leaves just "Main".
	''' </summary>
	Private Sub GetMyText(ByVal itemText As String)
		Dim caption As String
		Me.Lbl_1.Text = ""
		If itemText <> "" Then
			caption = itemText & " - " & GetMYStr("FormMain.text", Nothing)
		Else
			caption = GetMYStr("FormMain.text", Nothing)
		End If
		Me.Text = caption
		Me.StatusLabel.Text = caption
	End Sub

	''' <summary>
	''' Rebuilds the tree for the current tab. Only the tab 1 fill takes the SortingAZ state, so the
	''' sort button affects no other tab.
	''' </summary>
	Private Sub LoadTree()

		' Clearing first keeps nodes from a previous tab from mixing with the new fill. The choice
		' is dropped first, so the clear moves no selection onto an old tab's node.
		TreeView.SelectedNode = Nothing
		TreeView.Nodes.Clear()

		Dim tabNo As Integer
		Dim sortAZ As Boolean = Me.SortingAZ.Checked

		' The last checked tab wins. With none checked, tabNo stays 0 and the help tree is
		' loaded.
		If Me.Tab1ToolStrip.Checked = True Then tabNo = 1
		If Me.Tab2ToolStrip.Checked = True Then tabNo = 2
		If Me.Tab3ToolStrip.Checked = True Then tabNo = 3
		If Me.Tab4ToolStrip.Checked = True Then tabNo = 4

		' Tab 4 and the no-tab case both fall through to the help tree.
		If tabNo = 1 Then
			FillTreeViewAsSureler(TreeView, sortAZ)
		ElseIf tabNo = 2 Then
			FillTreeViewAsKonular(TreeView)
		ElseIf tabNo = 3 Then
			FillTreeViewAsKeywords(TreeView)
		Else
			FillTreeViewAsHelp(TreeView)
		End If

	End Sub

#End Region

#Region "Menu Functions"

	Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
		Me.Close()
	End Sub

	Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
		' Checked is flipped here and then copied to Visible, so the check mark and the toolbar
		' agree after every click.
		Me.ToolBarToolStripMenuItem.Checked = Not Me.ToolBarToolStripMenuItem.Checked
		Me.UstIkonluMenu.Visible = Me.ToolBarToolStripMenuItem.Checked
	End Sub

	Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
		Me.StatusBarToolStripMenuItem.Checked = Not (Me.StatusBarToolStripMenuItem.Checked)
		Me.StatusStrip.Visible = Me.StatusBarToolStripMenuItem.Checked
	End Sub

	''' <summary>
	''' Shared by the menu item and the toolbar button so their check marks stay in step. The pane
	''' is collapsed exactly when the check is off.
	''' </summary>
	Private Sub ToggleFoldersVisible()
		Me.FoldersToolStripMenuItem.Checked = Not Me.FoldersToolStripMenuItem.Checked
		Me.FolderToolStripButton.Checked = Me.FoldersToolStripMenuItem.Checked
		Me.SplitContALL.Panel1Collapsed = Not Me.FoldersToolStripMenuItem.Checked
	End Sub

	Private Sub FoldersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FoldersToolStripMenuItem.Click
		ToggleFoldersVisible()
	End Sub

	Private Sub FoldersToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	End Sub

	Private Sub FolderToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderToolStripButton.Click
		ToggleFoldersVisible()
	End Sub

	''' <summary>
	''' Lines ending in LF alone are turned into CRLF before rendering. For example "a" + LF + "b"
	''' passes the first Replace unchanged and becomes "a" + CRLF + "b" after the second. The result
	''' goes through ChangeMyStringToMyArray with True into the browser.
	''' </summary>
	Private Sub toolBtnBaski_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolBtnBaski.Click
		Dim pageText As String = RichTextBox1.Text
		pageText = pageText.Replace(vbCr, vbCrLf)
		pageText = pageText.Replace(vbLf, vbCrLf)
		Me.WebBrowser1.DocumentText = Commander.ChangeMyStringToMyArray(pageText, True)
	End Sub

	''' <summary>
	''' Checked takes the old collapsed value, so it is on exactly when the panel is now shown. A
	''' collapsed panel opens and the button becomes checked.
	''' </summary>
	Private Sub btnMatba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMatba.Click
		Dim wasCollapsed As Boolean = SplitContRight.Panel1Collapsed
		SplitContRight.Panel1Collapsed = Not wasCollapsed
		btnMatba.Checked = wasCollapsed
	End Sub

	Private Sub tsOnceki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsOnceki.Click
		' A node with empty text blocks the move, so navigation never steps onto a blank entry.
		If TreeView.SelectedNode.PrevNode Is Nothing Then Exit Sub
		If TreeView.SelectedNode.PrevNode.Text <> "" Then
			TreeView.SelectedNode = TreeView.SelectedNode.PrevNode
		End If
	End Sub

	Private Sub tsSonraki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSonraki.Click
		' Same rule as the previous button, looking forward to the next sibling.
		If TreeView.SelectedNode.NextNode Is Nothing Then Exit Sub
		If TreeView.SelectedNode.NextNode.Text <> "" Then
			TreeView.SelectedNode = TreeView.SelectedNode.NextNode
		End If

	End Sub

	''' <summary>
	''' Renders the newly selected node. Setting SelectedNode from tsOnceki or tsSonraki also raises
	''' this event, so button moves go through the same path.
	''' </summary>
	Private Sub TreeView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView.AfterSelect

		Dim tabNo As Integer
		Dim itemText As String

		' Tab four maps to 0 here, unlike LoadTree, so it takes the help branch below. If no tab
		' is checked, tabNo also stays 0, and when several are checked the last one wins.
		If Me.Tab1ToolStrip.Checked = True Then tabNo = 1
		If Me.Tab2ToolStrip.Checked = True Then tabNo = 2
		If Me.Tab3ToolStrip.Checked = True Then tabNo = 3
		If Me.Tab4ToolStrip.Checked = True Then tabNo = 0

		' The node's display text is both the caption and the lookup key passed to BringMyHTML for
		' tabs 1 to 3.
		itemText = TreeView.SelectedNode.Text
		GetMyText(itemText)

		If tabNo > 0 Then
			WebBrowser1.DocumentText = Commander.BringMyHTML(tabNo, itemText)
		Else
			' Help content is picked by the node's position among its siblings, not by its text,
			' so reordering help nodes changes which row each one shows.
			Dim nodeIndex As Integer = TreeView.SelectedNode.Index
			WebBrowser1.DocumentText = Commander.RenderOneHelpRow(nodeIndex)
		End If

		' The enabled state mirrors the blank-text rule the two navigation buttons apply, and it
		' is recomputed on every selection.
		If TreeView.SelectedNode.PrevNode Is Nothing Then
			tsOnceki.Enabled = False
		Else
			If TreeView.SelectedNode.PrevVisibleNode.Text <> "" Then
				tsOnceki.Enabled = True
			Else
				tsOnceki.Enabled = False
			End If
		End If

		If TreeView.SelectedNode.NextNode Is Nothing Then
			tsSonraki.Enabled = False
		Else
			If TreeView.SelectedNode.NextVisibleNode.Text <> "" Then
				tsSonraki.Enabled = True
			Else
				tsSonraki.Enabled = False
			End If
		End If

	End Sub

	''' <summary>
	''' Opens the same LoginForm1 dialog that UserCheck shows, modally.
	''' </summary>
	Private Sub KayitOlMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim priFrm As New LoginForm1
		priFrm.ShowDialog()
	End Sub

	Private Sub NedenKayıtOlmalıyımToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		WebBrowser1.DocumentText = Commander.RenderOneResxOnHTML("strWhyActivated")

	End Sub

	''' <summary>
	''' The browser selection goes through the clipboard into SearchBox, replacing whatever the
	''' clipboard held, and SearchNow then runs with False.
	''' </summary>
	Private Sub AramealLatinceOkunuşToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_Search.Click
		Me.WebBrowser1.Document.ExecCommand("Copy", False, 0)
		Me.SearchBox.Text = Clipboard.GetText()
		SearchNow(False)
	End Sub

	Private Sub MnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbout.Click
		Dim aboutBox As New AboutBox1
		aboutBox.ShowDialog()
	End Sub

	Private Sub MnuKelimeKelimeKuranMealiWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuKelimeKelimeKuranMealiWeb.Click
		WebBrowser1.Url = New System.Uri("http://www.sample-site.example")
	End Sub

	Private Sub btnWhatIsNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhatIsNew.Click
		' The activation code from GetMyActCode is appended as the actCode query value of the page
		' loaded into the browser pane.
		Dim strUrl As String = "http://www.sample-site.example/whatisnew.aspx?actCode=" & GetMyActCode()
		WebBrowser1.Url = New System.Uri(strUrl)
	End Sub

	Private Sub MnuKelimeKelimeKuranMealiContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuKelimeKelimeKuranMealiContact.Click
		WebBrowser1.Url = New System.Uri("http://www.sample-site.example/default.aspx?pid=49291")
	End Sub

	Private Sub TS_SelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_SelAll.Click
		Me.WebBrowser1.Document.ExecCommand("SelectAll", False, 0)
	End Sub

	Private Sub TS_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_Copy.Click
		Me.WebBrowser1.Document.ExecCommand("Copy", False, 0)
	End Sub

	Private Sub TS_CopyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_CopyAll.Click
		' Selects everything, copies it, waits half a second, then clears the selection, so the
		' page is not left highlighted while the clipboard keeps the copy.
		Me.WebBrowser1.Document.ExecCommand("SelectAll", False, 0)
		Me.WebBrowser1.Document.ExecCommand("Copy", False, 0)
		System.Threading.Thread.Sleep(500)
		Me.WebBrowser1.Document.ExecCommand("Unselect", False, 0)
	End Sub

	Private Sub TS_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_Print.Click
		Me.WebBrowser1.Print()
	End Sub

	Private Sub TS_ViewSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_ViewSource.Click
		' This only turns on the browser control's built-in context menu; no source is shown by
		' this handler itself.
		Me.WebBrowser1.IsWebBrowserContextMenuEnabled = True
	End Sub

	Private Sub CopyAllToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAllToolStrip.Click
		' Same select, copy, wait, unselect sequence as TS_CopyAll_Click, for the other menu.
		Me.WebBrowser1.Document.ExecCommand("SelectAll", False, 0)
		Me.WebBrowser1.Document.ExecCommand("Copy", False, 0)
		System.Threading.Thread.Sleep(500)
		Me.WebBrowser1.Document.ExecCommand("Unselect", False, 0)
	End Sub

	Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
		Me.WebBrowser1.Document.ExecCommand("SelectAll", False, 0)
	End Sub

	''' <summary>
	''' The toolbar and menu copy and print entries each repeat the same single browser call as
	''' their TS_ counterparts.
	''' </summary>
	Private Sub CopyToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStrip.Click
		Me.WebBrowser1.Document.ExecCommand("Copy", False, 0)
	End Sub

	Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
		Me.WebBrowser1.Document.ExecCommand("Copy", False, 0)
	End Sub

	Private Sub PrintToolStrip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStrip.Click
		Me.WebBrowser1.Print()
	End Sub

	Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
		Me.WebBrowser1.Print()
	End Sub

	''' <summary>
	''' The RT handlers act only on RichTextBox1, whose context menu MainExplorer_Load sets to
	''' RichTextSagMenu.
	''' </summary>
	Private Sub RTSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTSelectAll.Click
		Me.RichTextBox1.SelectAll()
	End Sub

	Private Sub RTCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTCut.Click
		Me.RichTextBox1.Cut()
	End Sub

	Private Sub RTCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTCopy.Click
		Me.RichTextBox1.Copy()
	End Sub

	Private Sub RTCopyAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTCopyAll.Click
		' Unlike the browser copy-all, this leaves the whole text selected afterwards.
		Me.RichTextBox1.SelectAll()
		Me.RichTextBox1.Copy()
	End Sub

	Private Sub RTPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTPaste.Click
		Me.RichTextBox1.Paste()
	End Sub

#End Region

#Region "Designer Created Object Definitions"

	''' <summary>
	''' WithEvents is what lets the Handles clauses above bind to these controls.
	''' </summary>
	Friend WithEvents TS_FS_16 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents TS_FS_12 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents TS_FS_8 As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents TS_Print As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents prgStts As System.Windows.Forms.ToolStripProgressBar
	Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
	Friend WithEvents Lbl_1 As System.Windows.Forms.ToolStripLabel
	Friend WithEvents TS_Search As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents GG_UseOnly As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents FolderToolStripButton As System.Windows.Forms.ToolStripButton
	Friend WithEvents BtnSetDarkness As System.Windows.Forms.ToolStripButton
	Friend WithEvents btnWhatIsNew As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents TS_ViewSource As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents TreeView As System.Windows.Forms.TreeView
	Friend WithEvents SekmeKontrol As System.Windows.Forms.ToolStrip
	''' <summary>
	''' The four tab buttons' Checked states are read by both LoadTree and TreeView_AfterSelect, and
	''' when several are checked the later button wins.
	''' </summary>
	Friend WithEvents Tab1ToolStrip As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
	''' <summary>
	''' SortingAZ's Checked state is passed to FillTreeViewAsSureler when tab 1 is filled.
	''' </summary>
	Friend WithEvents SortingAZ As System.Windows.Forms.ToolStripButton
	Friend WithEvents Sorting19 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents Tab2ToolStrip As System.Windows.Forms.ToolStripButton
	Friend WithEvents Tab3ToolStrip As System.Windows.Forms.ToolStripButton
	Friend WithEvents Tab4ToolStrip As System.Windows.Forms.ToolStripButton
	''' <summary>
	''' Their Enabled state is set by TreeView_AfterSelect after each selection.
	''' </summary>
	Friend WithEvents tsOnceki As System.Windows.Forms.ToolStripButton
	Friend WithEvents tsSonraki As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
	''' <summary>
	''' Shown by MainExplorer_Load when permitted; its Checked state tracks whether the right
	''' split's first panel is open.
	''' </summary>
	Friend WithEvents btnMatba As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
	''' <summary>
	''' Its text is the input that toolBtnBaski_Click converts and renders into the browser.
	''' </summary>
	Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
	Friend WithEvents RichTextSagMenu As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents RTSelectAll As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents RTCopy As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents RTCopyAll As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents RTPaste As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents RTCut As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class
