Imports Microsoft.Reporting.WinForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportDisp
  Inherits System.Windows.Forms.Form

  'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

  'Windows フォーム デザイナで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
  'Windows フォーム デザイナを使用して変更できます。  
  'コード エディタを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
  Me.components = New System.ComponentModel.Container
  Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportDisp))
  Dim a1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
  Dim a2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource
  Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer
  Me.txtReport = New System.Windows.Forms.TextBox
  Me.DataTable1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
  Me.DataSet1 = New TORVANIX.DataSet1
  Me.DataTable2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
  CType(Me.DataTable1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
  CType(Me.DataTable2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
  Me.SuspendLayout()
  '
  'ReportViewer1
  '
  Me.ReportViewer1.AccessibleDescription = Nothing
  Me.ReportViewer1.AccessibleName = Nothing
  resources.ApplyResources(Me.ReportViewer1, "ReportViewer1")
  Me.ReportViewer1.BackgroundImage = Nothing
  Me.ReportViewer1.Font = Nothing
  a1.Name = "DataSet1_DataTable1"
  a1.Value = Me.DataTable1BindingSource
  a2.Name = "DataSet1_DataTable2"
  a2.Value = Me.DataTable2BindingSource
  Me.ReportViewer1.LocalReport.DataSources.Add(a1)
  Me.ReportViewer1.LocalReport.DataSources.Add(a2)
  Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ALTALIX_WCL01M_V109.ErrMsg.rdlc"
  Me.ReportViewer1.Name = "ReportViewer1"
  '
  'txtReport
  '
  Me.txtReport.AccessibleDescription = Nothing
  Me.txtReport.AccessibleName = Nothing
  resources.ApplyResources(Me.txtReport, "txtReport")
  Me.txtReport.BackgroundImage = Nothing
  Me.txtReport.Font = Nothing
  Me.txtReport.Name = "txtReport"
  '
  'DataTable1BindingSource
  '
  Me.DataTable1BindingSource.DataMember = "DataTable1"
  Me.DataTable1BindingSource.DataSource = Me.DataSet1
  '
  'DataSet1
  '
  Me.DataSet1.DataSetName = "DataSet1"
  Me.DataSet1.Locale = New System.Globalization.CultureInfo(My.Resources.btn0074)
  Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
  '
  'DataTable2BindingSource
  '
  Me.DataTable2BindingSource.DataMember = "DataTable2"
  Me.DataTable2BindingSource.DataSource = Me.DataSet1
  '
  'ReportDisp
  '
  Me.AccessibleDescription = Nothing
  Me.AccessibleName = Nothing
  resources.ApplyResources(Me, "$this")
  Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
  Me.BackColor = System.Drawing.Color.White
  Me.BackgroundImage = Nothing
  Me.Controls.Add(Me.txtReport)
  Me.Controls.Add(Me.ReportViewer1)
  Me.Font = Nothing
  Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
  Me.MaximizeBox = False
  Me.Name = "ReportDisp"
  CType(Me.DataTable1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
  CType(Me.DataTable2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
  Me.ResumeLayout(False)
  Me.PerformLayout()

  End Sub
  Friend WithEvents DataTable1BindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents DataSet1 As TORVANIX.DataSet1
  Friend WithEvents DataTable2BindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
  Friend WithEvents txtReport As System.Windows.Forms.TextBox
End Class
