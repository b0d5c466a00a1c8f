<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReview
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
    Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReview))
    Me.dtChidushBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.dsChidush = New mytora.dsChidush()
    Me.dtTakbulimBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.dtKartisDayarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.dtDayarimBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.dtLetterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.dtDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.dtHotzaotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.dtMaazanBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.dtGviyaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.dtBankBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.rpvChidush = New Microsoft.Reporting.WinForms.ReportViewer()
    CType(Me.dtChidushBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dsChidush, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtTakbulimBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtKartisDayarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtDayarimBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtLetterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtHotzaotBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtMaazanBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtGviyaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dtBankBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'dtChidushBindingSource
    '
    Me.dtChidushBindingSource.DataMember = "dtChidush"
    Me.dtChidushBindingSource.DataSource = Me.dsChidush
    '
    'dsChidush
    '
    Me.dsChidush.DataSetName = "dsChidush"
    Me.dsChidush.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'dtTakbulimBindingSource
    '
    Me.dtTakbulimBindingSource.DataMember = "dtTakbulim"
    '
    'dtKartisDayarBindingSource
    '
    Me.dtKartisDayarBindingSource.DataMember = "dtKartisDayar"
    '
    'dtDayarimBindingSource
    '
    Me.dtDayarimBindingSource.DataMember = "dtDayarim"
    '
    'dtLetterBindingSource
    '
    Me.dtLetterBindingSource.DataMember = "dtLetter"
    '
    'dtDataBindingSource
    '
    Me.dtDataBindingSource.DataMember = "dtData"
    '
    'dtHotzaotBindingSource
    '
    Me.dtHotzaotBindingSource.DataMember = "dtHotzaot"
    '
    'dtMaazanBindingSource
    '
    Me.dtMaazanBindingSource.DataMember = "dtMaazan"
    '
    'dtGviyaBindingSource
    '
    Me.dtGviyaBindingSource.DataMember = "dtGviya"
    '
    'dtBankBindingSource
    '
    Me.dtBankBindingSource.DataMember = "dtBank"
    '
    'rpvChidush
    '
    ReportDataSource1.Name = "dsChidush_dtChidush"
    ReportDataSource1.Value = Me.dtChidushBindingSource
    Me.rpvChidush.LocalReport.DataSources.Add(ReportDataSource1)
    Me.rpvChidush.LocalReport.ReportEmbeddedResource = "mytora.rptChidush.rdlc"
    Me.rpvChidush.Location = New System.Drawing.Point(139, 78)
    Me.rpvChidush.Name = "rpvChidush"
    Me.rpvChidush.ServerReport.BearerToken = Nothing
    Me.rpvChidush.Size = New System.Drawing.Size(493, 245)
    Me.rpvChidush.TabIndex = 11
    '
    'frmReview
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(779, 516)
    Me.Controls.Add(Me.rpvChidush)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmReview"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "תצוגה מקדימה"
    CType(Me.dtChidushBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dsChidush, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtTakbulimBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtKartisDayarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtDayarimBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtLetterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtHotzaotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtMaazanBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtGviyaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtBankBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents dtTakbulimBindingSource As BindingSource
  Friend WithEvents dtKartisDayarBindingSource As BindingSource
  Friend WithEvents dtDayarimBindingSource As BindingSource
  Friend WithEvents dtLetterBindingSource As BindingSource
  Friend WithEvents dtDataBindingSource As BindingSource
  Friend WithEvents dtHotzaotBindingSource As BindingSource
  Friend WithEvents dtMaazanBindingSource As BindingSource
  Friend WithEvents dtGviyaBindingSource As BindingSource
  Friend WithEvents dtBankBindingSource As BindingSource
  Friend WithEvents dtChidushBindingSource As BindingSource
  Friend WithEvents dsChidush As dsChidush
  Public WithEvents rpvChidush As Microsoft.Reporting.WinForms.ReportViewer
End Class
