''' <summary>
''' Checks, against a fresh database, what the chidushim window lists, saves, updates, deletes and
''' prints when it is opened through the main window's four buttons. WithLists queues each step on a
''' timer before clicking its button, because ShowDialog blocks until the step closes the window.
''' Seeded rows are written straight to the database once the main window has opened it. Message
''' boxes are answered the same way, by a step queued before the click that raises them. A second
''' box is queued from inside the answer to the first, because it opens only then.
''' </summary>
Public Class ChidushimTests
    ''' <summary>
    ''' Starts the program, adds the chidushim of seed, and opens the window of each main-window
    ''' button in turn, entering its first row before its step runs. Each step closes the window.
    ''' </summary>
    Private Shared Sub WithLists(seed As Action, ParamArray opens As (Button As Func(Of frmMainT, Button), Shown As Action(Of frmChidushim))())
        Program.Run(
            Sub()
                Dim main = Program.Shown(Of frmMainT)()
                ' The seed runs only after the main window shows, because Run deletes the database
                ' and the database is made again when the main window opens its connection.
                seed?.Invoke()
                For Each open In opens
                    Later(Sub()
                              Dim chidushim = Program.Shown(Of frmChidushim)()
                              ' Setting the current cell in row 0 enters the first row before the
                              ' step runs; a grid with no rows is left as it is.
                              If chidushim.dtgChidushim.Rows.Count > 0 Then chidushim.dtgChidushim.CurrentCell = chidushim.dtgChidushim(9, 0)
                              open.Shown(chidushim)
                          End Sub)
                    ' The click blocks in ShowDialog until the step closes the window, so the
                    ' windows open one after another.
                    open.Button(main).PerformClick()
                Next
                ' Closing the main window ends the program, which lets Run return.
                main.Close()
            End Sub)
    End Sub

    <Fact>
    Sub NewChidushAppearsInThePortionListWithItsDates()
        Dim saved As String = Nothing, cells As Object() = Nothing, loazi As String = Nothing, ivry As String = Nothing
        WithLists(Nothing,
                  (Function(main) main.btnChidushChadash,
                   Sub(chidushim)
                       chidushim.txtChidush.Text = "חידוש ראשון"
                       ' The save raises a message box, so its answer is queued first; the title
                       ' it returns is checked below.
                       Later(Sub() saved = Answer(True))
                       chidushim.btnSaveNewChidush.PerformClick()
                   End Sub),
                  (Function(main) main.btnChidusheiParasha,
                   Sub(chidushim)
                       ' Single fails unless the portion list holds exactly the one new row.
                       Dim row = chidushim.dtgChidushim.Rows.Cast(Of DataGridViewRow).Single()
                       cells = {row.Cells("Chidush").Value, row.Cells("LoaziDate").Value}
                       loazi = chidushim.lblTaarichLoazi.Text
                       ivry = chidushim.lblTaarichIvry.Text
                       chidushim.Close()
                   End Sub))
        Dim yom As String() = {"ראשון", "שני", "שלישי", "רביעי", "חמישי", "שישי", "שבת"}
        Assert.Equal("חידוש חדש", saved)
        ' The LoaziDate cell must hold today's date as a Date with no time part, since it is
        ' compared with Today as an object.
        Assert.Equal({"חידוש ראשון", Today}, cells)
        Assert.Equal(Today.ToString("dd/MM/yyyy"), loazi)
        ' The label is built as יום, then the weekday name picked by DayOfWeek (Sunday is 0, so
        ' ראשון), then GregToHeb's text; the zeros only fill its output arguments.
        Assert.Equal("יום " & yom(Today.DayOfWeek) & " " & HebrewCalendar.GregToHeb(Today, 0, 0, 0), ivry)
    End Sub

    <Fact>
    Sub NewChidushGoesToTheMainWindowsVerseAfterAListEnteredAnother()
        Dim pasuk As String() = Nothing
        ' Opening the portion list enters the seeded row on verse 2, which changes PasukIdChoose.
        ' The new chidush must still go to the verse chosen in the main window, so that verse's
        ' list holds it alone.
        WithLists(Sub() AddChidush(2, "בתהו"),
                  (Function(main) main.btnChidusheiParasha, Sub(chidushim) chidushim.Close()),
                  (Function(main) main.btnChidushChadash,
                   Sub(chidushim)
                       chidushim.txtChidush.Text = "באור"
                       Later(Sub() Answer(True))
                       chidushim.btnSaveNewChidush.PerformClick()
                   End Sub),
                  (Function(main) main.btnChidusheiPasuk,
                   Sub(chidushim)
                       pasuk = chidushim.dtgChidushim.Rows.Cast(Of DataGridViewRow).Select(Function(row) CStr(row.Cells("Chidush").Value)).ToArray()
                       chidushim.Close()
                   End Sub))
        Assert.Equal({"באור"}, pasuk)
    End Sub

    <Fact>
    Sub SavingEmptyTextShowsTheErrorAndWritesNothing()
        Dim titles As New List(Of String), stillOpen As Boolean
        WithLists(Nothing,
                  (Function(main) main.btnChidushChadash,
                   Sub(chidushim)
                       ' The empty save must show one error box and leave the window open, so
                       ' btnBitul is what closes it.
                       Later(Sub() titles.Add(Answer(True)))
                       chidushim.btnSaveNewChidush.PerformClick()
                       stillOpen = chidushim.Visible
                       chidushim.btnBitul.PerformClick()
                   End Sub))
        Assert.Equal({"שגיאה"}, titles)
        Assert.True(stillOpen)
        Assert.Empty(SavedChidushim())
    End Sub

    <Fact>
    Sub UpdateSavesOnYesAndKeepsOnNo()
        Dim titles As New List(Of String), afterNo As String() = Nothing
        ' The seed goes on verse 1, which the verse list opened from the main window shows, so it
        ' is the row that WithLists enters.
        WithLists(Sub() AddChidush(1, "ישן"),
                  (Function(main) main.btnChidusheiPasuk,
                   Sub(chidushim)
                       chidushim.txtChidush.Text = "נשאר"
                       ' Each update asks a question titled עידכון. No brings a second box, ביטול
                       ' עידכון, and Yes brings a second עידכון, each answered by its accept
                       ' button.
                       Later(Sub()
                                 titles.Add(Answer(False))
                                 Later(Sub() titles.Add(Answer(True)))
                             End Sub)
                       chidushim.btnUpdateChidush.PerformClick()
                       ' This is read after the click returns, when both boxes of the No path have
                       ' been answered.
                       afterNo = SavedChidushim()
                       chidushim.txtChidush.Text = "חדש"
                       Later(Sub()
                                 titles.Add(Answer(True))
                                 Later(Sub() titles.Add(Answer(True)))
                             End Sub)
                       chidushim.btnUpdateChidush.PerformClick()
                   End Sub))
        Assert.Equal({"עידכון", "ביטול עידכון", "עידכון", "עידכון"}, titles)
        Assert.Equal({"ישן"}, afterNo)
        Assert.Equal({"חדש"}, SavedChidushim())
    End Sub

    <Fact>
    Sub DeleteRemovesOnYesAndKeepsOnNo()
        Dim titles As New List(Of String), afterNo As String() = Nothing
        WithLists(Sub()
                      ' With two rows, WithLists enters the first, so the Yes path deletes ראשון
                      ' and leaves שני.
                      AddChidush(1, "ראשון")
                      AddChidush(1, "שני")
                  End Sub,
                  (Function(main) main.btnChidusheiPasuk,
                   Sub(chidushim)
                       Later(Sub()
                                 titles.Add(Answer(False))
                                 Later(Sub() titles.Add(Answer(True)))
                             End Sub)
                       chidushim.btnDeleteChidush.PerformClick()
                       afterNo = SavedChidushim()
                       Later(Sub()
                                 titles.Add(Answer(True))
                                 Later(Sub() titles.Add(Answer(True)))
                             End Sub)
                       chidushim.btnDeleteChidush.PerformClick()
                   End Sub))
        Assert.Equal({"מחיקה", "ביטול מחיקה", "מחיקה", "מחיקה"}, titles)
        Assert.Equal({"ראשון", "שני"}, afterNo)
        Assert.Equal({"שני"}, SavedChidushim())
    End Sub

    <Fact>
    Sub BookListHoldsTheRowsOfTwoPortions()
        Dim parashot As Object() = Nothing
        WithLists(Sub()
                      ' Verses 1 and 4 lie in the portions בראשית and נח, so the book list must
                      ' show one row from each, in that order.
                      AddChidush(1, "בבריאה")
                      AddChidush(4, "בנח")
                  End Sub,
                  (Function(main) main.btnChidusheiSefer,
                   Sub(chidushim)
                       parashot = chidushim.dtgChidushim.Rows.Cast(Of DataGridViewRow).Select(Function(row) row.Cells("Parasha").Value).ToArray()
                       chidushim.Close()
                   End Sub))
        Assert.Equal({"בראשית", "נח"}, parashot)
    End Sub

    <Fact>
    Sub PrintingAPortionListHandsTheViewerItsRowsAndParameters()
        Dim parameters As String = Nothing, rows As String() = Nothing
        WithLists(Sub()
                      AddChidush(1, "בבריאה")
                      AddChidush(2, "בתהו")
                  End Sub,
                  (Function(main) main.btnChidusheiParasha,
                   Sub(chidushim)
                       ' The print button opens the report window modally, so the step that reads
                       ' the viewer is queued before the click. The label and grid it reads are
                       ' the ones the stub viewer fills in RefreshReport.
                       Later(Sub()
                                 Dim viewer = Program.Shown(Of frmReview)().rpvChidush
                                 parameters = viewer.Controls.OfType(Of Label).Single().Text
                                 ' The PasukNum cell holds the verse letter after פסוק: as the
                                 ' print code fills it, and each row is read as that cell followed
                                 ' by its chidush.
                                 rows = viewer.Controls.OfType(Of DataGridView).Single().Rows.Cast(Of DataGridViewRow).Select(Function(row) $"{row.Cells("PasukNum").Value} {row.Cells("Chidush").Value}").ToArray()
                                 Program.Shown(Of frmReview)().Close()
                             End Sub)
                       chidushim.btnPrint.PerformClick()
                       chidushim.Close()
                   End Sub))
        Assert.Equal({"פסוק: א בבריאה", "פסוק: ב בתהו"}, rows)
        ' The first four parameters come from the tblPratim row of the new database, Koteret from
        ' the list's heading and PrintDate from today, joined in the order they were set.
        Assert.Equal(String.Join(vbCrLf, "Shem: ישראל ישראלי", "Tel: 02-0000000", "FullAddress: רחוב התורה 1 ירושלים", "Email: chidushim@example.com",
                                 "Koteret: חידושי תורה לפרשת בראשית", "PrintDate: " & Today.ToString("dd/MM/yyyy")), parameters)
    End Sub
End Class
