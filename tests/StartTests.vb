Imports RG.KelimeKelimeKuranMeali

Public Class StartTests

    ''' <summary>
    ''' With dtRSS.xml deleted, Load recreates it from the blankDtRSS.xml resource, hides both
    ''' menus, collapses the tree panel and opens registration modally; the timer is armed before
    ''' Show and cancels the dialog, otherwise Show would not return.
    ''' </summary>
    <Fact>
    Public Sub StartWithoutCodeMakesSettingsHidesMenusAndOpensRegistration()
        OnUi(Sub()
                 NewDataFolder()
                 File.Delete(Commander.FileRSS)
                 Dim form As MainExplorer = Explorer()
                 Dim dialog As LoginForm1 = Nothing
                 WhenOpen(Of LoginForm1)(Sub(d)
                                             dialog = d
                                             d.Cancel.PerformClick()
                                         End Sub)
                 form.Show()
                 Assert.NotNull(dialog)
                 Assert.Equal("Kayıt ol", form.Lbl_1.Text)
                 Assert.Equal(Commander.GetMYStr("blankDtRSS.xml"), File.ReadAllText(Commander.FileRSS))
                 Assert.False(form.MenuStrip.Visible)
                 Assert.False(form.UstIkonluMenu.Visible)
                 Assert.True(form.SplitContALL.Panel1Collapsed)
                 form.Close()
             End Sub)
    End Sub

    ''' <summary>
    ''' AboutBox1_Load builds its labels from My.Application.Info, so the expected text is assembled
    ''' from the same parts; the timer reads them and presses OK, whose close lets the modal call
    ''' return.
    ''' </summary>
    <Fact>
    Public Sub AboutShowsTitleVersionAndDescription()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 Dim title As String = Nothing
                 WhenOpen(Of AboutBox1)(Sub(box)
                                            title = box.LabelTitle.Text & "|" & box.LabelVersion.Text & "|" & box.LabelDescription.Text
                                            box.OKButton.PerformClick()
                                        End Sub)
                 form.MnuAbout.PerformClick()
                 Dim info = Global.RG.KelimeKelimeKuranMeali.My.MyProject.Application.Info
                 Assert.Equal(info.Title & "|Sürüm " & info.Version.ToString & "|" & info.Description, title)
             End Sub)
    End Sub

    ''' <summary>
    ''' Exit must close the main form, leaving it disposed.
    ''' </summary>
    <Fact>
    Public Sub ExitClosesTheProgram()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.ExitToolStripMenuItem.PerformClick()
                 Assert.True(form.IsDisposed)
             End Sub)
    End Sub

End Class
