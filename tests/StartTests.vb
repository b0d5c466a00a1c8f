Imports System.IO
Imports System.Reflection

Public Class StartTests
    <Fact>
    Sub StartShowsMainWindowAndOpensChidushimList()
        Dim koteret As String = Nothing, columns As Integer
        Program.Run(
            Sub()
                Dim main = Shown(Of frmMainT)()
                Assert.True(main.Visible)
                ' The list opens by ShowDialog, which blocks, so its step is queued before the
                ' click. Closing the main window is queued again so that it runs after ShowDialog
                ' returns.
                Later(Sub()
                          Dim chidushim = Shown(Of frmChidushim)()
                          koteret = chidushim.lblKoteret.Text
                          columns = chidushim.dtgChidushim.Columns.Count
                          chidushim.Close()
                          Later(Sub() main.Close())
                      End Sub)
                main.btnChidusheiParasha.PerformClick()
            End Sub)
        Assert.Equal("חידושי תורה לפרשת בראשית", koteret)
        Assert.Equal(10, columns)
    End Sub

    <Fact>
    Sub OfflineTheAdAndLinkPanelsHideAtTheFirstTick()
        Dim before, after As Boolean
        Program.Run(
            Sub()
                Dim main = Shown(Of frmMainT)()
                ' The first read comes 100 ms after the click and the second 1500 ms after that.
                ' The test needs both panels shown at the first read and neither shown at the
                ' second.
                Later(Sub()
                          Dim chidushim = Shown(Of frmChidushim)()
                          before = chidushim.pnlPirsomot.Visible AndAlso chidushim.pnlKishurim.Visible
                          Later(Sub()
                                    after = chidushim.pnlPirsomot.Visible OrElse chidushim.pnlKishurim.Visible
                                    chidushim.Close()
                                    Later(Sub() main.Close())
                                End Sub, 1500)
                      End Sub, 100)
                main.btnChidusheiPasuk.PerformClick()
            End Sub)
        Assert.True(before)
        Assert.False(after)
    End Sub

    <Fact>
    Sub LinkLabelHandsItsAddressToTheBrowser()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "mytora-browser")
        Directory.CreateDirectory(folder)
        Dim opened As String = Path.Combine(folder, "opened")
        File.Delete(opened)
        ' A script named xdg-open, put first on PATH, writes its first argument to the file
        ' opened. The stub Process.Start hands an address to xdg-open.
        File.WriteAllText(Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        ' Shell waits for chmod to finish, so the script can run before the program starts.
        Shell("chmod +x """ & Path.Combine(folder, "xdg-open") & """", AppWinStyle.Hide, True)
        Environment.SetEnvironmentVariable("PATH", folder & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Program.Run(
            Sub()
                Dim main = Shown(Of frmMainT)()
                Later(Sub()
                          Dim link = Shown(Of frmChidushim)().lblHatoraSheliClick
                          ' OnLinkClicked is protected, so it is invoked by reflection with the
                          ' label's first link, raising LinkClicked as a mouse click would.
                          GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
                          Shown(Of frmChidushim)().Close()
                          Later(Sub() main.Close())
                      End Sub)
                main.btnChidusheiSefer.PerformClick()
            End Sub)
        ' The script runs in its own process and may finish after Run returns, so the file is
        ' polled up to 50 times at 100 ms, five seconds in all.
        For wait As Integer = 1 To 50
            If File.Exists(opened) AndAlso File.ReadAllText(opened) <> "" Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' Trim drops the newline that echo adds.
        Assert.Equal("https://torah.calranix.example/", File.ReadAllText(opened).Trim())
    End Sub
End Class
