<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CurrencyToText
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
        Me.MbPanel1 = New SelteMex.MBPanel
        Me.CommandLink1 = New Vista_Api.CommandLink
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.TextBox30 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.VistaButton1 = New VistaButtonTest.VistaButton
        Me.MbPanel1.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.GroupBox15)
        Me.MbPanel1.Controls.Add(Me.CommandLink1)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(338, 131)
        Me.MbPanel1.TabIndex = 0
        Me.MbPanel1.Text = "MBPanel"
        '
        'CommandLink1
        '
        Me.CommandLink1.BackColor = System.Drawing.Color.White
        Me.CommandLink1.Description = Nothing
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(239, 83)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Size = New System.Drawing.Size(96, 45)
        Me.CommandLink1.TabIndex = 0
        Me.CommandLink1.TabStop = False
        Me.CommandLink1.Text = "Convert"
        Me.CommandLink1.UseVisualStyleBackColor = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.VistaButton1)
        Me.GroupBox15.Controls.Add(Me.TextBox30)
        Me.GroupBox15.Controls.Add(Me.TextBox29)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(212, 82)
        Me.GroupBox15.TabIndex = 1
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Private"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(6, 56)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(197, 20)
        Me.TextBox30.TabIndex = 2
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(6, 24)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(116, 20)
        Me.TextBox29.TabIndex = 0
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.ButtonText = "Convert"
        Me.VistaButton1.CornerRadius = 3
        Me.VistaButton1.Location = New System.Drawing.Point(128, 18)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(75, 32)
        Me.VistaButton1.TabIndex = 3
        '
        'CurrencyToText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "CurrencyToText"
        Me.Size = New System.Drawing.Size(345, 137)
        Me.MbPanel1.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As SelteMex.MBPanel
    Friend WithEvents CommandLink1 As Vista_Api.CommandLink
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton

End Class
