' Collects a full name and email and enables OK once a name is present and the email matches the
' pattern. OK then requests an activation code from KuranByRGXMLV1. A 20-character code is saved
' through Commander, the form closes, and MainExplorer's menus and left panel are revealed in
' stages.
Imports System.Text.RegularExpressions
Imports System.Threading
Imports System.Windows.Forms

Partial Public Class LoginForm1

    Public Const RegExpEmail As String = "\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim emel As String
        Dim aktivasyon As String
        Dim isim_soyisim As String
        Dim myKabul As New KuranByRGXMLV1.KuranByRGXMLV1


        isim_soyisim = Me.FullnameTextBox.Text
        emel = Me.EmailTextBox.Text
        ' Both buttons are disabled before the code is generated, and nothing in this handler
        ' turns them back on.
        OK.Enabled = False
        Cancel.Enabled = False

        aktivasyon = myKabul.CreateMyActivationCode_v1(isim_soyisim, emel)
        ' Only a code of exactly 20 characters counts as activation. With any other length,
        ' nothing is saved or shown.
        If aktivasyon.Length = 20 Then
            Me.Label2.Text = Commander.GetMYStr("strActivated", Nothing)
            MainExplorer.WebBrowser1.DocumentText = Commander.RenderOneResxOnHTML("strActivated")
            Commander.SaveMyActtivationCode(isim_soyisim, emel, aktivasyon)
            Thread.Sleep(1000)
            Me.Close()
            ' DoEvents between the sleeps lets pending UI messages run, so each MainExplorer
            ' change is painted before the next pause.
            Application.DoEvents()
            Thread.Sleep(2000)
            MainExplorer.UstIkonluMenu.Visible = True
            System.Threading.Thread.Sleep(2000)
            Application.DoEvents()
            MainExplorer.MenuStrip.Visible = True
            MainExplorer.SplitContALL.Panel1Collapsed = False
            Application.DoEvents()
            myKabul.Dispose()
        End If
    End Sub
    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        Me.Close()

    End Sub

    Private Sub LoginForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Label1.Text = Commander.GetMYStr("FormMain.text", Nothing)
        Me.Label2.Text = Commander.GetMYStr("strRegister.desc", Nothing)
        MainExplorer.Lbl_1.Text = Commander.GetMYStr("strRegister", Nothing)
        Dim ismi, emel As String
        ismi = Commander.GetMyName()
        emel = Commander.GetMyMail()
        Me.FullnameTextBox.Text = ismi
        Me.EmailTextBox.Text = emel

    End Sub

    Private Sub EmailTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailTextBox.TextChanged
        Dim mail, ismi As String

        ismi = Me.FullnameTextBox.Text
        mail = Me.EmailTextBox.Text
        ' When the name is empty the handler returns early and leaves OK in whatever state it had.
        If ismi = "" Then Exit Sub
        If Regex.IsMatch(mail, RegExpEmail) Then  ' True olduğu zaman durumu için


            OK.Enabled = Regex.IsMatch(mail, RegExpEmail) 'Mail Doğrumu diye bakıyoruz

        End If

    End Sub
End Class
