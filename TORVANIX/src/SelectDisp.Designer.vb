<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectDisp
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectDisp))
        Me.cmdOk = New System.Windows.Forms.Button
        Me.txtName = New System.Windows.Forms.Label
        Me.txtKekka = New System.Windows.Forms.TextBox
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.txtnCom = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdOk
        '
        Me.cmdOk.AccessibleDescription = Nothing
        Me.cmdOk.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdOk, "cmdOk")
        Me.cmdOk.BackgroundImage = Nothing
        Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOk.Font = Nothing
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'txtName
        '
        Me.txtName.AccessibleDescription = Nothing
        Me.txtName.AccessibleName = Nothing
        resources.ApplyResources(Me.txtName, "txtName")
        Me.txtName.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtName.Name = "txtName"
        '
        'txtKekka
        '
        Me.txtKekka.AccessibleDescription = Nothing
        Me.txtKekka.AccessibleName = Nothing
        resources.ApplyResources(Me.txtKekka, "txtKekka")
        Me.txtKekka.BackgroundImage = Nothing
        Me.txtKekka.Font = Nothing
        Me.txtKekka.Name = "txtKekka"
        Me.txtKekka.TabStop = False
        '
        'txtValue
        '
        Me.txtValue.AccessibleDescription = Nothing
        Me.txtValue.AccessibleName = Nothing
        resources.ApplyResources(Me.txtValue, "txtValue")
        Me.txtValue.BackgroundImage = Nothing
        Me.txtValue.Font = Nothing
        Me.txtValue.Name = "txtValue"
        Me.txtValue.TabStop = False
        '
        'txtnCom
        '
        Me.txtnCom.AccessibleDescription = Nothing
        Me.txtnCom.AccessibleName = Nothing
        resources.ApplyResources(Me.txtnCom, "txtnCom")
        Me.txtnCom.BackgroundImage = Nothing
        Me.txtnCom.Font = Nothing
        Me.txtnCom.Name = "txtnCom"
        Me.txtnCom.TabStop = False
        '
        'cmdCancel
        '
        Me.cmdCancel.AccessibleDescription = Nothing
        Me.cmdCancel.AccessibleName = Nothing
        resources.ApplyResources(Me.cmdCancel, "cmdCancel")
        Me.cmdCancel.BackgroundImage = Nothing
        Me.cmdCancel.CausesValidation = False
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = Nothing
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'SelectDisp
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.txtnCom)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.txtKekka)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.cmdOk)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "selectPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = My.MySettings.Default.selectPos
        Me.MaximizeBox = False
        Me.Name = "SelectDisp"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.Label
    Friend WithEvents txtKekka As System.Windows.Forms.TextBox
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtnCom As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
