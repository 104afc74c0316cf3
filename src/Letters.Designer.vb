<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Letters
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
        Me.VistaButton2 = New VistaButtonTest.VistaButton()
        Me.VistaButton1 = New VistaButtonTest.VistaButton()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.MbPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.VistaButton2)
        Me.MbPanel1.Controls.Add(Me.VistaButton1)
        Me.MbPanel1.Controls.Add(Me.TextBox40)
        Me.MbPanel1.Controls.Add(Me.Label37)
        Me.MbPanel1.Controls.Add(Me.TextBox38)
        Me.MbPanel1.Controls.Add(Me.Label36)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5!
        Me.MbPanel1.Size = New System.Drawing.Size(331, 103)
        Me.MbPanel1.TabIndex = 1
        Me.MbPanel1.Text = "MBPanel"
        '
        'VistaButton2
        '
        Me.VistaButton2.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton2.ButtonText = "Delete"
        Me.VistaButton2.Location = New System.Drawing.Point(230, 56)
        Me.VistaButton2.Name = "VistaButton2"
        Me.VistaButton2.Size = New System.Drawing.Size(94, 27)
        Me.VistaButton2.TabIndex = 19
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.ButtonText = "Delete"
        Me.VistaButton1.Location = New System.Drawing.Point(230, 14)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(94, 27)
        Me.VistaButton1.TabIndex = 18
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(59, 60)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(166, 20)
        Me.TextBox40.TabIndex = 16
        Me.TextBox40.Text = "1"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(13, 62)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 13)
        Me.Label37.TabIndex = 15
        Me.Label37.Text = "Right"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(59, 18)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(166, 20)
        Me.TextBox38.TabIndex = 12
        Me.TextBox38.Text = "1"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(13, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(26, 13)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "Left"
        '
        'Letters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "Letters"
        Me.Size = New System.Drawing.Size(337, 109)
        Me.MbPanel1.ResumeLayout(False)
        Me.MbPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As MBPanel
    Friend WithEvents VistaButton2 As VistaButtonTest.VistaButton
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label

End Class
