''' <summary>
''' Drives the main window's book, portion and verse choices and its four buttons. It checks the
''' lists they fill, the shared choice variables, and the title and save button of the chidushim
''' window that each mode opens.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Sub ChoosingBookThenPortionFillsTheNextListAndTheGlobals()
        Dim parashot As String() = Nothing, pesukim As Integer, perek As String = Nothing, pasuk As String = Nothing
        Program.Run(
            Sub()
                Dim main = Shown(Of frmMainT)()
                ' Index 1 is the second book, whose SeferId is 2; setting it refills the portion
                ' list through SelectedIndexChanged.
                main.cmbSefer.SelectedIndex = 1
                parashot = main.cmbParasha.Items.Cast(Of DataRowView).Select(Function(row) row("Parasha").ToString).ToArray()
                Assert.Equal(2, SeferIdChoose)
                ' The third portion of that book holds a single verse in the new database. The
                ' list selects that verse, which sets PasukIdChoose and the chapter and verse
                ' labels.
                main.cmbParasha.SelectedIndex = 2
                pesukim = main.lstPesukim.Items.Count
                perek = main.lblPerekNum.Text
                pasuk = main.lblPasukNum.Text
                main.Close()
            End Sub)
        Assert.Equal({"שמות", "וארא", "בא", "בשלח", "יתרו", "משפטים", "תרומה", "תצוה", "כי תשא", "ויקהל", "פקודי"}, parashot)
        Assert.Equal(15, ParashaIdChoose)
        Assert.Equal(1, pesukim)
        Assert.Equal(17, PasukIdChoose)
        Assert.Equal("י", perek)
        Assert.Equal("א", pasuk)
    End Sub

    <Fact>
    Sub EachButtonOpensChidushimInItsMode()
        Dim opened As New List(Of String)
        Program.Run(
            Sub()
                Dim main = Shown(Of frmMainT)()
                ' The second verse of the first portion is chosen, so the mode-3 title ends with
                ' chapter א, verse ב.
                main.lstPesukim.SelectedIndex = 1
                For Each button In {main.btnChidusheiSefer, main.btnChidusheiParasha, main.btnChidusheiPasuk, main.btnChidushChadash}
                    Later(Sub()
                              Dim chidushim = Shown(Of frmChidushim)()
                              opened.Add(SugChidush & " " & chidushim.lblKoteret.Text & " " & chidushim.btnSaveNewChidush.Visible)
                              chidushim.Close()
                          End Sub)
                    button.PerformClick()
                Next
                main.Close()
            End Sub)
        Assert.Equal({"1 חידושי תורה לספר בראשית False",
                      "2 חידושי תורה לפרשת בראשית False",
                      "3 חידושי תורה לספר בראשית, פרשת בראשית א ב False",
                      "4 חידושי תורה True"}, opened)
    End Sub
End Class
