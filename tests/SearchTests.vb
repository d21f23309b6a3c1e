Imports System.Reflection
Imports RG.KelimeKelimeKuranMeali

''' <summary>
''' Search from the box: the caption shows what ran; the page is what SearchQ and
''' RetunMyArray compute for the same text.
''' </summary>
Public Class SearchTests

    ''' <summary>
    ''' The Enter handler is private, so it is called through reflection with a carriage return as
    ''' the key; anything it throws arrives wrapped in TargetInvocationException.
    ''' </summary>
    Private Shared Sub PressEnter(ByVal form As MainExplorer)
        GetType(MainExplorer).GetMethod("SearchBox_KeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(form, New Object() {form.SearchBox, New KeyPressEventArgs(Chr(13))})
    End Sub

    ''' <summary>
    ''' The form's browser is not read; each page is rebuilt with the call matching the control
    ''' used: the box and the TR button pair with SearchQ True and BlueFind, the all button with
    ''' SearchQ False and GoldFind, and text starting with a semicolon goes to RetunMyArray.
    ''' </summary>
    <Fact>
    Public Sub SearchFromTheBoxAndBothButtons()
        OnUi(Sub()
                 NewDataFolder()
                 Dim form As MainExplorer = Explorer()
                 form.SearchBox.Text = "yola"
                 PressEnter(form)
                 Assert.Equal("yola - Kelime Kelime Kur'an Meali", form.Text)
                 Assert.True(form.btnSearchTR.Enabled And form.btnSearchAll.Enabled)
                 Dim page As String = Commander.SearchQ("yola", True)
                 Assert.Contains("<b>Toplam 1 ayet bulundu.</b>", page)
                 Assert.Contains("Bizi doğru <SPAN class=""BlueFind""><b>yola</b></SPAN> ilet.", page)

                 form.SearchBox.Text = "ehad"
                 form.btnSearchAll.PerformClick()
                 Assert.Equal("ehad - Kelime Kelime Kur'an Meali", form.Text)
                 page = Commander.SearchQ("ehad", False)
                 Assert.Contains("<b>Toplam 2 ayet bulundu.</b>", page)
                 Assert.Contains("Kul hüvallâhü <SPAN class=""GoldFind""><b>ehad</b></SPAN>.", page)
                 Assert.Contains("<b>Toplam 0 ayet bulundu.</b>", Commander.SearchQ("ehad", True))

                 form.SearchBox.Text = ";1-2~3"
                 form.btnSearchTR.PerformClick()
                 Assert.Equal(";1-2~3 - Kelime Kelime Kur'an Meali", form.Text)
                 page = Commander.RetunMyArray(";1-2~3", True, "-")
                 Assert.Contains("1/Fâtiha-2: ", page)
                 Assert.Contains("1/Fâtiha-3: ", page)
                 Assert.DoesNotContain("1/Fâtiha-4: ", page)

                 ' A one-letter query runs nothing, so the caption still names the previous
                 ' search.
                 form.SearchBox.Text = "a"
                 form.btnSearchAll.PerformClick()
                 Assert.Equal(";1-2~3 - Kelime Kelime Kur'an Meali", form.Text)
             End Sub)
    End Sub

End Class
