<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fnumber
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
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.VistaButton1 = New VistaButtonTest.VistaButton()
        Me.CommandLink1 = New Vista_Api.CommandLink()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MbPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MbPanel1
        '
        Me.MbPanel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MbPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MbPanel1.BorderStylex = SelteMex.MBPanel.MBBorderStyle.Rounded
        Me.MbPanel1.Controls.Add(Me.GroupBox1)
        Me.MbPanel1.Controls.Add(Me.CommandLink1)
        Me.MbPanel1.GlassColor = System.Drawing.Color.Black
        Me.MbPanel1.Location = New System.Drawing.Point(3, 3)
        Me.MbPanel1.Name = "MbPanel1"
        Me.MbPanel1.Opacity = 25
        Me.MbPanel1.Radius = 5.0!
        Me.MbPanel1.Size = New System.Drawing.Size(347, 161)
        Me.MbPanel1.TabIndex = 0
        Me.MbPanel1.Text = "MBPanel"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 68)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Result"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(55, 39)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(115, 20)
        Me.TextBox26.TabIndex = 10
        Me.TextBox26.Text = "#,##0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(6, 42)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 13)
        Me.Label26.TabIndex = 9
        Me.Label26.Text = "Format"
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(55, 13)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(115, 20)
        Me.TextBox25.TabIndex = 8
        Me.TextBox25.Text = "1000"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(44, 13)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "Number"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(55, 65)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(115, 20)
        Me.TextBox27.TabIndex = 13
        '
        'VistaButton1
        '
        Me.VistaButton1.BackColor = System.Drawing.Color.Transparent
        Me.VistaButton1.ButtonText = "Convert"
        Me.VistaButton1.CornerRadius = 3
        Me.VistaButton1.Location = New System.Drawing.Point(176, 53)
        Me.VistaButton1.Name = "VistaButton1"
        Me.VistaButton1.Size = New System.Drawing.Size(75, 32)
        Me.VistaButton1.TabIndex = 15
        '
        'CommandLink1
        '
        Me.CommandLink1.BackColor = System.Drawing.Color.White
        Me.CommandLink1.Description = Nothing
        Me.CommandLink1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CommandLink1.Location = New System.Drawing.Point(248, 113)
        Me.CommandLink1.Name = "CommandLink1"
        Me.CommandLink1.Size = New System.Drawing.Size(96, 45)
        Me.CommandLink1.TabIndex = 14
        Me.CommandLink1.TabStop = False
        Me.CommandLink1.Text = "Convert"
        Me.CommandLink1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.VistaButton1)
        Me.GroupBox1.Controls.Add(Me.TextBox25)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.TextBox27)
        Me.GroupBox1.Controls.Add(Me.TextBox26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 91)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Private"
        '
        'Fnumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MbPanel1)
        Me.Name = "Fnumber"
        Me.Size = New System.Drawing.Size(354, 169)
        Me.MbPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MbPanel1 As SelteMex.MBPanel
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents VistaButton1 As VistaButtonTest.VistaButton
    Friend WithEvents CommandLink1 As Vista_Api.CommandLink
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
