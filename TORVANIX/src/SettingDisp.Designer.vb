<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingDisp
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblValue = New System.Windows.Forms.Label
        Me.lblRange = New System.Windows.Forms.Label
        Me.txtSetDisp = New System.Windows.Forms.TextBox
        Me.txtMin = New System.Windows.Forms.TextBox
        Me.lblNiten = New System.Windows.Forms.Label
        Me.txtSec = New System.Windows.Forms.TextBox
        Me.cmdSign = New System.Windows.Forms.Button
        Me.cmdTen = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.txtnCom = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblValue
        '
        Me.lblValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblValue.Location = New System.Drawing.Point(20, 15)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(290, 25)
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRange
        '
        Me.lblRange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRange.Location = New System.Drawing.Point(20, 45)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.Size = New System.Drawing.Size(290, 25)
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSetDisp
        '
        Me.txtSetDisp.Location = New System.Drawing.Point(20, 80)
        Me.txtSetDisp.Name = "txtSetDisp"
        Me.txtSetDisp.Size = New System.Drawing.Size(158, 26)
        Me.txtSetDisp.TabIndex = 0
        Me.txtSetDisp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMin
        '
        Me.txtMin.Location = New System.Drawing.Point(20, 80)
        Me.txtMin.MaxLength = 2
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(70, 26)
        Me.txtMin.TabIndex = 1
        Me.txtMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNiten
        '
        Me.lblNiten.Location = New System.Drawing.Point(92, 83)
        Me.lblNiten.Name = "lblNiten"
        Me.lblNiten.Size = New System.Drawing.Size(14, 20)
        Me.lblNiten.Text = ":"
        '
        'txtSec
        '
        Me.txtSec.Location = New System.Drawing.Point(108, 80)
        Me.txtSec.MaxLength = 2
        Me.txtSec.Name = "txtSec"
        Me.txtSec.Size = New System.Drawing.Size(70, 26)
        Me.txtSec.TabIndex = 2
        Me.txtSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdSign
        '
        Me.cmdSign.Location = New System.Drawing.Point(190, 78)
        Me.cmdSign.Name = "cmdSign"
        Me.cmdSign.Size = New System.Drawing.Size(55, 30)
        Me.cmdSign.TabIndex = 3
        Me.cmdSign.Text = "+/-"
        Me.cmdSign.UseVisualStyleBackColor = True
        '
        'cmdTen
        '
        Me.cmdTen.Location = New System.Drawing.Point(255, 78)
        Me.cmdTen.Name = "cmdTen"
        Me.cmdTen.Size = New System.Drawing.Size(55, 30)
        Me.cmdTen.TabIndex = 4
        Me.cmdTen.Text = "."
        Me.cmdTen.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(60, 125)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(95, 32)
        Me.cmdOk.TabIndex = 5
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.CausesValidation = False
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(175, 125)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(95, 32)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'txtValue
        '
        Me.txtValue.Name = "txtValue"
        Me.txtValue.TabStop = False
        Me.txtValue.Visible = False
        '
        'txtnCom
        '
        Me.txtnCom.Name = "txtnCom"
        Me.txtnCom.TabStop = False
        Me.txtnCom.Visible = False
        '
        'SettingDisp
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(330, 175)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.lblRange)
        Me.Controls.Add(Me.txtSetDisp)
        Me.Controls.Add(Me.txtMin)
        Me.Controls.Add(Me.lblNiten)
        Me.Controls.Add(Me.txtSec)
        Me.Controls.Add(Me.cmdSign)
        Me.Controls.Add(Me.cmdTen)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.txtnCom)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "sPos", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = My.MySettings.Default.sPos
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingDisp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents lblRange As System.Windows.Forms.Label
    Friend WithEvents txtSetDisp As System.Windows.Forms.TextBox
    Friend WithEvents txtMin As System.Windows.Forms.TextBox
    Friend WithEvents lblNiten As System.Windows.Forms.Label
    Friend WithEvents txtSec As System.Windows.Forms.TextBox
    Friend WithEvents cmdSign As System.Windows.Forms.Button
    Friend WithEvents cmdTen As System.Windows.Forms.Button
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtnCom As System.Windows.Forms.TextBox
End Class
