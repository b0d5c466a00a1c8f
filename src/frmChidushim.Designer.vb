<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChidushim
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChidushim))
        Me.lblPasukNum = New System.Windows.Forms.Label()
        Me.lblPerekNum = New System.Windows.Forms.Label()
        Me.lblParashaName = New System.Windows.Forms.Label()
        Me.lblSeferName = New System.Windows.Forms.Label()
        Me.lblPasuk = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChidush = New System.Windows.Forms.TextBox()
        Me.btnAddNewChidush = New System.Windows.Forms.Button()
        Me.btnSaveNewChidush = New System.Windows.Forms.Button()
        Me.btnUpdateChidush = New System.Windows.Forms.Button()
        Me.lblBecharChidush = New System.Windows.Forms.Label()
        Me.dtgChidushim = New System.Windows.Forms.DataGridView()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTaarichLoazi = New System.Windows.Forms.Label()
        Me.lblTaarichIvry = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnBitul = New System.Windows.Forms.Button()
        Me.btnDeleteChidush = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lstAdsInSoftware = New System.Windows.Forms.ListBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblVaadTitle = New System.Windows.Forms.Label()
        Me.lblVaadClick = New System.Windows.Forms.LinkLabel()
        Me.picVaad = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblKoteret = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.pnlPirsomot = New System.Windows.Forms.Panel()
        Me.lblAdTitle = New System.Windows.Forms.Label()
        Me.lblAdClickHere = New System.Windows.Forms.LinkLabel()
        Me.picAd = New System.Windows.Forms.PictureBox()
        Me.tmrNow = New System.Windows.Forms.Timer(Me.components)
        Me.lblHatoraSheliClick = New System.Windows.Forms.LinkLabel()
        Me.lblCalranixClick = New System.Windows.Forms.LinkLabel()
        Me.lblContactClick = New System.Windows.Forms.LinkLabel()
        Me.pnlKishurim = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.dtgChidushim, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.picVaad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.pnlPirsomot.SuspendLayout()
        CType(Me.picAd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKishurim.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPasukNum
        '
        Me.lblPasukNum.AutoSize = True
        Me.lblPasukNum.BackColor = System.Drawing.Color.Transparent
        Me.lblPasukNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblPasukNum.ForeColor = System.Drawing.Color.Lavender
        Me.lblPasukNum.Location = New System.Drawing.Point(280, 9)
        Me.lblPasukNum.Name = "lblPasukNum"
        Me.lblPasukNum.Size = New System.Drawing.Size(72, 13)
        Me.lblPasukNum.TabIndex = 295
        Me.lblPasukNum.Text = "מספר פסוק"
        Me.lblPasukNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPerekNum
        '
        Me.lblPerekNum.AutoSize = True
        Me.lblPerekNum.BackColor = System.Drawing.Color.Transparent
        Me.lblPerekNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblPerekNum.ForeColor = System.Drawing.Color.Lavender
        Me.lblPerekNum.Location = New System.Drawing.Point(390, 9)
        Me.lblPerekNum.Name = "lblPerekNum"
        Me.lblPerekNum.Size = New System.Drawing.Size(65, 13)
        Me.lblPerekNum.TabIndex = 294
        Me.lblPerekNum.Text = "מספר פרק"
        Me.lblPerekNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblParashaName
        '
        Me.lblParashaName.AutoSize = True
        Me.lblParashaName.BackColor = System.Drawing.Color.Transparent
        Me.lblParashaName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblParashaName.ForeColor = System.Drawing.Color.Lavender
        Me.lblParashaName.Location = New System.Drawing.Point(520, 9)
        Me.lblParashaName.Name = "lblParashaName"
        Me.lblParashaName.Size = New System.Drawing.Size(40, 13)
        Me.lblParashaName.TabIndex = 297
        Me.lblParashaName.Text = "פרשה"
        Me.lblParashaName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSeferName
        '
        Me.lblSeferName.AutoSize = True
        Me.lblSeferName.BackColor = System.Drawing.Color.Transparent
        Me.lblSeferName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblSeferName.ForeColor = System.Drawing.Color.Lavender
        Me.lblSeferName.Location = New System.Drawing.Point(625, 9)
        Me.lblSeferName.Name = "lblSeferName"
        Me.lblSeferName.Size = New System.Drawing.Size(30, 13)
        Me.lblSeferName.TabIndex = 296
        Me.lblSeferName.Text = "ספר"
        Me.lblSeferName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPasuk
        '
        Me.lblPasuk.BackColor = System.Drawing.Color.Transparent
        Me.lblPasuk.Font = New System.Drawing.Font("Guttman Vilna", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblPasuk.ForeColor = System.Drawing.Color.Azure
        Me.lblPasuk.Location = New System.Drawing.Point(12, 28)
        Me.lblPasuk.Name = "lblPasuk"
        Me.lblPasuk.Size = New System.Drawing.Size(750, 65)
        Me.lblPasuk.TabIndex = 298
        Me.lblPasuk.Text = "תוכן פסוק"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(698, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 299
        Me.Label1.Text = "חידוש תורה"
        '
        'txtChidush
        '
        Me.txtChidush.Location = New System.Drawing.Point(4, 30)
        Me.txtChidush.Multiline = True
        Me.txtChidush.Name = "txtChidush"
        Me.txtChidush.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtChidush.Size = New System.Drawing.Size(759, 209)
        Me.txtChidush.TabIndex = 300
        '
        'btnAddNewChidush
        '
        Me.btnAddNewChidush.Location = New System.Drawing.Point(560, 245)
        Me.btnAddNewChidush.Name = "btnAddNewChidush"
        Me.btnAddNewChidush.Size = New System.Drawing.Size(203, 28)
        Me.btnAddNewChidush.TabIndex = 303
        Me.btnAddNewChidush.Text = "הוסף חידוש חדש לפסוק זה"
        Me.btnAddNewChidush.UseVisualStyleBackColor = True
        '
        'btnSaveNewChidush
        '
        Me.btnSaveNewChidush.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveNewChidush.Location = New System.Drawing.Point(444, 245)
        Me.btnSaveNewChidush.Name = "btnSaveNewChidush"
        Me.btnSaveNewChidush.Size = New System.Drawing.Size(107, 28)
        Me.btnSaveNewChidush.TabIndex = 304
        Me.btnSaveNewChidush.Text = "שמור חידוש חדש"
        Me.btnSaveNewChidush.UseVisualStyleBackColor = True
        '
        'btnUpdateChidush
        '
        Me.btnUpdateChidush.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdateChidush.Location = New System.Drawing.Point(9, 245)
        Me.btnUpdateChidush.Name = "btnUpdateChidush"
        Me.btnUpdateChidush.Size = New System.Drawing.Size(145, 28)
        Me.btnUpdateChidush.TabIndex = 305
        Me.btnUpdateChidush.Text = "עדכן שינויים לחידוש זה"
        Me.btnUpdateChidush.UseVisualStyleBackColor = True
        '
        'lblBecharChidush
        '
        Me.lblBecharChidush.AutoSize = True
        Me.lblBecharChidush.BackColor = System.Drawing.Color.Transparent
        Me.lblBecharChidush.ForeColor = System.Drawing.Color.White
        Me.lblBecharChidush.Location = New System.Drawing.Point(657, 20)
        Me.lblBecharChidush.Name = "lblBecharChidush"
        Me.lblBecharChidush.Size = New System.Drawing.Size(100, 13)
        Me.lblBecharChidush.TabIndex = 306
        Me.lblBecharChidush.Text = "בחר חידוש להצגה"
        '
        'dtgChidushim
        '
        Me.dtgChidushim.AllowUserToAddRows = False
        Me.dtgChidushim.AllowUserToDeleteRows = False
        Me.dtgChidushim.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.dtgChidushim.BackgroundColor = System.Drawing.Color.White
        Me.dtgChidushim.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgChidushim.Location = New System.Drawing.Point(12, 39)
        Me.dtgChidushim.Name = "dtgChidushim"
        Me.dtgChidushim.Size = New System.Drawing.Size(747, 166)
        Me.dtgChidushim.TabIndex = 307
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(12, 11)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(65, 22)
        Me.btnPrint.TabIndex = 308
        Me.btnPrint.Text = "הדפסה"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(540, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 309
        Me.Label3.Text = "תאריך לועזי:"
        '
        'lblTaarichLoazi
        '
        Me.lblTaarichLoazi.AutoSize = True
        Me.lblTaarichLoazi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTaarichLoazi.ForeColor = System.Drawing.Color.White
        Me.lblTaarichLoazi.Location = New System.Drawing.Point(469, 14)
        Me.lblTaarichLoazi.Name = "lblTaarichLoazi"
        Me.lblTaarichLoazi.Size = New System.Drawing.Size(75, 13)
        Me.lblTaarichLoazi.TabIndex = 310
        Me.lblTaarichLoazi.Text = "00/00/0000"
        '
        'lblTaarichIvry
        '
        Me.lblTaarichIvry.AutoSize = True
        Me.lblTaarichIvry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTaarichIvry.ForeColor = System.Drawing.Color.White
        Me.lblTaarichIvry.Location = New System.Drawing.Point(241, 14)
        Me.lblTaarichIvry.Name = "lblTaarichIvry"
        Me.lblTaarichIvry.Size = New System.Drawing.Size(90, 13)
        Me.lblTaarichIvry.TabIndex = 312
        Me.lblTaarichIvry.Text = "א תשרי תשפא"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(326, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 311
        Me.Label5.Text = "תאריך עברי:"
        '
        'btnBitul
        '
        Me.btnBitul.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBitul.Location = New System.Drawing.Point(378, 245)
        Me.btnBitul.Name = "btnBitul"
        Me.btnBitul.Size = New System.Drawing.Size(51, 28)
        Me.btnBitul.TabIndex = 313
        Me.btnBitul.Text = "ביטול"
        Me.btnBitul.UseVisualStyleBackColor = True
        '
        'btnDeleteChidush
        '
        Me.btnDeleteChidush.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteChidush.Location = New System.Drawing.Point(170, 245)
        Me.btnDeleteChidush.Name = "btnDeleteChidush"
        Me.btnDeleteChidush.Size = New System.Drawing.Size(89, 28)
        Me.btnDeleteChidush.TabIndex = 314
        Me.btnDeleteChidush.Text = "מחק חידוש זה"
        Me.btnDeleteChidush.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.lblBecharChidush)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Controls.Add(Me.dtgChidushim)
        Me.Panel2.Location = New System.Drawing.Point(2, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(770, 220)
        Me.Panel2.TabIndex = 316
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.RoyalBlue
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.lstAdsInSoftware)
        Me.Panel3.Controls.Add(Me.lblSeferName)
        Me.Panel3.Controls.Add(Me.lblParashaName)
        Me.Panel3.Controls.Add(Me.lblPerekNum)
        Me.Panel3.Controls.Add(Me.lblPasukNum)
        Me.Panel3.Controls.Add(Me.lblPasuk)
        Me.Panel3.Location = New System.Drawing.Point(3, 278)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(769, 98)
        Me.Panel3.TabIndex = 317
        '
        'lstAdsInSoftware
        '
        Me.lstAdsInSoftware.FormattingEnabled = True
        Me.lstAdsInSoftware.Location = New System.Drawing.Point(12, 5)
        Me.lstAdsInSoftware.Name = "lstAdsInSoftware"
        Me.lstAdsInSoftware.Size = New System.Drawing.Size(38, 17)
        Me.lstAdsInSoftware.TabIndex = 403
        Me.lstAdsInSoftware.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.lblTaarichLoazi)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.btnUpdateChidush)
        Me.Panel4.Controls.Add(Me.btnDeleteChidush)
        Me.Panel4.Controls.Add(Me.lblTaarichIvry)
        Me.Panel4.Controls.Add(Me.btnBitul)
        Me.Panel4.Controls.Add(Me.txtChidush)
        Me.Panel4.Controls.Add(Me.btnAddNewChidush)
        Me.Panel4.Controls.Add(Me.btnSaveNewChidush)
        Me.Panel4.Location = New System.Drawing.Point(3, 378)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(769, 279)
        Me.Panel4.TabIndex = 318
        '
        'lblVaadTitle
        '
        Me.lblVaadTitle.Font = New System.Drawing.Font("Narkisim", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblVaadTitle.Location = New System.Drawing.Point(2, 7)
        Me.lblVaadTitle.Name = "lblVaadTitle"
        Me.lblVaadTitle.Size = New System.Drawing.Size(206, 45)
        Me.lblVaadTitle.TabIndex = 364
        Me.lblVaadTitle.Text = "תוכנה לניהול ועד בית - חודש חינם ללא כל התחייבות מראש"
        Me.lblVaadTitle.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblVaadClick
        '
        Me.lblVaadClick.AutoSize = True
        Me.lblVaadClick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblVaadClick.Location = New System.Drawing.Point(29, 204)
        Me.lblVaadClick.Name = "lblVaadClick"
        Me.lblVaadClick.Size = New System.Drawing.Size(154, 13)
        Me.lblVaadClick.TabIndex = 365
        Me.lblVaadClick.TabStop = True
        Me.lblVaadClick.Text = "לחץ כאן לפרטים נוספים"
        Me.lblVaadClick.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picVaad
        '
        Me.picVaad.BackColor = System.Drawing.Color.Transparent
        Me.picVaad.Image = My.Resources.Resources.TakbulKartisDayar
        Me.picVaad.Location = New System.Drawing.Point(3, 58)
        Me.picVaad.Name = "picVaad"
        Me.picVaad.Size = New System.Drawing.Size(205, 133)
        Me.picVaad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picVaad.TabIndex = 363
        Me.picVaad.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.RoyalBlue
        Me.Panel1.BackgroundImage = My.Resources.Resources.box_blue
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.lblTime)
        Me.Panel1.Controls.Add(Me.lblKoteret)
        Me.Panel1.Location = New System.Drawing.Point(2, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(770, 54)
        Me.Panel1.TabIndex = 315
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Ivory
        Me.lblTime.Location = New System.Drawing.Point(657, 20)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(55, 15)
        Me.lblTime.TabIndex = 404
        Me.lblTime.Text = "00:00:00"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKoteret
        '
        Me.lblKoteret.AutoSize = True
        Me.lblKoteret.BackColor = System.Drawing.Color.Transparent
        Me.lblKoteret.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblKoteret.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lblKoteret.Location = New System.Drawing.Point(296, 17)
        Me.lblKoteret.Name = "lblKoteret"
        Me.lblKoteret.Size = New System.Drawing.Size(102, 20)
        Me.lblKoteret.TabIndex = 1
        Me.lblKoteret.Text = "חידושי תורה"
        Me.lblKoteret.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblVaadTitle)
        Me.Panel5.Controls.Add(Me.lblVaadClick)
        Me.Panel5.Controls.Add(Me.picVaad)
        Me.Panel5.Location = New System.Drawing.Point(774, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(210, 232)
        Me.Panel5.TabIndex = 366
        '
        'pnlPirsomot
        '
        Me.pnlPirsomot.Controls.Add(Me.lblAdTitle)
        Me.pnlPirsomot.Controls.Add(Me.lblAdClickHere)
        Me.pnlPirsomot.Controls.Add(Me.picAd)
        Me.pnlPirsomot.Location = New System.Drawing.Point(773, 238)
        Me.pnlPirsomot.Name = "pnlPirsomot"
        Me.pnlPirsomot.Size = New System.Drawing.Size(210, 232)
        Me.pnlPirsomot.TabIndex = 367
        '
        'lblAdTitle
        '
        Me.lblAdTitle.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAdTitle.Location = New System.Drawing.Point(3, 7)
        Me.lblAdTitle.Name = "lblAdTitle"
        Me.lblAdTitle.Size = New System.Drawing.Size(206, 45)
        Me.lblAdTitle.TabIndex = 364
        Me.lblAdTitle.Text = "עולם ומלואו אתר שיש בו הכל"
        Me.lblAdTitle.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblAdClickHere
        '
        Me.lblAdClickHere.AutoSize = True
        Me.lblAdClickHere.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblAdClickHere.Location = New System.Drawing.Point(29, 204)
        Me.lblAdClickHere.Name = "lblAdClickHere"
        Me.lblAdClickHere.Size = New System.Drawing.Size(154, 13)
        Me.lblAdClickHere.TabIndex = 365
        Me.lblAdClickHere.TabStop = True
        Me.lblAdClickHere.Text = "לחץ כאן לפרטים נוספים"
        Me.lblAdClickHere.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picAd
        '
        Me.picAd.BackColor = System.Drawing.Color.Transparent
        Me.picAd.Image = My.Resources.Resources.TakbulKartisDayar
        Me.picAd.Location = New System.Drawing.Point(3, 58)
        Me.picAd.Name = "picAd"
        Me.picAd.Size = New System.Drawing.Size(205, 133)
        Me.picAd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picAd.TabIndex = 363
        Me.picAd.TabStop = False
        '
        'tmrNow
        '
        Me.tmrNow.Enabled = True
        Me.tmrNow.Interval = 1000
        '
        'lblHatoraSheliClick
        '
        Me.lblHatoraSheliClick.AutoSize = True
        Me.lblHatoraSheliClick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblHatoraSheliClick.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHatoraSheliClick.Location = New System.Drawing.Point(23, 10)
        Me.lblHatoraSheliClick.Name = "lblHatoraSheliClick"
        Me.lblHatoraSheliClick.Size = New System.Drawing.Size(176, 13)
        Me.lblHatoraSheliClick.TabIndex = 368
        Me.lblHatoraSheliClick.TabStop = True
        Me.lblHatoraSheliClick.Text = "לחץ כאן לאתר ""התורה שלי"""
        Me.lblHatoraSheliClick.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalranixClick
        '
        Me.lblCalranixClick.AutoSize = True
        Me.lblCalranixClick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblCalranixClick.LinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCalranixClick.Location = New System.Drawing.Point(26, 33)
        Me.lblCalranixClick.Name = "lblCalranixClick"
        Me.lblCalranixClick.Size = New System.Drawing.Size(171, 13)
        Me.lblCalranixClick.TabIndex = 369
        Me.lblCalranixClick.TabStop = True
        Me.lblCalranixClick.Text = "לחץ כאן לאתר עולם ומלואו"
        Me.lblCalranixClick.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContactClick
        '
        Me.lblContactClick.AutoSize = True
        Me.lblContactClick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblContactClick.Location = New System.Drawing.Point(788, 633)
        Me.lblContactClick.Name = "lblContactClick"
        Me.lblContactClick.Size = New System.Drawing.Size(57, 13)
        Me.lblContactClick.TabIndex = 375
        Me.lblContactClick.TabStop = True
        Me.lblContactClick.Text = "צור קשר"
        Me.lblContactClick.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlKishurim
        '
        Me.pnlKishurim.Controls.Add(Me.lblHatoraSheliClick)
        Me.pnlKishurim.Controls.Add(Me.lblCalranixClick)
        Me.pnlKishurim.Location = New System.Drawing.Point(773, 473)
        Me.pnlKishurim.Name = "pnlKishurim"
        Me.pnlKishurim.Size = New System.Drawing.Size(210, 157)
        Me.pnlKishurim.TabIndex = 376
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(-59, -311)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(65, 22)
        Me.Button1.TabIndex = 308
        Me.Button1.Text = "הדפסה"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmChidushim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightCyan
        Me.ClientSize = New System.Drawing.Size(984, 655)
        Me.Controls.Add(Me.pnlKishurim)
        Me.Controls.Add(Me.lblContactClick)
        Me.Controls.Add(Me.pnlPirsomot)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChidushim"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "חידושים"
        CType(Me.dtgChidushim, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.picVaad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.pnlPirsomot.ResumeLayout(False)
        Me.pnlPirsomot.PerformLayout()
        CType(Me.picAd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKishurim.ResumeLayout(False)
        Me.pnlKishurim.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblKoteret As Label
    Friend WithEvents lblPasukNum As Label
    Friend WithEvents lblPerekNum As Label
    Friend WithEvents lblParashaName As Label
    Friend WithEvents lblSeferName As Label
    Friend WithEvents lblPasuk As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtChidush As TextBox
    Friend WithEvents btnAddNewChidush As Button
    Friend WithEvents btnSaveNewChidush As Button
    Friend WithEvents btnUpdateChidush As Button
    Friend WithEvents lblBecharChidush As Label
    Friend WithEvents dtgChidushim As DataGridView
    Friend WithEvents btnPrint As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents lblTaarichLoazi As Label
    Friend WithEvents lblTaarichIvry As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnBitul As Button
    Friend WithEvents btnDeleteChidush As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents picVaad As PictureBox
    Friend WithEvents lblVaadTitle As Label
    Friend WithEvents lblVaadClick As LinkLabel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents pnlPirsomot As Panel
    Friend WithEvents lblAdTitle As Label
    Friend WithEvents lblAdClickHere As LinkLabel
    Friend WithEvents picAd As PictureBox
    Friend WithEvents lstAdsInSoftware As ListBox
    Friend WithEvents lblTime As Label
    Friend WithEvents tmrNow As Timer
    Friend WithEvents lblHatoraSheliClick As LinkLabel
    Friend WithEvents lblCalranixClick As LinkLabel
    Friend WithEvents lblContactClick As LinkLabel
    Friend WithEvents pnlKishurim As Panel
    Friend WithEvents Button1 As Button
End Class
