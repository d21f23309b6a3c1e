Imports System.web
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainExplorer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents SplitContRight As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents toolBtnBaski As System.Windows.Forms.ToolStripButton
    Friend WithEvents MnuKelimeKelimeKuranMealiWeb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdKonular As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TasavvufTerimleriniGuncelleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuKelimeKelimeKuranMealiContact As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tab1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tab2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tab3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents YazıBoyutuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS24pt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS16pt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS12pt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS8pt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS32pt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents UpdAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UstIkonluMenu As System.Windows.Forms.ToolStrip

    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ARAPic_GGUseOnly As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SearchBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnSearchTR As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSearchAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HTMLUstMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents CopyToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyAllToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolBtnFontSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS32pt2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS24pt2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS16pt2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS12pt2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FS8pt2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents DownloadAllButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnYardim As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeceneklerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VW1W As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VW1B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VW2B As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser1SagMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TS_SelAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TS_Copy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_CopyAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents YazdırToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_FS_32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TS_FS_24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FoldersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TreeNodeImageList As System.Windows.Forms.ImageList
    Friend WithEvents UpdAyetler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
