Imports System.Data.OleDb

Public Class frmMainT
    Dim con As New OleDbConnection
    Dim dsPratim As New DataSet
    Dim daPratim As New OleDbDataAdapter
    Dim dsSefer As New DataSet
    Dim daSefer As New OleDbDataAdapter
    Dim dsParasha As New DataSet
    Dim daParasha As New OleDbDataAdapter
    Dim dsPasuk As New DataSet
    Dim daPasuk As New OleDbDataAdapter

    Private Sub frmMainT_Load(sender As Object, e As EventArgs) Handles Me.Load
        con.ConnectionString = DbProvider & DbSource
        con.Open()
        daPratim = New OleDbDataAdapter("SELECT Shem, Tel, Address, City, Email FROM tblPratim", con)
        daPratim.Fill(dsPratim, "Pratim")
        With dsPratim.Tables("Pratim").Rows(0)
            lblShem.Text = .Item("Shem").ToString
            lblTel.Text = .Item("Tel").ToString
            lblAddress.Text = .Item("Address").ToString
            lblCity.Text = .Item("City").ToString
            lblEmail.Text = .Item("Email").ToString
        End With
        daSefer = New OleDbDataAdapter("SELECT SeferId, Sefer FROM tblSefer ORDER BY SeferId", con)
        daSefer.Fill(dsSefer, "Sefer")
        ' Binding selects the first book, which fills its portions and so chooses a verse.
        cmbSefer.DisplayMember = "Sefer"
        cmbSefer.ValueMember = "SeferId"
        cmbSefer.DataSource = dsSefer.Tables("Sefer")
    End Sub
    Private Sub frmMainT_Closing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        con.Close()
    End Sub
    Private Sub cmbSefer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSefer.SelectedIndexChanged
        SeferIdChoose = cmbSefer.SelectedValue
        dsParasha = New DataSet
        daParasha = New OleDbDataAdapter("SELECT ParashaId, Parasha FROM tblParasha WHERE SeferId = @SeferId ORDER BY ParashaId", con)
        daParasha.SelectCommand.Parameters.AddWithValue("@SeferId", SeferIdChoose)
        daParasha.Fill(dsParasha, "Parasha")
        cmbParasha.DisplayMember = "Parasha"
        cmbParasha.ValueMember = "ParashaId"
        cmbParasha.DataSource = dsParasha.Tables("Parasha")
    End Sub
    ''' <summary>
    ''' frmChidushim opens and closes this list after a save, update or delete, so the verses are
    ''' read again.
    ''' </summary>
    Private Sub cmbParasha_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbParasha.SelectedIndexChanged, cmbParasha.DropDownClosed
        ParashaIdChoose = cmbParasha.SelectedValue
        dsPasuk = New DataSet
        daPasuk = New OleDbDataAdapter("SELECT PasukId, PerekNum, PasukNum, Pasuk FROM tblPasuk WHERE ParashaId = @ParashaId ORDER BY PasukId", con)
        daPasuk.SelectCommand.Parameters.AddWithValue("@ParashaId", ParashaIdChoose)
        daPasuk.Fill(dsPasuk, "Pasuk")
        lstPesukim.DisplayMember = "Pasuk"
        lstPesukim.ValueMember = "PasukId"
        lstPesukim.DataSource = dsPasuk.Tables("Pasuk")
    End Sub
    Private Sub lstPesukim_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPesukim.SelectedIndexChanged
        If lstPesukim.SelectedIndex < 0 Then Exit Sub
        Dim Pasuk As DataRowView = lstPesukim.SelectedItem
        PasukIdChoose = Pasuk("PasukId")
        lblPerekNum.Text = Pasuk("PerekNum").ToString
        lblPasukNum.Text = Pasuk("PasukNum").ToString
        lblPasuk.Text = Pasuk("Pasuk").ToString
    End Sub
    ''' <summary>
    ''' The button's Tag is its SugChidush: 1 the book's chidushim, 2 the portion's, 3 the verse's,
    ''' 4 a new chidush for the verse.
    ''' </summary>
    Private Sub btnChidushim_Click(sender As Object, e As EventArgs) Handles btnChidusheiSefer.Click, btnChidusheiParasha.Click, btnChidusheiPasuk.Click, btnChidushChadash.Click
        SugChidush = CInt(CType(sender, Button).Tag)
        ' The chidushim window sets PasukIdChoose from the rows it shows, so the chosen verse is
        ' set again here.
        PasukIdChoose = lstPesukim.SelectedValue
        frmChidushim.ShowDialog()
        ' Disposing the default instance means each opening starts afresh.
        frmChidushim.Dispose()
    End Sub
End Class
