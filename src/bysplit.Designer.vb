<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bysplit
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
        Me.MbPanel1 = New MBPanel
        Me.VistaButton1 = New VistaButtonTest.VistaButton
        Me.VistaButton10 = New VistaButtonTest.VistaButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.MbPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.VistaButton1)
        Me.MbPanel1.Controls.Add(Me.VistaButton10)
        Me.MbPanel1.Controls.Add(Me.Label3)
        Me.MbPanel1.Controls.Add(Me.TextBox2)
        Me.MbPanel1.Controls.Add(Me.Label1)
        Me.MbPanel1.Controls.Add(Me.TextBox1)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(0, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(350, 92)
        Me.MbPanel1.TabIndex = 13
        Me.MbPanel1.Text = "MBPanel"
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton1.ButtonText = "Delete"
        Me.VistaButton1.CornerRadius = 0
        Me.VistaButton1.Location = New System.Drawing.Point(118, 62)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(104, 27)
        Me.VistaButton1.TabIndex = 15
        '
        'VistaButton10
        '
        Me.VistaButton10.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton10.BaseColor = System.Drawing.Color.RoyalBlue
        Me.VistaButton10.ButtonText = "Format"
        Me.VistaButton10.CornerRadius = 0
        Me.VistaButton10.Location = New System.Drawing.Point(228, 62)
        Me.VistaButton10.Name = "VistaButton10"
        Me.VistaButton10.Size = New System.Drawing.Size(104, 27)
        Me.VistaButton10.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(205, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Delimiter"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(267, 7)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.Text = "="
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Format"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(74, 7)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(125, 20)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Text = "1=2:2=1"
        '
        'bysplit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "bysplit"
        Me.Size = New System.Drawing.Size(354, 99)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As MBPanel
    Friend WithEvents VistaButton10 As VistaButtonTest.VistaButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton

End Class
