<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XDelete
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.MbPanel1 = New MBPanel()
        Me.MbPanel3 = New MBPanel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.CommandLink1 = New Vista_Api.CommandLink()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.MbPanel1.SuspendLayout()
        Me.MbPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.MbPanel3)
        Me.MbPanel1.Controls.Add(Me.CommandLink1)
        Me.MbPanel1.Controls.Add(Me.Label2)
        Me.MbPanel1.Controls.Add(Me.txtPassword)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(8, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5!
        Me.MbPanel1.Size = New System.Drawing.Size(354, 150)
        Me.MbPanel1.TabIndex = 2
        Me.MbPanel1.Text = "MBPanel"
        '
        'MbPanel3
        '
        Me.MbPanel3.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel3.BorderStylex = MBPanel.MBBorderStyle.None
        Me.MbPanel3.Controls.Add(Me.RadioButton3)
        Me.MbPanel3.Controls.Add(Me.RadioButton4)
        Me.MbPanel3.GlassColor = System.Drawing.Color.Black
        Me.MbPanel3.Location = New System.Drawing.Point(13, 68)
        Me.MbPanel3.Name = "MbPanel3"
        Me.MbPanel3.Opacity = 25
        Me.MbPanel3.Radius = 5!
        Me.MbPanel3.Size = New System.Drawing.Size(185, 32)
        Me.MbPanel3.TabIndex = 17
        Me.MbPanel3.Text = "MBPanel"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(93, 10)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(42, 17)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.Text = "Not"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(8, 10)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'CommandLink1
        '
        Me.CommandLink1.BackColor = System.Drawing.Color.White
        Me.CommandLink1.Description = ""
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(220, 99)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Size = New System.Drawing.Size(131, 48)
        Me.CommandLink1.TabIndex = 15
        Me.CommandLink1.TabStop = False
        Me.CommandLink1.Text = "Delete Line"
        Me.CommandLink1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "If Lines Contain Str:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(157, 25)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(162, 20)
        Me.txtPassword.TabIndex = 13
        '
        'XDelete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "XDelete"
        Me.Size = New System.Drawing.Size(370, 156)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel1.PerformLayout()
        Me.MbPanel3.ResumeLayout(False)
        Me.MbPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As MBPanel
    Friend WithEvents CommandLink1 As Vista_Api.CommandLink
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents MbPanel3 As MBPanel
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton

End Class
