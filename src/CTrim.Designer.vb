<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTrim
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
        Me.MbPanel1 = New SelteMex.MBPanel()
        Me.CommandLink1 = New Vista_Api.CommandLink()
        Me.CommandLink2 = New Vista_Api.CommandLink()
        Me.CommandLink3 = New Vista_Api.CommandLink()
        Me.MbPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.CommandLink3)
        Me.MbPanel1.Controls.Add(Me.CommandLink2)
        Me.MbPanel1.Controls.Add(Me.CommandLink1)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5!
        Me.MbPanel1.Size = New System.Drawing.Size(438, 80)
        Me.MbPanel1.TabIndex = 0
        Me.MbPanel1.Text = "MBPanel"
        '
        'CommandLink1
        '
        Me.CommandLink1.BackColor = System.Drawing.Color.White
        Me.CommandLink1.Description = "Both sides of each line"
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(13, 13)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Size = New System.Drawing.Size(130, 57)
        Me.CommandLink1.TabIndex = 0
        Me.CommandLink1.TabStop = False
        Me.CommandLink1.Text = "Trim"
        Me.CommandLink1.UseVisualStyleBackColor = False
        '
        'CommandLink2
        '
        Me.CommandLink2.BackColor = System.Drawing.Color.White
        Me.CommandLink2.Description = "Left side of each line"
        Me.CommandLink2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink2.Location = New System.Drawing.Point(154, 13)
        Me.CommandLink2.Name = "CommandLink2"
        Me.CommandLink2.Size = New System.Drawing.Size(130, 57)
        Me.CommandLink2.TabIndex = 1
        Me.CommandLink2.TabStop = False
        Me.CommandLink2.Text = "LTrim"
        Me.CommandLink2.UseVisualStyleBackColor = False
        '
        'CommandLink3
        '
        Me.CommandLink3.BackColor = System.Drawing.Color.White
        Me.CommandLink3.Description = "Right side of each line"
        Me.CommandLink3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink3.Location = New System.Drawing.Point(295, 13)
        Me.CommandLink3.Name = "CommandLink3"
        Me.CommandLink3.Size = New System.Drawing.Size(130, 57)
        Me.CommandLink3.TabIndex = 2
        Me.CommandLink3.TabStop = False
        Me.CommandLink3.Text = "RTrim"
        Me.CommandLink3.UseVisualStyleBackColor = False
        '
        'CTrim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "CTrim"
        Me.Size = New System.Drawing.Size(441, 86)
        Me.MbPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As MBPanel
    Friend WithEvents CommandLink2 As Vista_Api.CommandLink
    Friend WithEvents CommandLink3 As Vista_Api.CommandLink
    Friend WithEvents CommandLink1 As Vista_Api.CommandLink

End Class
