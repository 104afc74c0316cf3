<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Repeating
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
        Me.CommandLink1 = New Vista_Api.CommandLink()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CommandLink2 = New Vista_Api.CommandLink()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.MbPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.CheckBox2)
        Me.MbPanel1.Controls.Add(Me.CommandLink2)
        Me.MbPanel1.Controls.Add(Me.TextBox34)
        Me.MbPanel1.Controls.Add(Me.Label33)
        Me.MbPanel1.Controls.Add(Me.CommandLink1)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(293, 95)
        Me.MbPanel1.TabIndex = 7
        Me.MbPanel1.Text = "MBPanel"
        '
        'CommandLink1
        '
        Me.CommandLink1.BackColor = System.Drawing.Color.White
        Me.CommandLink1.Description = "Repeat All"
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(185, 43)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Size = New System.Drawing.Size(101, 49)
        Me.CommandLink1.TabIndex = 7
        Me.CommandLink1.TabStop = False
        Me.CommandLink1.Text = "Apply"
        Me.CommandLink1.UseVisualStyleBackColor = False
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(64, 19)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(61, 20)
        Me.TextBox34.TabIndex = 9
        Me.TextBox34.Text = "1"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(22, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 13)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "Count"
        '
        'CommandLink2
        '
        Me.CommandLink2.BackColor = System.Drawing.Color.White
        Me.CommandLink2.Description = "Repeat Line By Line"
        Me.CommandLink2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink2.Location = New System.Drawing.Point(25, 43)
        Me.CommandLink2.Name = "CommandLink2"
        Me.CommandLink2.Size = New System.Drawing.Size(142, 49)
        Me.CommandLink2.TabIndex = 10
        Me.CommandLink2.TabStop = False
        Me.CommandLink2.Text = "Apply"
        Me.CommandLink2.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(190, 21)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox2.TabIndex = 11
        Me.CheckBox2.Text = "Split by [Cr][Lf]"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Repeating
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "Repeating"
        Me.Size = New System.Drawing.Size(299, 101)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As MBPanel
    Friend WithEvents CommandLink1 As Vista_Api.CommandLink
    Friend WithEvents CommandLink2 As Vista_Api.CommandLink
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox

End Class
