<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubDisp_WaitDisp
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblNames = New System.Windows.Forms.Label
        Me.Lbl_Protocol = New System.Windows.Forms.Label
        Me.Lbl_Port = New System.Windows.Forms.Label
        Me.Lbl_Speed = New System.Windows.Forms.Label
        Me.Lbl_Databit = New System.Windows.Forms.Label
        Me.Lbl_Parity = New System.Windows.Forms.Label
        Me.Lbl_Stopbit = New System.Windows.Forms.Label
        Me.Lbl_No = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 22)
        Me.Label1.Text = "Searching for the unit..."
        '
        'lblNames
        '
        Me.lblNames.Location = New System.Drawing.Point(20, 44)
        Me.lblNames.Name = "lblNames"
        Me.lblNames.Size = New System.Drawing.Size(120, 22)
        Me.lblNames.Text = "Protocol"
        '
        'Lbl_Protocol .. Lbl_No, one row each beside its name
        '
        Dim row As Integer = 0
        For Each lbl As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.Lbl_Protocol, Me.Lbl_Port, Me.Lbl_Speed, Me.Lbl_Databit, Me.Lbl_Parity, Me.Lbl_Stopbit, Me.Lbl_No}
            If row > 0 Then Me.Controls.Add(New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(20, 44 + 24 * row), .Size = Me.lblNames.Size, _
                .Text = Choose(row, "Port", "Speed", "Data bits", "Parity", "Stop bits", "Address")})
            lbl.Location = New System.Drawing.Point(150, 44 + 24 * row)
            lbl.Size = New System.Drawing.Size(170, 22)
            lbl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            lbl.BackColor = System.Drawing.Color.White
            Me.Controls.Add(lbl)
            row += 1
        Next
        Me.Lbl_Protocol.Name = "Lbl_Protocol"
        Me.Lbl_Port.Name = "Lbl_Port"
        Me.Lbl_Speed.Name = "Lbl_Speed"
        Me.Lbl_Databit.Name = "Lbl_Databit"
        Me.Lbl_Parity.Name = "Lbl_Parity"
        Me.Lbl_Stopbit.Name = "Lbl_Stopbit"
        Me.Lbl_No.Name = "Lbl_No"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(120, 222)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(100, 30)
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'SubDisp_WaitDisp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(340, 264)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblNames)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 12.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SubDisp_WaitDisp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNames As System.Windows.Forms.Label
    Friend WithEvents Lbl_Protocol As System.Windows.Forms.Label
    Friend WithEvents Lbl_Port As System.Windows.Forms.Label
    Friend WithEvents Lbl_Speed As System.Windows.Forms.Label
    Friend WithEvents Lbl_Databit As System.Windows.Forms.Label
    Friend WithEvents Lbl_Parity As System.Windows.Forms.Label
    Friend WithEvents Lbl_Stopbit As System.Windows.Forms.Label
    Friend WithEvents Lbl_No As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
