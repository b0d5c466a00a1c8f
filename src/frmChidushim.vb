Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Data.OleDb
Imports Microsoft.Reporting.WinForms

Public Class frmChidushim
    Dim con As New OleDbConnection
    Dim sql As String
    Dim dsSefer As New DataSet
    Dim daSefer As New OleDbDataAdapter
    Dim dsParasha As New DataSet
    Dim daParasha As New OleDbDataAdapter
    Dim dsPasuk As New DataSet
    Dim daPasuk As New OleDbDataAdapter
    Dim dsNewChidush As New DataSet
    Dim daNewChidush As New OleDbDataAdapter
    Dim dsDelChidush As New DataSet
    Dim daDelChidush As New OleDbDataAdapter
    Dim dsUpdChidush As New DataSet
    Dim daUpdChidush As New OleDbDataAdapter

    Dim AdsFileImported As String
    Dim AdTitle As String
    Dim AdUrl As String
    Dim AdPic As String
    Dim AdsMone As Integer
    Dim Ran As New Random
    Dim InternetPaeil As Boolean = True

    Private Sub frmChidushim_Load(sender As Object, e As EventArgs) Handles Me.Load
        con.ConnectionString = DbProvider & DbSource
        ' One connection stays open for the form's lifetime. It is closed both by the buttons that
        ' close the form and in Closing, and a second Close has no effect.
        con.Open()
        HagdarotPticha()
        ' An error anywhere below this line, including inside the Select, jumps to L0. L0 switches
        ' off the web features and runs the same dispatch again. Keep both Select blocks
        ' identical.
        On Error GoTo L0
        With lstAdsInSoftware
            ' The list only stores ad lines and is never shown, so it is shrunk to a single pixel.
            .Width = 1
            .Height = 1
            .Location = New Point(20, 20)
        End With
        lstAdsInSoftware.Items.Clear()
        ' -2 marks that no ad has been picked yet. The title and link stay blank until the first
        ' 15-second rotation.
        AdsMone = -2
        lblAdTitle.Text = ""
        lblAdClickHere.Text = ""
        ' This downloads the picture synchronously. If it fails, execution goes to L0.
        ' LoadAdsInSoftware catches its own errors, so it never triggers L0.
        picAd.Load("https://i.imgur.com/oyIjwFo.png")
        AdUrl = "https://www.calranix.example/"
        Pirsomot()
        Select Case SugChidush
            Case 1
                lblKoteret.Text = "חידושי תורה לספר " & frmMainT.cmbSefer.Text
                Call HatzegChidushimSefer()
            Case 2
                lblKoteret.Text = "חידושי תורה לפרשת " & frmMainT.cmbParasha.Text
                Call HatzegChidushimParash()
            Case 3
                lblKoteret.Text = "חידושי תורה לספר " & frmMainT.cmbSefer.Text & ", פרשת " & frmMainT.cmbParasha.Text & " " & frmMainT.lblPerekNum.Text & " " & frmMainT.lblPasukNum.Text
                btnPrint.Visible = False
                Call HatzegChidushimPasuk()
            Case 4
                Call btnAddNewChidush_Click(sender, e)
        End Select
        Exit Sub
L0:
        InternetPaeil = False
        Select Case SugChidush
            Case 1
                lblKoteret.Text = "חידושי תורה לספר " & frmMainT.cmbSefer.Text
                Call HatzegChidushimSefer()
            Case 2
                lblKoteret.Text = "חידושי תורה לפרשת " & frmMainT.cmbParasha.Text
                Call HatzegChidushimParash()
            Case 3
                lblKoteret.Text = "חידושי תורה לספר " & frmMainT.cmbSefer.Text & ", פרשת " & frmMainT.cmbParasha.Text & " " & frmMainT.lblPerekNum.Text & " " & frmMainT.lblPasukNum.Text
                btnPrint.Visible = False
                Call HatzegChidushimPasuk()
            Case 4
                Call btnAddNewChidush_Click(sender, e)
        End Select
    End Sub
    Private Sub Pirsomot()
        AdsFileImported = "http://ellatra.example/wp-content/uploads/progrun/adsinsoftwarechidusheytora.txt"
        If lstAdsInSoftware.Items.Count = 0 Then LoadAdsInSoftware()
    End Sub
    Private Sub LoadAdsInSoftware()
        Dim line As String = "None"
        ' The placeholder goes in first, so Count is never 0 after one call and Pirsomot will not
        ' load again. It also puts the first ad record at index 1, which ChoosePirsometRandomalit
        ' depends on.
        lstAdsInSoftware.Items.Add(line)
        Try
            Dim request As HttpWebRequest = WebRequest.Create(AdsFileImported)
            Dim response As HttpWebResponse = request.GetResponse()
            Using reader As New StreamReader(response.GetResponseStream())
                While reader.Peek >= 0
                    line = reader.ReadLine()
                    lstAdsInSoftware.Items.Add(line)
                End While
            End Using
        Catch ex As Exception
            ' If the download fails, the clock stops. After that neither branch of tmrNow_Tick
            ' runs, so ads never rotate.
            tmrNow.Enabled = False
            lblTime.Visible = False
        End Try
    End Sub
    Private Sub HatzegChidushimPasuk()
        ' Fill adds to a table that already has rows. Clearing first stops duplicate rows when the
        ' list is reloaded.
        dsPasuk.Clear()
        ' The grid code works with these columns by position. The hidden/visible setup uses 0-9,
        ' the row striping uses 7-9 and CellEnter uses several indexes. Printing reads them by
        ' name. Keep the SELECT list in this order and keep these names in all three queries.
        sql = "SELECT tblChidush.ChidushId, tblChidush.LoaziDate, tblChidush.HebDate, tblChidush.PasukId, tblPasuk.Pasuk, tblPasuk.SeferId, tblParasha.Parasha, tblPasuk.PerekNum, tblPasuk.PasukNum, tblChidush.Chidush FROM (tblChidush INNER JOIN tblPasuk ON tblChidush.PasukId = tblPasuk.PasukId) INNER JOIN tblParasha ON tblPasuk.ParashaId = tblParasha.ParashaId WHERE (((tblPasuk.PasukId)=" & PasukIdChoose & ")) ORDER BY tblChidush.PasukId"
        daPasuk = New OleDbDataAdapter(sql, con)
        daPasuk.Fill(dsPasuk, "ChidushimParashaList")
        With dtgChidushim
            .DataSource = Nothing
            .DataSource = dsPasuk.Tables("ChidushimParashaList")
            .Columns(0).HeaderText = "קוד חידוש"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "תאריך לועזי"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "תאריך עברי"
            .Columns(2).Visible = False
            .Columns(3).HeaderText = "קוד פסוק"
            .Columns(3).Visible = False
            .Columns(4).HeaderText = "תוכן פסוק"
            .Columns(4).Visible = False
            .Columns(5).HeaderText = "קוד ספר"
            .Columns(5).Visible = False
            .Columns(6).HeaderText = "פרשה"
            .Columns(6).Visible = False
            .Columns(7).HeaderText = "פרק"
            .Columns(7).Visible = False
            .Columns(8).HeaderText = "פסוק"
            .Columns(8).Visible = False
            .Columns(9).HeaderText = "חידוש"
            .Columns(9).Width = 700
        End With
        Call TzevaRekaLaGrid()
    End Sub
    Private Sub HatzegChidushimParash()
        dsParasha.Clear()
        sql = "SELECT tblChidush.ChidushId, tblChidush.LoaziDate, tblChidush.HebDate, tblChidush.PasukId, tblPasuk.Pasuk, tblPasuk.SeferId, tblParasha.Parasha, tblPasuk.PerekNum, tblPasuk.PasukNum, tblChidush.Chidush FROM (tblChidush INNER JOIN tblPasuk ON tblChidush.PasukId = tblPasuk.PasukId) INNER JOIN tblParasha ON tblPasuk.ParashaId = tblParasha.ParashaId WHERE (((tblPasuk.ParashaId)=" & ParashaIdChoose & ")) ORDER BY tblChidush.PasukId"
        daParasha = New OleDbDataAdapter(sql, con)
        daParasha.Fill(dsParasha, "ChidushimParashaList")
        With dtgChidushim
            .DataSource = Nothing
            .DataSource = dsParasha.Tables("ChidushimParashaList")
            .Columns(0).HeaderText = "קוד חידוש"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "תאריך לועזי"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "תאריך עברי"
            .Columns(2).Visible = False
            .Columns(3).HeaderText = "קוד פסוק"
            .Columns(3).Visible = False
            .Columns(4).HeaderText = "תוכן פסוק"
            .Columns(4).Visible = False
            .Columns(5).HeaderText = "קוד ספר"
            .Columns(5).Visible = False
            .Columns(6).HeaderText = "פרשה"
            .Columns(6).Visible = False
            .Columns(7).HeaderText = "פרק"
            .Columns(7).Width = 40
            .Columns(8).HeaderText = "פסוק"
            .Columns(8).Width = 40
            .Columns(9).HeaderText = "חידוש"
            .Columns(9).Width = 700
        End With
        Call TzevaRekaLaGrid()
    End Sub
    Private Sub HatzegChidushimSefer()
        dsSefer.Clear()
        sql = "SELECT tblChidush.ChidushId, tblChidush.LoaziDate, tblChidush.HebDate, tblChidush.PasukId, tblPasuk.Pasuk, tblPasuk.SeferId, tblParasha.Parasha, tblPasuk.PerekNum, tblPasuk.PasukNum, tblChidush.Chidush FROM (tblChidush INNER JOIN tblPasuk ON tblChidush.PasukId = tblPasuk.PasukId) INNER JOIN tblParasha ON tblPasuk.ParashaId = tblParasha.ParashaId WHERE (((tblPasuk.SeferId)=" & SeferIdChoose & ")) ORDER BY tblChidush.PasukId"
        daSefer = New OleDbDataAdapter(sql, con)
        daSefer.Fill(dsSefer, "ChidushimSeferList")
        With dtgChidushim
            .DataSource = Nothing
            .DataSource = dsSefer.Tables("ChidushimSeferList")
            .Columns(0).HeaderText = "קוד חידוש"
            .Columns(0).Visible = False
            .Columns(1).HeaderText = "תאריך לועזי"
            .Columns(1).Visible = False
            .Columns(2).HeaderText = "תאריך עברי"
            .Columns(2).Visible = False
            .Columns(3).HeaderText = "קוד פסוק"
            .Columns(3).Visible = False
            .Columns(4).HeaderText = "תוכן פסוק"
            .Columns(4).Visible = False
            .Columns(5).HeaderText = "קוד ספר"
            .Columns(5).Visible = False
            .Columns(6).HeaderText = "פרשה"
            .Columns(6).Width = 70
            .Columns(7).HeaderText = "פרק"
            .Columns(7).Width = 40
            .Columns(8).HeaderText = "פסוק"
            .Columns(8).Width = 40
            .Columns(9).HeaderText = "חידוש"
            .Columns(9).Width = 700
        End With
        Call TzevaRekaLaGrid()
    End Sub
    Private Sub TzevaRekaLaGrid()
        Dim RowsCount As Integer = dtgChidushim.Rows.Count - 1
        For r As Integer = 0 To RowsCount
            ' Even rows (0, 2, 4...) get the lighter shade and odd rows the darker one. With an
            ' empty grid the loop runs zero times.
            If r / 2 = Int(r / 2) Then
                dtgChidushim.Rows(r).Cells(7).Style.BackColor = System.Drawing.ColorTranslator.FromHtml("#d2eaf2")
                dtgChidushim.Rows(r).Cells(8).Style.BackColor = System.Drawing.ColorTranslator.FromHtml("#d2eaf2")
                dtgChidushim.Rows(r).Cells(9).Style.BackColor = System.Drawing.ColorTranslator.FromHtml("#d2eaf2")
            Else
                dtgChidushim.Rows(r).Cells(7).Style.BackColor = System.Drawing.ColorTranslator.FromHtml("#bcdfec")
                dtgChidushim.Rows(r).Cells(8).Style.BackColor = System.Drawing.ColorTranslator.FromHtml("#bcdfec")
                dtgChidushim.Rows(r).Cells(9).Style.BackColor = System.Drawing.ColorTranslator.FromHtml("#bcdfec")
            End If
        Next r
    End Sub
    Private Sub dtgChidushim_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dtgChidushim.CellEnter
        Dim i As Integer = dtgChidushim.CurrentRow.Index
        ' From here on, a failing line, such as a null cell or an unparsable date, is skipped. The
        ' labels it would have set keep their earlier values.
        On Error Resume Next
        ' These two IDs are the ones later used for update, delete and save. They always come from
        ' the most recently entered row.
        ChidushIdChoose = CInt(dtgChidushim.Item(0, i).Value.ToString)
        PasukIdChoose = CInt(dtgChidushim.Item(3, i).Value.ToString)
        lblSeferName.Text = "ספר " & frmMainT.cmbSefer.Text
        lblParashaName.Text = "פרשת " & dtgChidushim.Item(6, i).Value.ToString
        lblPerekNum.Text = "פרק " & dtgChidushim.Item(7, i).Value.ToString
        lblPasukNum.Text = "פסוק " & dtgChidushim.Item(8, i).Value.ToString
        lblPasuk.Text = dtgChidushim.Item(4, i).Value.ToString
        ' The stored value is parsed and shown again as dd/MM/yyyy, whatever form it was saved in.
        lblTaarichLoazi.Text = DateTime.Parse(dtgChidushim.Item(1, i).Value.ToString).ToString("dd/MM/yyyy")
        lblTaarichIvry.Text = dtgChidushim.Item(2, i).Value.ToString
        txtChidush.Text = dtgChidushim.Item(9, i).Value.ToString
    End Sub
    Private Sub btnBitul_Click(sender As Object, e As EventArgs) Handles btnBitul.Click
        Peilut &= "לחץ לביטול הוספת חידוש חדש" & vbCrLf
        ' Closing the form also closes the connection through the Closing handler.
        con.Close()
        Me.Close()
    End Sub
    Private Sub btnAddNewChidush_Click(sender As Object, e As EventArgs) Handles btnAddNewChidush.Click
        Peilut &= "לחץ להוספת חידוש חדש" & vbCrLf
        btnAddNewChidush.Visible = False
        btnUpdateChidush.Visible = False
        btnDeleteChidush.Visible = False
        lblBecharChidush.Visible = False
        btnPrint.Visible = False
        dtgChidushim.Visible = False
        lblTaarichLoazi.Text = Today.Date.ToString("dd/MM/yyyy")
        ' HatzegYomDate overwrites lblTaarichIvry with the weekday name, so it must run before the
        ' Hebrew date is appended. The result looks like "יום שני" followed by a space and the
        ' date.
        Call HatzegYomDate()
        lblTaarichIvry.Text &= " " & HebrewCalendar.GregToHeb(Today.Date, Today.Date.Year, Today.Date.Month, Today.Date.Day)
        txtChidush.Text = ""
        ' In mode 4 there is no grid row, so the verse details come from the main form's current
        ' selection.
        If SugChidush = 4 Then
            lblSeferName.Text = "ספר " & frmMainT.cmbSefer.Text
            lblParashaName.Text = "פרשת " & frmMainT.cmbParasha.Text
            lblPerekNum.Text = "פרק " & frmMainT.lblPerekNum.Text
            lblPasukNum.Text = "פסוק " & frmMainT.lblPasukNum.Text
            lblPasuk.Text = frmMainT.lblPasuk.Text
        End If
        btnSaveNewChidush.Visible = True
        btnBitul.Visible = True
    End Sub
    Private Sub HatzegYomDate()
        lblTaarichIvry.Text = Format(Date.Today.Date, "dd/MM/yyyy")
        Dim dayOfWk As Integer = Date.Today.DayOfWeek
        ' DayOfWeek counts from Sunday = 0. Adding 1 maps it to cases 1-7, Sunday to Saturday.
        dayOfWk = dayOfWk + 1
        Select Case dayOfWk
            Case 1
                lblTaarichIvry.Text = "יום ראשון"
            Case 2
                lblTaarichIvry.Text = "יום שני"
            Case 3
                lblTaarichIvry.Text = "יום שלישי"
            Case 4
                lblTaarichIvry.Text = "יום רביעי"
            Case 5
                lblTaarichIvry.Text = "יום חמישי"
            Case 6
                lblTaarichIvry.Text = "יום שישי"
            Case 7
                lblTaarichIvry.Text = "יום שבת"
        End Select
    End Sub
    ''' <summary>
    ''' This is the list mode layout. btnAddNewChidush_Click switches the same controls to add mode.
    ''' </summary>
    Private Sub HagdarotPticha()
        btnAddNewChidush.Visible = True
        btnUpdateChidush.Visible = True
        btnDeleteChidush.Visible = True
        lblBecharChidush.Visible = True
        btnPrint.Visible = True
        dtgChidushim.Visible = True
        btnSaveNewChidush.Visible = False
        btnBitul.Visible = False
    End Sub
    Private Sub frmChidushim_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        con.Close()
    End Sub
    Private Sub btnSaveNewChidush_Click(sender As Object, e As EventArgs) Handles btnSaveNewChidush.Click
        If String.IsNullOrEmpty(txtChidush.Text) = True Then
            MsgBox("יש להוסיף חידוש תחילה ולאחר מכן לשמור", MsgBoxStyle.Critical, "שגיאה")
            txtChidush.Focus()
            Exit Sub
        End If
        Peilut &= "לחץ לשמירת חידוש חדש" + vbCrLf
        dsNewChidush.Clear()
        ' The whole table is loaded only so the command builder can generate an INSERT that
        ' matches its schema.
        sql = "SELECT * FROM tblChidush"
        daNewChidush = New OleDbDataAdapter(sql, con)
        daNewChidush.Fill(dsNewChidush, "NewChidush")
        Dim cb As New OleDbCommandBuilder(daNewChidush)
        Dim dr As DataRow = dsNewChidush.Tables("NewChidush").NewRow
        dr("LoaziDate") = lblTaarichLoazi.Text
        ' The label's text is stored as it stands: the weekday name plus the Hebrew date.
        dr("HebDate") = lblTaarichIvry.Text
        ' The verse is PasukIdChoose as set before this point, either by the main form or by the
        ' last grid row entered.
        dr("PasukId") = PasukIdChoose
        dr("Chidush") = txtChidush.Text
        dsNewChidush.Tables("NewChidush").Rows.Add(dr)
        daNewChidush.Update(dsNewChidush, "NewChidush")
        MsgBox("החידוש נשמר בהצלחה", vbInformation + vbMsgBoxRtlReading, "חידוש חדש")
        con.Close()
        ' Opening and then closing the main form's list raises its drop-down events there before
        ' this form closes.
        frmMainT.cmbParasha.DroppedDown = True
        frmMainT.cmbParasha.DroppedDown = False
        Me.Close()
    End Sub
    Private Sub btnDeleteChidush_Click(sender As Object, e As EventArgs) Handles btnDeleteChidush.Click
        Peilut &= "לחץ למחיקת חידוש קיים" + vbCrLf
        Dim Result As Long
        Dim Msg As String
        Msg = ""
        Msg = Msg & "אזהרה" & vbCrLf
        Msg = Msg & vbCrLf
        Msg = Msg & "פעולה זו תבצע מחיקה של החידוש שנבחר מהטבלה של החידושים" & vbCrLf
        Msg = Msg & vbCrLf
        Msg = Msg & "האם לבצע פעולה זו" & vbCrLf
        Msg = Msg & vbCrLf
        Result = MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "מחיקה")
        If Result = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Call DeleteChidushKayam()
            MsgBox("המחיקה בוצעה בהצלחה", vbInformation, "מחיקה")
            Me.Cursor = Cursors.Default
            con.Close()
            frmMainT.cmbParasha.DroppedDown = True
            frmMainT.cmbParasha.DroppedDown = False
            Me.Close()
        Else
            Me.Cursor = Cursors.Default
            MsgBox("פעולת מחיקת החידוש בוטלה", vbExclamation, "ביטול מחיקה")
        End If
    End Sub
    Private Sub DeleteChidushKayam()
        dsDelChidush.Clear()
        sql = "DELETE FROM tblChidush WHERE ChidushId = " & ChidushIdChoose
        daDelChidush = New OleDbDataAdapter(sql, con)
        ' Fill runs whatever command text it is given. A DELETE returns no rows, so the table
        ' stays empty.
        daDelChidush.Fill(dsDelChidush, "MechakChidushKayam")
    End Sub
    Private Sub btnUpdateChidush_Click(sender As Object, e As EventArgs) Handles btnUpdateChidush.Click
        If String.IsNullOrEmpty(txtChidush.Text) = True Then
            MsgBox("יש להוסיף חידוש תחילה ולאחר מכן לעדכן", MsgBoxStyle.Critical, "שגיאה")
            txtChidush.Focus()
            Exit Sub
        End If
        Peilut &= "לחץ לעדכון חידוש קיים" + vbCrLf
        Dim Result As Long
        Dim Msg As String
        Msg = ""
        Msg = Msg & "לתשומת ליבך" & vbCrLf
        Msg = Msg & vbCrLf
        Msg = Msg & "פעולה זו תבצע עידכון של החידוש שנבחר מהטבלה של החידושים" & vbCrLf
        Msg = Msg & vbCrLf
        Msg = Msg & "האם לבצע פעולה זו" & vbCrLf
        Msg = Msg & vbCrLf
        Result = MsgBox(Msg, MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading, "עידכון")
        If Result = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Call AdkenChidushKayam()
            MsgBox("עידכון החידוש בוצע בהצלחה", vbInformation, "עידכון")
            Me.Cursor = Cursors.Default
            con.Close()
            frmMainT.cmbParasha.DroppedDown = True
            frmMainT.cmbParasha.DroppedDown = False
            Me.Close()
        Else
            Me.Cursor = Cursors.Default
            MsgBox("פעולת עידכון החידוש בוטלה", vbExclamation, "ביטול עידכון")
        End If
    End Sub
    Private Sub AdkenChidushKayam()
        dsUpdChidush.Clear()
        sql = "SELECT * FROM tblChidush WHERE ChidushId = " & ChidushIdChoose
        daUpdChidush = New OleDbDataAdapter(sql, con)
        daUpdChidush.Fill(dsUpdChidush, "IdkunChidush")
        ' The builder generates the UPDATE from this SELECT. That requires a primary key or unique
        ' column among the selected fields.
        Dim cb As New OleDbCommandBuilder(daUpdChidush)
        ' Rows(0) requires ChidushIdChoose to match an existing row. With no match, this line
        ' throws.
        dsUpdChidush.Tables("IdkunChidush").Rows(0).Item("Chidush") = txtChidush.Text
        daUpdChidush.Update(dsUpdChidush, "IdkunChidush")
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click, Button1.Click
        Peilut &= "לחץ להדפסת חידושים" + vbCrLf
        Select Case SugChidush
            Case 1
                Call HadpesChidushimSeferList()
            Case 2
                Call HadpesChidushimParashaList()
            ' Mode 3 prints nothing. In that mode btnPrint is hidden at load.
            Case 3
        End Select
    End Sub
    Private Sub HadpesChidushimParashaList()
        Me.Cursor = Cursors.WaitCursor
        Dim ChidushimDataTable As New DataTable
        With ChidushimDataTable
            .Columns.Add("SeferId")
            .Columns.Add("Parasha")
            .Columns.Add("PerekNum")
            .Columns.Add("PasukNum")
            .Columns.Add("HebDate")
            .Columns.Add("LoaziDate")
            .Columns.Add("Pasuk")
            .Columns.Add("Chidush")
        End With
        For Each ChidushimList As DataGridViewRow In dtgChidushim.Rows
            Dim sSeferId As String = ChidushimList.Cells("SeferId").Value
            ' In a portion list every row shares one portion, which already appears in the report
            ' heading, so this column is left empty.
            Dim sParasha As String = ""
            Dim sPerekNum As String = "פרק: " & ChidushimList.Cells("PerekNum").Value
            Dim sPasukNum As String = "פסוק: " & ChidushimList.Cells("PasukNum").Value
            Dim sHebDate As String = ChidushimList.Cells("HebDate").Value
            Dim sLoaziDate As String = ChidushimList.Cells("LoaziDate").Value
            Dim sPasuk As String = ChidushimList.Cells("Pasuk").Value
            Dim sChidush As String = ChidushimList.Cells("Chidush").Value
            ChidushimDataTable.Rows.Add(sSeferId, sParasha, sPerekNum, sPasukNum, sHebDate, sLoaziDate, sPasuk, sChidush)
        Next
        frmReview.rpvChidush.LocalReport.DataSources(0).Value = ChidushimDataTable
        ' An upper bound of 5 gives six parameters, 0 to 5. Their names must match the parameters
        ' declared in the report.
        Dim SugDoh As ReportParameter() = New ReportParameter(5) {}
        SugDoh(0) = New ReportParameter("Shem", frmMainT.lblShem.Text, True)
        SugDoh(1) = New ReportParameter("Tel", frmMainT.lblTel.Text, True)
        SugDoh(2) = New ReportParameter("FullAddress", frmMainT.lblAddress.Text & " " & frmMainT.lblCity.Text, True)
        SugDoh(3) = New ReportParameter("Email", frmMainT.lblEmail.Text, True)
        SugDoh(4) = New ReportParameter("Koteret", lblKoteret.Text, True)
        SugDoh(5) = New ReportParameter("PrintDate", Date.Today.Date.ToString("dd/MM/yyyy"), True)
        frmReview.rpvChidush.LocalReport.SetParameters(SugDoh)
        ReviewIndicator = 30
        frmReview.ShowDialog()
        ' Disposing the default instance means the next print gets a new frmReview instead of
        ' reusing this one.
        frmReview.Dispose()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub HadpesChidushimSeferList()
        Me.Cursor = Cursors.WaitCursor
        Dim ChidushimDataTable As New DataTable
        With ChidushimDataTable
            .Columns.Add("SeferId")
            .Columns.Add("Parasha")
            .Columns.Add("PerekNum")
            .Columns.Add("PasukNum")
            .Columns.Add("HebDate")
            .Columns.Add("LoaziDate")
            .Columns.Add("Pasuk")
            .Columns.Add("Chidush")
        End With
        For Each ChidushimList As DataGridViewRow In dtgChidushim.Rows
            Dim sSeferId As String = ChidushimList.Cells("SeferId").Value
            Dim sParasha As String = "פרשת: " & ChidushimList.Cells("Parasha").Value
            Dim sPerekNum As String = "פרק: " & ChidushimList.Cells("PerekNum").Value
            Dim sPasukNum As String = "פסוק: " & ChidushimList.Cells("PasukNum").Value
            Dim sHebDate As String = ChidushimList.Cells("HebDate").Value
            Dim sLoaziDate As String = ChidushimList.Cells("LoaziDate").Value
            Dim sPasuk As String = ChidushimList.Cells("Pasuk").Value
            Dim sChidush As String = ChidushimList.Cells("Chidush").Value
            ChidushimDataTable.Rows.Add(sSeferId, sParasha, sPerekNum, sPasukNum, sHebDate, sLoaziDate, sPasuk, sChidush)
        Next
        frmReview.rpvChidush.LocalReport.DataSources(0).Value = ChidushimDataTable
        Dim SugDoh As ReportParameter() = New ReportParameter(5) {}
        SugDoh(0) = New ReportParameter("Shem", frmMainT.lblShem.Text, True)
        SugDoh(1) = New ReportParameter("Tel", frmMainT.lblTel.Text, True)
        SugDoh(2) = New ReportParameter("FullAddress", frmMainT.lblAddress.Text & " " & frmMainT.lblCity.Text, True)
        SugDoh(3) = New ReportParameter("Email", frmMainT.lblEmail.Text, True)
        SugDoh(4) = New ReportParameter("Koteret", lblKoteret.Text, True)
        SugDoh(5) = New ReportParameter("PrintDate", Date.Today.Date.ToString("dd/MM/yyyy"), True)
        frmReview.rpvChidush.LocalReport.SetParameters(SugDoh)
        ReviewIndicator = 30
        frmReview.ShowDialog()
        frmReview.Dispose()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub tmrNow_Tick(sender As Object, e As EventArgs) Handles tmrNow.Tick
        lblTime.Text = Format(Now(), "HH:mm:ss")
        If InternetPaeil = True Then
            ' Characters 7-8 of "HH:mm:ss" are the seconds, so a new ad is picked every 15
            ' seconds, at :00, :15, :30 and :45.
            If Mid(lblTime.Text, 7, 2) = "00" Or
            Mid(lblTime.Text, 7, 2) = "15" Or
            Mid(lblTime.Text, 7, 2) = "30" Or
            Mid(lblTime.Text, 7, 2) = "45" Then
                Call HatzegAds()
            End If
        Else
            ' This runs on every tick once InternetPaeil is False. It hides the ad and link
            ' panels and puts plain text in the remaining labels.
            lblVaadClick.Text = "https://vaadbait.calranix.example"
            pnlPirsomot.Visible = False
            pnlKishurim.Visible = False
            lblContactClick.Text = "info@calranix.example"
        End If
    End Sub
    Private Sub HatzegAds()
        Call ChoosePirsometRandomalit()
        lblAdClickHere.Visible = True
        Try
            ' The reads are at AdsMone+1 to +3. An offset past the end of the list lands in the
            ' Catch, which shows the built-in default ad.
            AdTitle = lstAdsInSoftware.Items(AdsMone + 1).ToString
            AdUrl = lstAdsInSoftware.Items(AdsMone + 2).ToString
            AdPic = lstAdsInSoftware.Items(AdsMone + 3).ToString
        Catch ex As Exception
            AdTitle = "עולם ומלואו - אתר שיש בו הכל"
            AdUrl = "https://calranix.example/"
            AdPic = "https://i.imgur.com/oyIjwFo.png"
        End Try
        lblAdTitle.Text = AdTitle
        Try
            picAd.Visible = True
            picAd.Load(AdPic)
        Catch ex As Exception
            picAd.Visible = False
        End Try
        lblAdClickHere.Text = "לחץ כאן לפרטים נוספים"
    End Sub
    Private Sub ChoosePirsometRandomalit()
        Randomize()
        ' Each ad is three list lines (title, URL, picture) after the "None" entry at index 0.
        ' Next(1, Count) gives 1 to Count-1, and the two lines below round it down to a multiple
        ' of 3. Example: Count 7 and Next returns 5, so 5/3 = 1.67, Int gives 1, times 3 gives 3,
        ' and HatzegAds reads items 4, 5 and 6.
        AdsMone = Ran.Next(1, lstAdsInSoftware.Items.Count)
        AdsMone = Int(AdsMone / 3)
        AdsMone = AdsMone * 3
    End Sub
    Private Sub picAd_Click(sender As Object, e As EventArgs) Handles picAd.Click
        Peilut = Peilut & "לחץ על תמונת פרסומת " & AdTitle & vbCrLf
        NavigateWebURL(AdUrl)
    End Sub
    Private Sub lblAdClickHere_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblAdClickHere.LinkClicked
        Peilut = Peilut & "לחץ על קישור לפרסומת " & AdTitle & vbCrLf
        NavigateWebURL(AdUrl)
    End Sub
    Private Sub lblVaadClick_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblVaadClick.LinkClicked
        Peilut &= "לחץ על קישור לועד בית" & vbCrLf
        NavigateWebURL("https://vaadbait.calranix.example/")
    End Sub
    Private Sub NavigateWebURL(ByVal URL As String, Optional ByVal browser As String = "default")
        Dim target As Uri = Nothing
        ' Only absolute http and https addresses are opened. Anything else is ignored silently.
        If Not Uri.TryCreate(URL, UriKind.Absolute, target) OrElse (target.Scheme <> Uri.UriSchemeHttp AndAlso target.Scheme <> Uri.UriSchemeHttps) Then Exit Sub
        If browser <> "default" Then
            Try
                System.Diagnostics.Process.Start(browser, URL)
            Catch ex As Exception
                ' If the named browser cannot be started, the URL goes to the system default
                ' handler.
                System.Diagnostics.Process.Start(URL)
            End Try
        Else
            System.Diagnostics.Process.Start(URL)
        End If
    End Sub
    Private Sub lblHatoraSheliClick_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblHatoraSheliClick.LinkClicked
        Peilut &= "לחץ על קישור של אתר התורה שלי" + vbCrLf
        NavigateWebURL("https://torah.calranix.example/")
    End Sub
    Private Sub lblCalranixClick_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblCalranixClick.LinkClicked
        Peilut &= "לחץ על קישור לאתר עולם ומלואו" + vbCrLf
        NavigateWebURL("https://www.calranix.example/")
    End Sub
    Private Sub lblContactClick_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblContactClick.LinkClicked
        Peilut &= "לחץ על קישור צור קשר" + vbCrLf
        NavigateWebURL("https://torah.calranix.example/contact/")
    End Sub
    Private Sub picVaad_Click(sender As Object, e As EventArgs) Handles picVaad.Click
        Peilut &= "לחץ על תמונת ועד בית" & vbCrLf
        NavigateWebURL("https://vaadbait.calranix.example/")
    End Sub
    Private Sub picAd_MouseLeave(sender As Object, e As EventArgs) Handles picAd.MouseLeave
        picAd.Cursor = Cursors.Default
    End Sub
    Private Sub picAd_MouseMove(sender As Object, e As MouseEventArgs) Handles picAd.MouseMove
        picAd.Cursor = Cursors.Hand
    End Sub
End Class
