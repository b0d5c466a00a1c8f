<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainT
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSefer = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbParasha = New System.Windows.Forms.ComboBox()
        Me.lstPesukim = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblPerekNum = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPasukNum = New System.Windows.Forms.Label()
        Me.lblPasuk = New System.Windows.Forms.Label()
        Me.btnChidusheiSefer = New System.Windows.Forms.Button()
        Me.btnChidusheiParasha = New System.Windows.Forms.Button()
        Me.btnChidusheiPasuk = New System.Windows.Forms.Button()
        Me.btnChidushChadash = New System.Windows.Forms.Button()
        Me.lblShem = New System.Windows.Forms.Label()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(470, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ספר:"
        '
        'cmbSefer
        '
        Me.cmbSefer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSefer.Location = New System.Drawing.Point(300, 12)
        Me.cmbSefer.Name = "cmbSefer"
        Me.cmbSefer.Size = New System.Drawing.Size(160, 21)
        Me.cmbSefer.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(220, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "פרשה:"
        '
        'cmbParasha
        '
        Me.cmbParasha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParasha.Location = New System.Drawing.Point(50, 12)
        Me.cmbParasha.Name = "cmbParasha"
        Me.cmbParasha.Size = New System.Drawing.Size(160, 21)
        Me.cmbParasha.TabIndex = 3
        '
        'lstPesukim
        '
        Me.lstPesukim.FormattingEnabled = True
        Me.lstPesukim.Location = New System.Drawing.Point(12, 45)
        Me.lstPesukim.Name = "lstPesukim"
        Me.lstPesukim.Size = New System.Drawing.Size(488, 95)
        Me.lstPesukim.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(462, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "פרק:"
        '
        'lblPerekNum
        '
        Me.lblPerekNum.AutoSize = True
        Me.lblPerekNum.Location = New System.Drawing.Point(400, 150)
        Me.lblPerekNum.Name = "lblPerekNum"
        Me.lblPerekNum.Size = New System.Drawing.Size(50, 13)
        Me.lblPerekNum.TabIndex = 6
        Me.lblPerekNum.Text = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(340, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "פסוק:"
        '
        'lblPasukNum
        '
        Me.lblPasukNum.AutoSize = True
        Me.lblPasukNum.Location = New System.Drawing.Point(280, 150)
        Me.lblPasukNum.Name = "lblPasukNum"
        Me.lblPasukNum.Size = New System.Drawing.Size(50, 13)
        Me.lblPasukNum.TabIndex = 8
        Me.lblPasukNum.Text = ""
        '
        'lblPasuk
        '
        Me.lblPasuk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.lblPasuk.Location = New System.Drawing.Point(12, 170)
        Me.lblPasuk.Name = "lblPasuk"
        Me.lblPasuk.Size = New System.Drawing.Size(488, 50)
        Me.lblPasuk.TabIndex = 9
        Me.lblPasuk.Text = ""
        '
        'btnChidusheiSefer
        '
        Me.btnChidusheiSefer.Tag = "1"
        Me.btnChidusheiSefer.UseVisualStyleBackColor = True
        Me.btnChidusheiSefer.Location = New System.Drawing.Point(384, 230)
        Me.btnChidusheiSefer.Name = "btnChidusheiSefer"
        Me.btnChidusheiSefer.Size = New System.Drawing.Size(116, 28)
        Me.btnChidusheiSefer.TabIndex = 10
        Me.btnChidusheiSefer.Text = "חידושים לספר"
        '
        'btnChidusheiParasha
        '
        Me.btnChidusheiParasha.Tag = "2"
        Me.btnChidusheiParasha.UseVisualStyleBackColor = True
        Me.btnChidusheiParasha.Location = New System.Drawing.Point(260, 230)
        Me.btnChidusheiParasha.Name = "btnChidusheiParasha"
        Me.btnChidusheiParasha.Size = New System.Drawing.Size(116, 28)
        Me.btnChidusheiParasha.TabIndex = 11
        Me.btnChidusheiParasha.Text = "חידושים לפרשה"
        '
        'btnChidusheiPasuk
        '
        Me.btnChidusheiPasuk.Tag = "3"
        Me.btnChidusheiPasuk.UseVisualStyleBackColor = True
        Me.btnChidusheiPasuk.Location = New System.Drawing.Point(136, 230)
        Me.btnChidusheiPasuk.Name = "btnChidusheiPasuk"
        Me.btnChidusheiPasuk.Size = New System.Drawing.Size(116, 28)
        Me.btnChidusheiPasuk.TabIndex = 12
        Me.btnChidusheiPasuk.Text = "חידושים לפסוק"
        '
        'btnChidushChadash
        '
        Me.btnChidushChadash.Tag = "4"
        Me.btnChidushChadash.UseVisualStyleBackColor = True
        Me.btnChidushChadash.Location = New System.Drawing.Point(12, 230)
        Me.btnChidushChadash.Name = "btnChidushChadash"
        Me.btnChidushChadash.Size = New System.Drawing.Size(116, 28)
        Me.btnChidushChadash.TabIndex = 13
        Me.btnChidushChadash.Text = "חידוש חדש לפסוק"
        '
        'lblShem
        '
        Me.lblShem.Location = New System.Drawing.Point(402, 275)
        Me.lblShem.Name = "lblShem"
        Me.lblShem.Size = New System.Drawing.Size(100, 13)
        Me.lblShem.TabIndex = 14
        Me.lblShem.Text = ""
        '
        'lblTel
        '
        Me.lblTel.Location = New System.Drawing.Point(316, 275)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(80, 13)
        Me.lblTel.TabIndex = 15
        Me.lblTel.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(206, 275)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(104, 13)
        Me.lblAddress.TabIndex = 16
        Me.lblAddress.Text = ""
        '
        'lblCity
        '
        Me.lblCity.Location = New System.Drawing.Point(146, 275)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(54, 13)
        Me.lblCity.TabIndex = 17
        Me.lblCity.Text = ""
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(12, 275)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(128, 13)
        Me.lblEmail.TabIndex = 18
        Me.lblEmail.Text = ""
        '
        'frmMainT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightCyan
        Me.ClientSize = New System.Drawing.Size(512, 300)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.lblTel)
        Me.Controls.Add(Me.lblShem)
        Me.Controls.Add(Me.btnChidushChadash)
        Me.Controls.Add(Me.btnChidusheiPasuk)
        Me.Controls.Add(Me.btnChidusheiParasha)
        Me.Controls.Add(Me.btnChidusheiSefer)
        Me.Controls.Add(Me.lblPasuk)
        Me.Controls.Add(Me.lblPasukNum)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblPerekNum)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lstPesukim)
        Me.Controls.Add(Me.cmbParasha)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbSefer)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "frmMainT"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "חידושי תורה"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbSefer As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbParasha As ComboBox
    Friend WithEvents lstPesukim As ListBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblPerekNum As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblPasukNum As Label
    Friend WithEvents lblPasuk As Label
    Friend WithEvents btnChidusheiSefer As Button
    Friend WithEvents btnChidusheiParasha As Button
    Friend WithEvents btnChidusheiPasuk As Button
    Friend WithEvents btnChidushChadash As Button
    Friend WithEvents lblShem As Label
    Friend WithEvents lblTel As Label
    Friend WithEvents lblAddress As Label
    Friend WithEvents lblCity As Label
    Friend WithEvents lblEmail As Label
End Class
