<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CExtractLink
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
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.MbPanel1 = New SelteMex.MBPanel
        Me.VistaButton2 = New VistaButtonTest.VistaButton
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.VistaButton1 = New VistaButtonTest.VistaButton
        Me.ProgressIndicator1 = New ProgressControls.ProgressIndicator
        Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.MbPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.CheckBox1)
        Me.MbPanel1.Controls.Add(Me.VistaButton2)
        Me.MbPanel1.Controls.Add(Me.TextBox1)
        Me.MbPanel1.Controls.Add(Me.Label1)
        Me.MbPanel1.Controls.Add(Me.VistaButton1)
        Me.MbPanel1.Controls.Add(Me.ProgressIndicator1)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(366, 116)
        Me.MbPanel1.TabIndex = 0
        Me.MbPanel1.Text = "MBPanel"
        '
        'VistaButton2
        '
        Me.VistaButton2.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton2.ButtonText = "Extract All Links TOFILE"
        Me.VistaButton2.CornerRadius = 2
        Me.VistaButton2.GlowColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.VistaButton2.Location = New System.Drawing.Point(133, 64)
        Me.VistaButton2.Name = "VistaButton2"
        Me.VistaButton2.Size = New System.Drawing.Size(124, 49)
        Me.VistaButton2.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(32, 38)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(308, 20)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = "http://www.google.com"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Url :"
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.ButtonText = "Extract Links"
        Me.VistaButton1.CornerRadius = 2
        Me.VistaButton1.Location = New System.Drawing.Point(263, 83)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(100, 30)
        Me.VistaButton1.TabIndex = 0
        '
        'ProgressIndicator1
        '
        Me.ProgressIndicator1.CircleColor = System.Drawing.Color.Black
        Me.ProgressIndicator1.Location = New System.Drawing.Point(6, 62)
        Me.ProgressIndicator1.Name = "ProgressIndicator1"
        Me.ProgressIndicator1.Percentage = 0.0!
        Me.ProgressIndicator1.Rotation = CType(-1, ProgressControls.RotationType)
        Me.ProgressIndicator1.Size = New System.Drawing.Size(50, 50)
        Me.ProgressIndicator1.TabIndex = 4
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = Nothing
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(266, 64)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(97, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Support Forum"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CExtractLink
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "CExtractLink"
        Me.Size = New System.Drawing.Size(372, 122)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As SelteMex.MBPanel
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VistaButton2 As VistaButtonTest.VistaButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressIndicator1 As ProgressControls.ProgressIndicator
    Friend WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

End Class
